Public Class LoginTests
    Sub New()
        Fresh()
    End Sub

    <Fact>
    Sub GoodUserClosesLoginShowsTrayAndSavesTheHashedPassword()
        Dim login As Quarenia.Login = Forms.Login
        login.Show()
        login.WatermarkTextBox1.Text = "demo"
        login.WatermarkTextBox2.Text = "demo"
        Click(login, "FlatButton4_Click")
        Pump(Function() Saved.LOGGED)
        Assert.True(login.IsDisposed)
        Assert.True(Forms.Main.NotifyIcon1.Visible)
        Assert.Equal("demo", Saved.USERID)
        Assert.Equal("89e495e7941cf9e40e6980d14a16bf023ccd4c91", Saved.USERPASSWORD)
        Assert.True(Application.OpenForms.OfType(Of Quarenia.Tutorial)().Any())
    End Sub
End Class
