''' <summary>
''' Checks that confirming the error dialog ends the whole program. A logged-in Main runs inside the
''' program's own application context. One timer shows Errormsg modally from within that loop, and a
''' second timer, ticking inside the dialog's modal loop, calls the OK button's click handler. A
''' background timer posts ExitThread after 15 seconds so that a hung loop still returns.
''' </summary>
Public Class ErrormsgTests
    <Fact>
    Sub OkOnTheDialogEndsTheProgram()
        OnUi(Sub()
            LogIn()
            Dim main As Quarenia.Main = Forms.Main
            Dim failure As New Windows.Forms.Timer With {.Interval = 300, .Enabled = True}
            AddHandler failure.Tick, Sub()
                                         failure.Stop()
                                         Dim ok As New Windows.Forms.Timer With {.Interval = 300, .Enabled = True}
                                         AddHandler ok.Tick, Sub()
                                                                 ok.Stop()
                                                                 Click(Forms.Errormsg, "FlatButton1_Click")
                                                             End Sub
                                         Forms.Errormsg.ShowDialog()
                                     End Sub
            Dim started As Date = Date.Now
            Dim ui As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
            Using guard As New Threading.Timer(Sub() ui.Post(Sub() Application.ExitThread(), Nothing), Nothing, 15000, -1)
                Dim context As ApplicationContext = Quarenia.My.MyProject.Application.ApplicationContext
                context.MainForm = main
                Application.Run(context)
            End Using
            ' Ten seconds is below the 15-second guard, so a loop ended only by the guard fails
            ' this check.
            Assert.InRange((Date.Now - started).TotalSeconds, 0, 10)
            Assert.False(main.NotifyIcon1.Visible)
            Assert.Empty(Application.OpenForms.Cast(Of Form)())
        End Sub)
    End Sub
End Class
