<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dunlj
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:    以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dunlj))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.kuandu = New System.Windows.Forms.TextBox()
        Me.kezhong2 = New System.Windows.Forms.TextBox()
        Me.changdu = New System.Windows.Forms.TextBox()
        Me.kezhong = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.guige = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dunzhang = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dunlin = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.linzhong = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.zhijia = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.linjia = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dunjia = New System.Windows.Forms.TextBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.kuandu)
        Me.GroupBox3.Controls.Add(Me.kezhong2)
        Me.GroupBox3.Controls.Add(Me.changdu)
        Me.GroupBox3.Controls.Add(Me.kezhong)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.guige)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(275, 68)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(173, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(11, 12)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "g"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label15.Location = New System.Drawing.Point(237, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "mm"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label14.Location = New System.Drawing.Point(173, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(11, 12)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "x"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'kuandu
        '
        Me.kuandu.Location = New System.Drawing.Point(186, 12)
        Me.kuandu.Name = "kuandu"
        Me.kuandu.Size = New System.Drawing.Size(50, 21)
        Me.kuandu.TabIndex = 10
        Me.kuandu.Text = "889"
        Me.kuandu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'kezhong2
        '
        Me.kezhong2.Location = New System.Drawing.Point(121, 41)
        Me.kezhong2.Name = "kezhong2"
        Me.kezhong2.Size = New System.Drawing.Size(50, 21)
        Me.kezhong2.TabIndex = 8
        Me.kezhong2.Text = "157"
        Me.kezhong2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'changdu
        '
        Me.changdu.Location = New System.Drawing.Point(121, 12)
        Me.changdu.Name = "changdu"
        Me.changdu.Size = New System.Drawing.Size(50, 21)
        Me.changdu.TabIndex = 7
        Me.changdu.Text = "1194"
        Me.changdu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'kezhong
        '
        Me.kezhong.FormattingEnabled = True
        Me.kezhong.Items.AddRange(New Object() {"65g", "70g", "80g", "100g", "105g", "120g", "128g", "140g", "157g", "200g", "250g", "280g", "300g", "350g", "其它"})
        Me.kezhong.Location = New System.Drawing.Point(51, 42)
        Me.kezhong.Name = "kezhong"
        Me.kezhong.Size = New System.Drawing.Size(64, 20)
        Me.kezhong.TabIndex = 4
        Me.kezhong.Text = "157g"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(14, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "克重："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'guige
        '
        Me.guige.FormattingEnabled = True
        Me.guige.Items.AddRange(New Object() {"大度", "正度", "特1250", "特965", "其它"})
        Me.guige.Location = New System.Drawing.Point(51, 12)
        Me.guige.Name = "guige"
        Me.guige.Size = New System.Drawing.Size(64, 20)
        Me.guige.TabIndex = 2
        Me.guige.Text = "大度"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(14, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "规格："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.dunzhang)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.dunlin)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.linzhong)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 60)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label7.Location = New System.Drawing.Point(197, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "<=>"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(92, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "<=>"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label9.Location = New System.Drawing.Point(119, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "令数/吨:(令)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dunzhang
        '
        Me.dunzhang.Enabled = False
        Me.dunzhang.Location = New System.Drawing.Point(225, 29)
        Me.dunzhang.Name = "dunzhang"
        Me.dunzhang.Size = New System.Drawing.Size(70, 21)
        Me.dunzhang.TabIndex = 14
        Me.dunzhang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label10.Location = New System.Drawing.Point(14, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "令重:(公斤)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dunlin
        '
        Me.dunlin.Enabled = False
        Me.dunlin.Location = New System.Drawing.Point(121, 29)
        Me.dunlin.Name = "dunlin"
        Me.dunlin.Size = New System.Drawing.Size(70, 21)
        Me.dunlin.TabIndex = 12
        Me.dunlin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label13.Location = New System.Drawing.Point(223, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "张数/吨(张）"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linzhong
        '
        Me.linzhong.Enabled = False
        Me.linzhong.Location = New System.Drawing.Point(16, 29)
        Me.linzhong.Name = "linzhong"
        Me.linzhong.Size = New System.Drawing.Size(70, 21)
        Me.linzhong.TabIndex = 10
        Me.linzhong.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.zhijia)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.linjia)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dunjia)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 60)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label12.Location = New System.Drawing.Point(197, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "<=>"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label11.Location = New System.Drawing.Point(92, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "<=>"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(223, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "纸价："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zhijia
        '
        Me.zhijia.Location = New System.Drawing.Point(225, 31)
        Me.zhijia.Name = "zhijia"
        Me.zhijia.Size = New System.Drawing.Size(70, 21)
        Me.zhijia.TabIndex = 14
        Me.zhijia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(119, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "令价："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'linjia
        '
        Me.linjia.Location = New System.Drawing.Point(121, 31)
        Me.linjia.Name = "linjia"
        Me.linjia.Size = New System.Drawing.Size(70, 21)
        Me.linjia.TabIndex = 12
        Me.linjia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(14, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "吨价："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dunjia
        '
        Me.dunjia.Location = New System.Drawing.Point(16, 31)
        Me.dunjia.Name = "dunjia"
        Me.dunjia.Size = New System.Drawing.Size(70, 21)
        Me.dunjia.TabIndex = 10
        Me.dunjia.Text = "7000"
        Me.dunjia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.LinkLabel2.Location = New System.Drawing.Point(231, 218)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(89, 12)
        Me.LinkLabel2.TabIndex = 59
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "www.papercalc.example"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 218)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(310, 17)
        Me.RichTextBox1.TabIndex = 58
        Me.RichTextBox1.Text = "ver1.0.2012 版权:李明 QQ:123456789 "
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.ClientSize = New System.Drawing.Size(336, 247)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "吨价,令价,纸价,令重,令/吨计算器"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents kuandu As System.Windows.Forms.TextBox
    Friend WithEvents kezhong2 As System.Windows.Forms.TextBox
    Friend WithEvents changdu As System.Windows.Forms.TextBox
    Friend WithEvents kezhong As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents guige As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dunzhang As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dunlin As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents linzhong As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents zhijia As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents linjia As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dunjia As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

End Class
