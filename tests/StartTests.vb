Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithItsHelpText()
        Dim main = Module1.Form_Main
        main.Show()
        Application.DoEvents()
        Assert.True(main.Visible)
        Assert.StartsWith("PRIVOTIX", main.Text)
        Assert.Equal("考勤——请选择", main.ComboBox_KQ.Text)
        Assert.Contains("获取验证码", main.TextBox_Help.Text)
    End Sub
End Class
