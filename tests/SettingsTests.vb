Imports Microsoft.Win32

Public Class SettingsTests
    Sub New()
        Fresh()
    End Sub

    Private Function RunValue() As Object
        Return Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("StartupExample")
    End Function

    <Fact>
    Sub StartupBoxWritesAndRemovesTheRunValue()
        Dim settings As Quarenia.Settings = Forms.Settings
        settings.Show()
        Run(settings.CheckBox1, "OnClick", EventArgs.Empty)
        Assert.True(Saved.STARTUP)
        Assert.NotNull(RunValue())
        Run(settings.CheckBox1, "OnClick", EventArgs.Empty)
        Assert.False(Saved.STARTUP)
        Assert.Null(RunValue())
    End Sub
End Class
