''' <summary>
''' Drives the dunlj calculator form directly through its controls and checks the text that other
''' boxes show after each change. A size pick from guige and a gram weight from kezhong (or typed
''' values under 其它) give the ream weight, reams per ton and sheets per ton. A ton, ream or sheet
''' price then gives the other two prices. The Type helper feeds text one key at a time so that
''' every intermediate value passes through the form's change handling. AssertPastedReamPriceIsTaken
''' follows edits that leave every number the same, and checks that a price set in one step still
''' takes effect. Two tests reach outside the form: one runs the program's entry point, and one
''' clicks the link and reads what a PATH stub logs.
''' </summary>
Public Class dunljTests

    <Fact>
    Public Sub NewFormShowsDefaultsAndTheirResults()
        Using form As New dunlj()
            form.Show()
            Assert.Equal("吨价,令价,纸价,令重,令/吨计算器", form.Text)
            Assert.Equal("大度", form.guige.Text)
            Assert.Equal("1194", form.changdu.Text)
            Assert.Equal("889", form.kuandu.Text)
            Assert.False(form.changdu.Enabled)
            Assert.False(form.kuandu.Enabled)
            ' Val reads only the leading number, so the check holds whether or not the box carries
            ' a unit suffix.
            Assert.Equal(157, Val(form.kezhong2.Text))
            Assert.Equal("7000", form.dunjia.Text)
            ' The defaults give a ream of 500 sheets: 1.194 m × 0.889 m × 157 g = 166.65 g per
            ' sheet, which is 83.325 kg per ream. That yields 1000 / 83.33 = 12 reams per ton, 12
            ' × 500 = 6000 sheets, a ream price of 7000 × 0.083325 = 583.28 and a sheet price of
            ' 583.28 / 500 = 1.17.
            Assert.Equal("83.33", form.linzhong.Text)
            Assert.Equal("12", form.dunlin.Text)
            Assert.Equal("6000", form.dunzhang.Text)
            Assert.Equal("583.28", form.linjia.Text)
            Assert.Equal("1.17", form.zhijia.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartOpensTheCalculatorAsMainWindow()
        Dim opened As Form = Nothing
        Dim closeFirstWindow As EventHandler = Sub()
                                                   ' Idle fires once the message loop is running, so
                                                   ' closing the first open form here lets
                                                   ' Application.Run return. The Nothing check keeps
                                                   ' later Idle events from closing anything else.
                                                   If opened Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                                       opened = Application.OpenForms(0)
                                                       opened.Close()
                                                   End If
                                               End Sub
        AddHandler Application.Idle, closeFirstWindow
        Try
            ' The entry point gets an empty argument array, as a start with no command-line
            ' arguments would.
            GetType(dunlj).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            ' The handler is removed even if the entry point throws, so Idle events in later tests
            ' close nothing.
            RemoveHandler Application.Idle, closeFirstWindow
        End Try
        Assert.IsType(Of dunlj)(opened)
    End Sub

    ''' <summary>Types text into a box a key at a time, as a user does after clearing it.</summary>
    Private Shared Sub Type(box As TextBox, text As String)
        ' Clearing first and appending each character sends every partial value (such as "1",
        ' "10", "100") through the form's change handling.
        box.Text = ""
        For Each key As Char In text
            box.Text &= key
        Next
    End Sub

    ''' <summary>
    ''' A ream price pasted in one step still gives its sheet price, even when the edit before it
    ''' left the price boxes' text unchanged.
    ''' </summary>
    Private Shared Sub AssertPastedReamPriceIsTaken(form As dunlj)
        ' 300 over 500 sheets is 0.60 per sheet.
        form.linjia.Text = "300"
        Assert.Equal("0.60", form.zhijia.Text)
    End Sub

    Private Shared Sub AssertResults(form As dunlj, linzhong As String, dunlin As String, dunzhang As String)
        Assert.Equal(linzhong, form.linzhong.Text)
        Assert.Equal(dunlin, form.dunlin.Text)
        Assert.Equal(dunzhang, form.dunzhang.Text)
    End Sub

    <Fact>
    Public Sub PickingAPaperSize()
        Using form As New dunlj()
            form.Show()
            form.guige.SelectedItem = "正度"
            Assert.Equal("1092", form.changdu.Text)
            Assert.Equal("787", form.kuandu.Text)
            Assert.False(form.changdu.Enabled)
            Assert.False(form.kuandu.Enabled)
            ' 1.092 × 0.787 × 157 g gives 67.463 kg per ream. 1000 / 67.46 gives 14.82 reams per
            ' ton, and 14.82 × 500 gives 7410 sheets. The ream price 7000 × 0.067463 = 472.24 uses
            ' the unrounded weight.
            AssertResults(form, "67.46", "14.82", "7410")
            Assert.Equal("472.24", form.linjia.Text)
            Assert.Equal("0.94", form.zhijia.Text)
            AssertPastedReamPriceIsTaken(form)

            form.guige.SelectedItem = "其它"
            Assert.Equal("", form.changdu.Text)
            Assert.Equal("", form.kuandu.Text)
            Assert.True(form.changdu.Enabled)
            Assert.True(form.kuandu.Enabled)
            ' Choosing 其它 empties the size boxes and blanks all three results.
            AssertResults(form, "", "", "")
        End Using
    End Sub

    <Fact>
    Public Sub PickingAGramWeight()
        Using form As New dunlj()
            form.Show()
            form.guige.SelectedItem = "正度"
            form.kezhong.SelectedItem = "80g"
            Assert.Equal("80g", form.kezhong2.Text)
            Assert.False(form.kezhong2.Enabled)
            ' 0.859404 m² × 80 g gives 34.376 kg per ream, then 29.09 reams and 29.09 × 500 =
            ' 14545 sheets.
            AssertResults(form, "34.38", "29.09", "14545")
            Assert.Equal("240.63", form.linjia.Text)
            Assert.Equal("0.48", form.zhijia.Text)
            AssertPastedReamPriceIsTaken(form)

            form.kezhong.SelectedItem = "其它"
            Assert.True(form.kezhong2.Enabled)
            AssertResults(form, "", "", "")
        End Using
    End Sub

    <Fact>
    Public Sub TypingOwnSizeAndGramWeight()
        Using form As New dunlj()
            form.Show()
            form.guige.SelectedItem = "其它"
            form.kezhong.SelectedItem = "其它"
            Type(form.kezhong2, "80")
            Type(form.kuandu, "700")
            Type(form.changdu, "1000")
            ' 0.7 m × 1.0 m × 80 g is 56 g per sheet, so 28 kg per ream and a ream price of 7000 ×
            ' 0.028 = 196.00.
            AssertResults(form, "28", "35.71", "17855")
            Assert.Equal("196.00", form.linjia.Text)
            Assert.Equal("0.39", form.zhijia.Text)

            Type(form.kezhong2, "90")
            AssertResults(form, "31.5", "31.75", "15875")
            Assert.Equal("220.50", form.linjia.Text)
            Assert.Equal("0.44", form.zhijia.Text)
            ' The "g" leaves the weight at 90 when read by leading number, so no result changes
            ' before the paste.
            form.kezhong2.Text &= "g"
            AssertPastedReamPriceIsTaken(form)

            ' Emptying a width box keeps the last results rather than blanking them, unlike the 其它
            ' pick.
            Type(form.kuandu, "")
            AssertResults(form, "31.5", "31.75", "15875")
            Type(form.kuandu, "600")
            AssertResults(form, "27", "37.04", "18520")
            form.kuandu.Text &= "."
            AssertPastedReamPriceIsTaken(form)
            ' Adding "." leaves the length at 1000. The sheet price 0.7 then gives a ream price of
            ' 0.7 × 500 = 350.
            form.changdu.Text &= "."
            form.zhijia.Text = "0.7"
            Assert.Equal("350", form.linjia.Text)
        End Using
    End Sub

    ''' <summary>A new form, shown, with 正度 and 80g picked.</summary>
    Private Shared Function ZhengduAt80g() As dunlj
        Dim form As New dunlj()
        form.Show()
        form.guige.SelectedItem = "正度"
        form.kezhong.SelectedItem = "80g"
        Return form
    End Function

    <Fact>
    Public Sub TypingATonPrice()
        Using form As dunlj = ZhengduAt80g()
            Type(form.dunjia, "6000")
            ' 6000 × 0.034376 gives 206.26 per ream, and 206.26 / 500 gives 0.41 per sheet.
            Assert.Equal("206.26", form.linjia.Text)
            Assert.Equal("0.41", form.zhijia.Text)
            Assert.Equal("6000", form.dunjia.Text)
            form.dunjia.Text &= "."
            AssertPastedReamPriceIsTaken(form)

            Type(form.dunjia, "")
            ' An empty ton price counts as zero, so both prices show 0.00.
            Assert.Equal("0.00", form.linjia.Text)
            Assert.Equal("0.00", form.zhijia.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingAReamPrice()
        Using form As dunlj = ZhengduAt80g()
            Type(form.linjia, "300")
            Assert.Equal("0.60", form.zhijia.Text)
            ' The ton price is the ream price times the rounded 29.09 reams per ton: 300 × 29.09 =
            ' 8727.00.
            Assert.Equal("8727.00", form.dunjia.Text)
            Assert.Equal("300", form.linjia.Text)
            form.linjia.Text &= "."
            form.zhijia.Text = "0.7"
            Assert.Equal("350", form.linjia.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingASheetPrice()
        Using form As dunlj = ZhengduAt80g()
            Type(form.zhijia, "0.8")
            Assert.Equal("400", form.linjia.Text)
            ' 0.8 × 500 gives 400 per ream, and 400 × 29.09 gives 11636.00 per ton.
            Assert.Equal("11636.00", form.dunjia.Text)
            Assert.Equal("0.8", form.zhijia.Text)
            form.zhijia.Text &= "0"
            AssertPastedReamPriceIsTaken(form)
        End Using
    End Sub

    <Fact>
    Public Sub LinkClickHandsTheSiteToTheUrlOpener()
        Dim log As String = IO.Path.GetTempFileName()
        ' The stubs folder sits four directory levels above the test output folder.
        Dim stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        ' Putting the stubs first on PATH makes any program found by name on PATH resolve there
        ' before the system copy.
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        Using form As New dunlj()
            form.Show()
            ' OnLinkClicked is protected, so reflection calls it with the first link, as a real
            ' click would.
            Dim click As MethodInfo = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
            click.Invoke(form.LinkLabel2, {New LinkLabelLinkClickedEventArgs(form.LinkLabel2.Links(0))})
        End Using
        Dim deadline As Date = Date.Now.AddSeconds(10)
        ' GetTempFileName creates the file empty, and the opener runs apart from this test, so the
        ' loop polls for content for up to ten seconds.
        Do While New IO.FileInfo(log).Length = 0 AndAlso Date.Now < deadline
            Threading.Thread.Sleep(100)
        Loop
        Assert.Equal("http://www.papercalc.example", IO.File.ReadAllText(log).Trim())
    End Sub
End Class
