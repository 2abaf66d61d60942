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
End Class
