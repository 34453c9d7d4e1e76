''' <summary>
''' The tray part of the program. The form itself stays out of sight: it owns NotifyIcon1 and its menu,
''' registers Print Screen for a region capture and, at start, shows Login when no user is logged in.
''' </summary>
Public Class Main
    Private Const WM_HOTKEY As Integer = &H312
    Private Const PrintScreenHotkey As Integer = 1

    ''' <summary>
    ''' The first show loads the form once, transparent and off the screen, then hides it: timers of
    ''' the program's forms tick only once its main form has loaded.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If Not IsHandleCreated Then
            MyBase.SetVisibleCore(True)
            Settings.RegisterHotKey(Handle, PrintScreenHotkey, 0, Keys.PrintScreen)
            If My.Settings.LOGGED Then
                NotifyIcon1.Visible = True
            Else
                Login.Show()
            End If
        End If
        MyBase.SetVisibleCore(False)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_HOTKEY AndAlso m.WParam.ToInt32() = PrintScreenHotkey Then
            RegionCaptureToolStripMenuItem_Click(Me, EventArgs.Empty)
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub RegionCaptureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegionCaptureToolStripMenuItem.Click
        Captureregion.Show()
    End Sub

    Private Sub UploadImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UploadImageToolStripMenuItem.Click
        Uploadanyimage.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        Settings.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Application.Exit, as Errormsg calls it from its modal loop, hides the tray icon. Under Mono that
    ''' modal loop takes the quit for itself, and a quit meant for a closed main form is lost, so the
    ''' program's own loop is ended a moment later, once every form is closed.
    ''' </summary>
    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.ApplicationExitCall Then
            NotifyIcon1.Visible = False
            Dim ui As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
            Task.Delay(200).ContinueWith(Sub() ui.Post(Sub(state)
                                                           If Application.OpenForms.Count = 0 AndAlso My.Application.ApplicationContext.MainForm Is Me Then
                                                               My.Application.ApplicationContext.MainForm = Nothing
                                                               Application.ExitThread()
                                                           End If
                                                       End Sub, Nothing))
        End If
    End Sub

    Private Sub Main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Settings.UnregisterHotKey(Handle, PrintScreenHotkey)
        NotifyIcon1.Visible = False
    End Sub
End Class
