''' <summary>
''' Checks how Main starts and what its tray menu does, reaching every form through the thread's
''' default instances. Showing Main never leaves it visible. It hands over to Login, or, once LogIn
''' has saved a session, shows only the tray icon. The tray menu opens its forms through
''' PerformClick, Exit disposes Main and hides the icon, and logging out from Settings clears the
''' saved session and returns to Login.
''' </summary>
Public Class StartTests

    <Fact>
    Sub WithoutALoginStartShowsLoginAndKeepsTheTrayIconHidden()
        OnUi(Sub()
            Forms.Main.Show()
            Assert.True(Forms.Login.Visible)
            Assert.False(Forms.Main.NotifyIcon1.Visible)
            Assert.False(Forms.Main.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub LoggedInStartShowsOnlyTheTrayIcon()
        OnUi(Sub()
            LogIn()
            Forms.Main.Show()
            Assert.True(Forms.Main.NotifyIcon1.Visible)
            Assert.False(Forms.Main.Visible)
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Login)())
        End Sub)
    End Sub

    <Fact>
    Sub TrayMenuOpensItsFormsAndExitEndsTheProgram()
        OnUi(Sub()
            LogIn()
            Dim main As Quarenia.Main = Forms.Main
            main.Show()
            ' The menu must list exactly these four items, in this order.
            Assert.Equal({"Region capture", "Upload image", "Settings", "Exit"}, main.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            main.SettingsToolStripMenuItem.PerformClick()
            Assert.True(Forms.Settings.Visible)
            main.UploadImageToolStripMenuItem.PerformClick()
            Assert.True(Forms.Uploadanyimage.Visible)
            main.RegionCaptureToolStripMenuItem.PerformClick()
            Assert.True(Forms.Captureregion.Visible)
            Forms.Capturemenu.Close()
            Forms.Captureregion.Close()
            main.ExitToolStripMenuItem.PerformClick()
            Assert.True(main.IsDisposed)
            Assert.False(main.NotifyIcon1.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub LogOutResetsTheSettingsHidesTheFormsAndShowsLogin()
        OnUi(Sub()
            LogIn()
            Saved.COPYLINK = True
            Forms.Main.Show()
            Dim settings As Quarenia.Settings = Forms.Settings
            settings.Show()
            ' FlatButton5 is the log-out handler. COPYLINK, set to true above, returning to false
            ' shows that log-out resets the other settings as well as the login.
            Click(settings, "FlatButton5_Click")
            Assert.False(Saved.LOGGED)
            Assert.False(Saved.COPYLINK)
            Assert.Equal("", Saved.USERID)
            Assert.False(settings.Visible)
            Assert.False(Forms.Main.NotifyIcon1.Visible)
            Assert.True(Forms.Login.Visible)
        End Sub)
    End Sub
End Class
