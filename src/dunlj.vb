''' <summary>
''' Keeps a set of size, weight and price fields in step. Picking a size in guige or a value in
''' kezhong, or editing changdu, kuandu or kezhong2, recomputes linzhong, dunlin and dunzhang from
''' length times width times kezhong2. When dunjia holds text, the same actions also recompute
''' linjia and zhijia. The three price fields dunjia, linjia and zhijia each drive the other two
''' through their TextChanged handlers, so a1, b1 and c1 act as shared guards a writer raises before
''' touching a sibling field, stopping those handlers from feeding back into one another. All
''' arithmetic reads text through Val, so blank or non-numeric text counts as zero.
''' </summary>
Public Class dunlj
    ''' <summary>
    ''' A value of 2 in a1, b1 or c1 tells the dunjia, linjia or zhijia handler to skip one change
    ''' that code is about to make. Each handler resets its own flag to 1 afterwards, and the code
    ''' that set it does so too once its writes are done, as a write that leaves the text unchanged
    ''' fires no handler.
    ''' </summary>
    Public a1 As Single
    Public b1 As Single
    Public c1 As Single

    ''' <summary>
    ''' Setting changdu (length) and kuandu (width) below fires their TextChanged handlers with one
    ''' new and one old dimension. The full recalculation at the end of this method runs after both
    ''' are set.
    ''' </summary>
    Private Sub guige_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guige.SelectedIndexChanged


        ' Each named entry fixes a length and width pair and locks both boxes, e.g. 大度 gives 1194
        ' by 889; anything else, 其它 included, blanks and unlocks them for typing.
        Select Case guige.Text

            Case "大度"
                changdu.Text = "1194"
                kuandu.Text = "889"
                changdu.Enabled = False
                kuandu.Enabled = False
            Case "正度"
                changdu.Text = "1092"
                kuandu.Text = "787"
                changdu.Enabled = False
                kuandu.Enabled = False
            Case "特965"
                changdu.Text = "965"
                kuandu.Text = "635"
                changdu.Enabled = False
                kuandu.Enabled = False
            Case "特1250"
                changdu.Text = "1250"
                kuandu.Text = "889"
                changdu.Enabled = False
                kuandu.Enabled = False
            Case Else
                changdu.Text = ""
                kuandu.Text = ""
                changdu.Enabled = True
                kuandu.Enabled = True

        End Select

        ' The 其它 check keeps the formulas below from running on the blank dimensions Case Else
        ' leaves, where Val gives zero and the dunlin division would have a zero divisor.
        If guige.Text = "其它" Or kezhong.Text = "其它" Then
            linzhong.Text = ""
            dunlin.Text = ""
            dunzhang.Text = ""
        Else
            ' Worked example: 1194 by 889 with kezhong2 80 gives 1.194 × 0.889 × 0.08 × 500 =
            ' 42.45864, shown as 42.46; dunlin is 1000 / 0.08491728 / 500 ≈ 23.55.
            linzhong.Text = Format((((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500, ".##")
            dunlin.Text = Format(1000 / (((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) / 500, ".##")
            ' dunzhang multiplies the already rounded dunlin text, converted implicitly to a
            ' number, so 23.55 gives 11775 rather than the unrounded product.
            dunzhang.Text = dunlin.Text * 500
        End If

        If dunjia.Text <> "" Then

            ' Raising c1 and b1 first makes the zhijia and linjia handlers skip these two writes,
            ' so neither of them rewrites dunjia from the new values.
            c1 = 2
            b1 = 2
            ' linjia scales dunjia by the same area-times-weight product, e.g. dunjia 6000 with
            ' the figures above gives 6 × 42.45864 = 254.75, and zhijia is that over 500, 0.51.
            linjia.Text = Format(((((Val(dunjia.Text.Trim()) / 1000) * ((Val(changdu.Text.Trim()) / 1000) * Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500), "#0.00")
            zhijia.Text = Format((Val(linjia.Text.Trim()) / 500), "#0.00")
            c1 = 1
            b1 = 1

        End If
    End Sub
    Private Sub kezhong_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles kezhong.SelectedIndexChanged
        Select Case kezhong.Text

            Case "其它"
                ' A single space, not an empty string, is written, so kezhong2.Text <> "" still
                ' holds in the TextChanged checks while Val reads the trimmed text as zero.
                kezhong2.Text = " "
                kezhong2.Enabled = True
                ' Setting kezhong2 fires its handler before these lines run, so the three fields
                ' end blank whatever that handler computed.
                linzhong.Text = ""
                dunlin.Text = ""
                dunzhang.Text = ""

            Case Else

                ' The chosen item's text becomes the weight; kezhong2's TextChanged handler
                ' recomputes first, and the block below repeats the same work with the same
                ' inputs.
                kezhong2.Text = kezhong.Text
                kezhong2.Enabled = False

                If guige.Text = "其它" Or kezhong.Text = "其它" Then
                    linzhong.Text = ""
                    dunlin.Text = ""
                    dunzhang.Text = ""
                Else
                    linzhong.Text = Format((((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500, ".##")
                    dunlin.Text = Format(1000 / (((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) / 500, ".##")
                    dunzhang.Text = dunlin.Text * 500
                End If

                If dunjia.Text <> "" Then
                    c1 = 2
                    b1 = 2
                    linjia.Text = Format(((((Val(dunjia.Text.Trim()) / 1000) * ((Val(changdu.Text.Trim()) / 1000) * Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500), "#0.00")
                    zhijia.Text = Format((Val(linjia.Text.Trim()) / 500), "#0.00")
                    c1 = 1
                    b1 = 1
                End If
        End Select

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub changdu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changdu.TextChanged

        ' All three inputs must be non-empty; while any is blank the outputs keep their previous
        ' values.
        If changdu.Text <> "" And kuandu.Text <> "" And kezhong2.Text <> "" Then


            linzhong.Text = Format((((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500, ".##")
            dunlin.Text = Format(1000 / (((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) / 500, ".##")
            dunzhang.Text = dunlin.Text * 500
            If dunjia.Text <> "" Then
                c1 = 2
                b1 = 2
                linjia.Text = Format(((((Val(dunjia.Text.Trim()) / 1000) * ((Val(changdu.Text.Trim()) / 1000) * Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500), "#0.00")
                zhijia.Text = Format((Val(linjia.Text.Trim()) / 500), "#0.00")
                c1 = 1
                b1 = 1
            End If
        End If
    End Sub


    Private Sub kuandu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kuandu.TextChanged

        If changdu.Text <> "" And kuandu.Text <> "" And kezhong2.Text <> "" Then


            linzhong.Text = Format((((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500, ".##")
            dunlin.Text = Format(1000 / (((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) / 500, ".##")
            dunzhang.Text = dunlin.Text * 500
            If dunjia.Text <> "" Then
                c1 = 2
                b1 = 2
                linjia.Text = Format(((((Val(dunjia.Text.Trim()) / 1000) * ((Val(changdu.Text.Trim()) / 1000) * Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500), "#0.00")
                zhijia.Text = Format((Val(linjia.Text.Trim()) / 500), "#0.00")
                c1 = 1
                b1 = 1

            End If
        End If
    End Sub

    Private Sub kezhong2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kezhong2.TextChanged

        If changdu.Text <> "" And kuandu.Text <> "" And kezhong2.Text <> "" Then

            ' The pattern #0.## keeps a leading zero for results under 1, where .## in the other
            ' handlers drops it.
            linzhong.Text = Format((((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500, "#0.##")
            dunlin.Text = Format(1000 / (((Val(changdu.Text.Trim()) / 1000) * (Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) / 500, "#0.##")
            dunzhang.Text = dunlin.Text * 500

            If dunjia.Text <> "" Then

                c1 = 2
                b1 = 2
                linjia.Text = Format(((((Val(dunjia.Text.Trim()) / 1000) * ((Val(changdu.Text.Trim()) / 1000) * Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500), "#0.00")
                zhijia.Text = Format((Val(linjia.Text.Trim()) / 500), "#0.00")
                c1 = 1
                b1 = 1
                
            End If
        End If
    End Sub

    Private Sub dunjia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dunjia.TextChanged

        ' a1 is 2 only while the zhijia or linjia handler is writing dunjia; then this handler
        ' skips its recalculation. There is no empty check, so a blank dunjia reads as 0 and sets
        ' linjia to 0.00.
        If a1 <> 2 Then

            c1 = 2
            b1 = 2
            linjia.Text = Format(((((Val(dunjia.Text.Trim()) / 1000) * ((Val(changdu.Text.Trim()) / 1000) * Val(kuandu.Text.Trim()) / 1000)) * (Val(kezhong2.Text.Trim()) / 1000)) * 500), "#0.00")
            zhijia.Text = Format((Val(linjia.Text.Trim()) / 500), "#0.00")
            c1 = 1
            b1 = 1

        End If

        a1 = 1
    End Sub
    Private Sub zhijia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zhijia.TextChanged

        If c1 <> 2 Then
            If zhijia.Text <> "" Then
                a1 = 2
                b1 = 2
                ' linjia takes the typed zhijia times 500 unformatted, and dunjia is dunzhang
                ' times zhijia, e.g. zhijia 0.51 with dunzhang 11775 gives linjia 255 and dunjia
                ' 6005.25.
                linjia.Text = Val(zhijia.Text.Trim()) * 500
                dunjia.Text = Format(Val(dunzhang.Text.Trim()) * Val(zhijia.Text.Trim()), "#0.00")
                a1 = 1
                b1 = 1
            End If
        End If
        c1 = 1
    End Sub

    Private Sub linjia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linjia.TextChanged

        If b1 <> 2 Then

            If linjia.Text <> "" Then

                a1 = 2
                c1 = 2
                ' dunjia is computed from the rounded zhijia text just written, so linjia 254.75
                ' gives zhijia 0.51 and dunjia 11775 × 0.51 = 6005.25, not the 6000 that produced
                ' that linjia.
                zhijia.Text = Format(Val(linjia.Text.Trim()) / 500, "#0.00")
                dunjia.Text = Format(Val(dunzhang.Text.Trim()) * Val(zhijia.Text.Trim()), "#0.00")
                a1 = 1
                c1 = 1

            End If

        End If

        b1 = 1
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' Starting the address through the shell throws Win32Exception where no handler is
            ' registered for it; the fallback then passes it as an argument to xdg-open.
            System.Diagnostics.Process.Start("http://www.papercalc.example ")
        Catch ex As System.ComponentModel.Win32Exception
            System.Diagnostics.Process.Start("xdg-open", "http://www.papercalc.example ")
        End Try
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub
End Class
