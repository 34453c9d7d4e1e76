Imports Microsoft.Win32

Public Class SettingsTests

    ''' <summary>
    ''' Shows Settings on the given tab, as a user picks it.
    ''' </summary>
    Private Function Opened(tab As Integer) As Quarenia.Settings
        ' Returns the thread's default Settings form, so Forms.Settings elsewhere in the test
        ' reaches the same instance.
        Dim settings As Quarenia.Settings = Forms.Settings
        settings.Show()
        settings.CustomtabControl1.SelectedIndex = tab
        Return settings
    End Function

    Private Function RunValue() As Object
        ' Reads the named value under the current user's Run key, which Windows uses to start
        ' programs at logon; Nothing means the value is absent.
        Return Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("StartupExample")
    End Function

    <Fact>
    Sub StartupBoxWritesAndRemovesTheRunValue()
        OnUi(Sub()
            Dim settings As Quarenia.Settings = Opened(0)
            ' OnClick is raised on the box itself, so it toggles the way a user's click would: the
            ' first call turns startup on and the second turns it off.
            Run(settings.CheckBox1, "OnClick", EventArgs.Empty)
            Assert.True(Saved.STARTUP)
            Assert.NotNull(RunValue())
            Run(settings.CheckBox1, "OnClick", EventArgs.Empty)
            Assert.False(Saved.STARTUP)
            Assert.Null(RunValue())
        End Sub)
    End Sub

    <Fact>
    Sub ExactlyOneNotificationPositionStaysChosen()
        OnUi(Sub()
            Dim settings As Quarenia.Settings = Opened(5)
            ' Tab 5 holds the position buttons. Pressing the left-top button a second time must
            ' keep it chosen rather than turn it off, so one position always stays true.
            Run(settings.JbButton1, "OnClick", EventArgs.Empty)
            Assert.True(Saved.LEFTTOP)
            Assert.False(Saved.RIGHTBOTTOM)
            Run(settings.JbButton1, "OnClick", EventArgs.Empty)
            Assert.True(Saved.LEFTTOP)
        End Sub)
    End Sub

    <Fact>
    Sub ProxyHostAndPortAreEditableOnlyWithYourOwnProxy()
        OnUi(Sub()
            Dim settings As Quarenia.Settings = Opened(3)
            ' Under the reset settings the own-proxy option is not chosen, so the host box starts
            ' disabled.
            Assert.False(settings.WatermarkTextBox1.Enabled)
            settings.RadioButton4.Checked = True
            Assert.True(settings.WatermarkTextBox1.Enabled)
            Assert.True(settings.WatermarkTextBox2.Enabled)
            ' Checking the own-proxy radio button saves ENABLEPROXY at once, before Apply is
            ' pressed.
            Assert.True(Saved.ENABLEPROXY)
            ' Choosing another radio button disables the fields again; only the port box is
            ' rechecked here.
            settings.RadioButton3.Checked = True
            Assert.False(settings.WatermarkTextBox2.Enabled)
        End Sub)
    End Sub

    <Fact>
    Sub ApplySavesTheSettingsAndCloses()
        OnUi(Sub()
            Dim settings As Quarenia.Settings = Opened(0)
            settings.CheckBox4.Checked = True
            Click(settings, "FlatButton10_Click")
            Assert.True(settings.IsDisposed)
            ' Reload reads the stored settings back, so COPYLINK being true shows that Apply saved
            ' it and did not just set it in memory.
            Saved.Reload()
            Assert.True(Saved.COPYLINK)
        End Sub)
    End Sub

    <Fact>
    Sub UpdateCheckTellsUpToDateOrOffersTheNewVersion()
        OnUi(Sub()
            Dim versionfile As String = Environment.GetEnvironmentVariable("QUARENIA_VERSION_FILE")
            Dim failed As Func(Of Boolean) = WatchErrormsg()
            Dim settings As Quarenia.Settings = Opened(6)
            ' Writing the running version into the file the check reads makes the program count as
            ' up to date: Label7 shows and the download link stays hidden.
            File.WriteAllText(versionfile, Application.ProductVersion)
            Click(settings, "Label10_Click")
            Assert.True(settings.Label7.Visible)
            Assert.False(settings.LinkLabel1.Visible)
            ' A higher version makes the check offer the download link, whose handler opens the
            ' setup address in the browser.
            File.WriteAllText(versionfile, "9.0.0.0")
            Click(settings, "Label10_Click")
            Assert.True(settings.LinkLabel1.Visible)
            Run(settings, "LinkLabel1_LinkClicked", Nothing, Nothing)
            Pump(Function() Browsed().Contains("https://vendor.example/app/setup.exe"))
            ' WatchErrormsg would have closed any error dialog shown during these checks; none may
            ' have appeared.
            Assert.False(failed())
        End Sub)
    End Sub
End Class
