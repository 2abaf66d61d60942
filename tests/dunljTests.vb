Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class dunljTests

    <Fact>
    Public Sub NewFormShowsDefaultsAndTheirResults()
        Using form As New dunlj()
            form.Show()
            Assert.Equal("吨价,令价,纸价,令重,令/吨计算器", form.Text)
            Assert.Equal("大度", form.guige.Text)
            Assert.Equal("1194", form.line1.Text)
            Assert.Equal("889", form.weight1.Text)
            Assert.False(form.line1.Enabled)
            Assert.False(form.weight1.Enabled)
            Assert.Equal(157, Val(form.kezhong2.Text))
            Assert.Equal("7000", form.dunjia.Text)
            Assert.Equal("83.33", form.linzhong.Text)
            Assert.Equal("12", form.dunlin.Text)
            Assert.Equal("6000", form.dunzhang.Text)
            Assert.Equal("583.28", form.linjia.Text)
            Assert.Equal("1.17", form.zhijia.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LinkClickHandsTheSiteToTheUrlOpener()
        Dim log As String = IO.Path.GetTempFileName()
        Dim stubs As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        Using form As New dunlj()
            form.Show()
            Dim click As MethodInfo = GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
            click.Invoke(form.LinkLabel2, {New LinkLabelLinkClickedEventArgs(form.LinkLabel2.Links(0))})
        End Using
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do While New IO.FileInfo(log).Length = 0 AndAlso Date.Now < deadline
            Threading.Thread.Sleep(100)
        Loop
        Assert.Equal("http://www.papercalc.example", IO.File.ReadAllText(log).Trim())
    End Sub
End Class
