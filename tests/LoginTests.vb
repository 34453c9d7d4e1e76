''' <summary>
''' Exercises the Login form through its handlers, with each test starting from reset settings
''' through OnUi. Filled shows the thread's default Login and types a user and a password into its
''' two boxes. A test then calls a handler by name and pumps the message loop until the awaited
''' effect appears, such as LOGGED, a label or a line in the browser log. Outcomes are read from the
''' saved settings, the open-forms list and the browser log.
''' </summary>
Public Class LoginTests

    ''' <summary>
    ''' Returns the thread's default instance, so Forms.Login anywhere else in the same test reaches
    ''' this same form.
    ''' </summary>
    Private Function Filled(user As String, password As String) As Quarenia.Login
        Dim login As Quarenia.Login = Forms.Login
        login.Show()
        login.WatermarkTextBox1.Text = user
        login.WatermarkTextBox2.Text = password
        Return login
    End Function

    <Fact>
    Sub GoodUserClosesLoginShowsTrayAndSavesTheHashedPassword()
        OnUi(Sub()
            Dim login As Quarenia.Login = Filled("demo", "demo")
            Click(login, "FlatButton4_Click")
            Pump(Function() Saved.LOGGED)
            Assert.True(login.IsDisposed)
            Assert.True(Forms.Main.NotifyIcon1.Visible)
            Assert.Equal("demo", Saved.USERID)
            ' The stored password is not the typed text but the same 40-hex-digit value that LogIn
            ' writes for this user.
            Assert.Equal("89bf5fde335c192da44c7697558d6f1283023839", Saved.USERPASSWORD)
            Assert.True(Application.OpenForms.OfType(Of Quarenia.Tutorial)().Any())
            ' The tutorial appeared on this first login and the flag is cleared, so a later login
            ' shows none, as LaterLoginShowsNoTutorial checks.
            Assert.False(Saved.FIRSTRUN)
        End Sub)
    End Sub

    <Fact>
    Sub LaterLoginShowsNoTutorial()
        OnUi(Sub()
            Saved.FIRSTRUN = False
            Click(Filled("demo", "demo"), "FlatButton4_Click")
            Pump(Function() Saved.LOGGED)
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Tutorial)())
        End Sub)
    End Sub

    <Fact>
    Sub EnterWithAWrongPasswordShowsWrongUserInformation()
        OnUi(Sub()
            Dim login As Quarenia.Login = Filled("demo", "wrong")
            ' Enter is raised through the form's own key handler rather than the button, so this
            ' covers the second way of signing in.
            Run(login, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            ' Label4 becoming visible is the sign of a rejected login that the test waits for; the
            ' form must stay open and nothing may be saved as logged in.
            Pump(Function() login.Label4.Visible)
            Assert.False(Saved.LOGGED)
            Assert.False(login.IsDisposed)
        End Sub)
    End Sub

    ''' <summary>
    ''' "Do not enable proxy", the default, passes by the system's proxy, here one that is down, for
    ''' the connectivity probe too.
    ''' </summary>
    <Fact>
    Sub LoginWithNoProxyChosenPassesByTheSystemProxy()
        OnUi(Sub()
            ' Set for this test only; Fresh puts the real system proxy back before the next test
            ' runs.
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1:9")
            Click(Filled("demo", "demo"), "FlatButton4_Click")
            Pump(Function() Saved.LOGGED)
        End Sub)
    End Sub

    <Fact>
    Sub PinnedLoginStaysSolidWhileThePointerIsOutside()
        OnUi(Sub()
            ' Empty fields are enough here, because only the fade timer is exercised.
            Dim login As Quarenia.Login = Filled("", "")
            login.Opacity = 0.5
            ' With the pointer held at the screen origin by Fresh, one tick of the pinned form's
            ' timer brings the opacity back to full, compared to two decimal places.
            Click(login, "timer1_Tick")
            Assert.Equal(1.0, login.Opacity, 2)
            Assert.True(login.TopMost)
        End Sub)
    End Sub

    <Fact>
    Sub UnpinnedLoginFadesAwayAndEndsTheProgram()
        OnUi(Sub()
            Dim login As Quarenia.Login = Forms.Login
            ' The pin button unpins the form and drops TopMost; after that, the form's timer fades
            ' it out with no further calls.
            Click(login, "FlatButton1_Click")
            Assert.False(login.TopMost)
            Dim main As Quarenia.Main = Forms.Main
            Dim started As Date = Date.Now
            ' The 20-second guard posts ExitThread through Main so that the loop returns even if
            ' the fade never ends the program; the time bounds below tell the two cases apart.
            Using guard As New Threading.Timer(Sub() main.BeginInvoke(New Action(AddressOf Application.ExitThread)), Nothing, 20000, -1)
                Application.Run(New ApplicationContext(main))
            End Using
            Assert.True(login.Opacity <= 0)
            ' At least 4 seconds shows the fade was gradual, and under 15 keeps it well clear of
            ' the guard.
            Assert.InRange((Date.Now - started).TotalSeconds, 4, 15)
        End Sub)
    End Sub

    <Fact>
    Sub SignUpAndForgotPasswordOpenTheBrowser()
        OnUi(Sub()
            Dim login As Quarenia.Login = Filled("", "")
            Run(login, "LinkLabel2_LinkClicked", Nothing, Nothing)
            Run(login, "LinkLabel1_LinkClicked", Nothing, Nothing)
            ' The links open with a delay, so the log is polled until the forgot-password address
            ' appears before the register address is checked.
            Pump(Function() Browsed().Contains("http://www.sync-portal.example/forgot"))
            Assert.Contains("http://www.sync-portal.example/register", Browsed())
        End Sub)
    End Sub
End Class
