Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Net
Imports System.Security.Cryptography

''' <summary>
''' A borderless, draggable login window that posts the user name and a hashed password to a server
''' and, on a "success" reply, records the login in My.Settings, closes itself and shows the tray
''' icon on Main. The pin button keeps its state in FlatButton1.Tag as "pin" or "unpin", and Timer1
''' reads that Tag on every tick. When the window is unpinned and the cursor is outside it, each
''' tick fades the window until it reaches zero opacity and the application exits. The drag fields
''' are set on MouseDown, read on MouseMove and cleared on MouseUp.
''' </summary>
Public Class Login

    ''' <summary>
    ''' Set only between MouseDown and MouseUp, so MouseMove moves the form only while the button is
    ''' held.
    ''' </summary>
    Dim drag As Boolean
    ''' <summary>
    ''' Cursor offset from the form's top-left corner when the drag starts, in screen pixels.
    ''' </summary>
    Dim mousex As Integer
    Dim mousey As Integer

    Private tip1 As New Customtip()
    Private tip2 As New Customtip()

    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        ' Clicking while pinned unpins the window, and any other Tag value pins it. An unset Tag
        ' therefore pins on the first click.
        If FlatButton1.Tag = "pin" Then
            ''UNPIN
            FlatButton1.BackgroundImageLayout = ImageLayout.Center
            FlatButton1.BackgroundImage = My.Resources.UNPINUI
            FlatButton1.Tag = "unpin"
            Me.TopMost = False
        Else
            FlatButton1.BackgroundImageLayout = ImageLayout.Center
            FlatButton1.BackgroundImage = My.Resources.PINUI
            FlatButton1.Tag = "pin"
            Me.TopMost = True
        End If
    End Sub

    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Dim pos = Control.MousePosition
            ' Right and Bottom are exclusive, so a cursor at exactly Left + Width counts as
            ' outside the form.
            Dim inForm = (pos.X >= Me.Left) AndAlso (pos.Y >= Me.Top) AndAlso (pos.X < Me.Right) AndAlso (pos.Y < Me.Bottom)
            If inForm Then
                Me.Opacity = 1.00
            ElseIf Not inForm Then
                ' Any Tag other than "pin" or "unpin" leaves the opacity as it is.
                If FlatButton1.Tag = "pin" Then 'Not inForm But Pinned
                    Me.Opacity = 1.00
                ElseIf FlatButton1.Tag = "unpin" Then
                    ''Then is unpinned
                    If Me.Opacity <= 0 Then
                        Timer1.Stop()
                        Application.Exit()
                    Else
                        Me.Opacity -= 0.05
                    End If
                End If
            End If
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub

    Private Sub Login_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Enter runs the same login path as clicking FlatButton4.
        If e.KeyCode = Keys.Enter Then
            FlatButton4_Click(sender, e)
        End If
    End Sub

    Private Sub FlatButton2_Click(sender As Object, e As EventArgs) Handles FlatButton2.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Encoding.ASCII turns non-ASCII characters into '?', so passwords that differ only in such
    ''' characters give the same hash. Each of the 20 digest bytes becomes two lowercase hex digits,
    ''' for example 10 becomes "0a", which gives a 40-character string.
    ''' </summary>
    Public Function getSHA1Hash(ByVal strToHash As String) As String
        Dim sha1Obj As New System.Security.Cryptography.SHA1CryptoServiceProvider()
        Dim bytesToHash() As Byte = System.Text.Encoding.ASCII.GetBytes(strToHash)

        bytesToHash = sha1Obj.ComputeHash(bytesToHash)
        Dim strResult As String = ""
        For Each b As Byte In bytesToHash
            strResult += b.ToString("x2")
        Next
        Return strResult
    End Function

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.sync-portal.example/forgot")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://www.sync-portal.example/register")
    End Sub

    Private Sub Login_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        drag = True
        ' Storing the grab offset lets MouseMove keep the same point of the form under the cursor.
        ' Without it, the corner would jump to the cursor.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Login_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub Login_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' WS_EX_TOOLWINDOW makes the window a tool window, which Windows leaves out of the
            ' taskbar and Alt+Tab.
            Const WS_EX_TOOLWINDOW As Integer = &H80
            Dim p As CreateParams = MyBase.CreateParams
            p.ExStyle = p.ExStyle Or WS_EX_TOOLWINDOW

            Return p
        End Get
    End Property

    Private Sub Login_Load(sender As Object, e As EventArgs) Handles Me.Load
        LinkLabel1.LinkBehavior = LinkBehavior.NeverUnderline
        LinkLabel2.LinkBehavior = LinkBehavior.NeverUnderline
    End Sub

    Private Sub FlatButton2_MouseHover(sender As Object, e As EventArgs) Handles FlatButton2.MouseHover
        ' The point is relative to the button, so the negative Y places the tip above it.
        tip1.Show("Close", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton2_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton2.MouseLeave
        tip1.Hide(FlatButton2)
    End Sub

    Private Sub FlatButton1_MouseHover(sender As Object, e As EventArgs) Handles FlatButton1.MouseHover
        tip2.Show("Visible status", FlatButton1, New Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton1_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton1.MouseLeave
        tip2.Hide(FlatButton1)
    End Sub

    ''' <summary>
    ''' Runs the blocking WebClient calls on a thread-pool task so the UI thread stays responsive.
    ''' Every exception, including a failed network probe or a failed post, comes back as Nothing
    ''' instead of being thrown.
    ''' </summary>
    Private Async Function LoginToServer(ByVal user As String, ByVal pass As String) As Task(Of String)
        Return Await Task.Factory.StartNew(Function()
                                               Try
                                                   Dim wC As New WebClient
                                                   ' With ENABLEPROXY set and either host or port
                                                   ' empty, no proxy is used. With both filled in,
                                                   ' "host:port" is used. DISABLEPROXY also clears the
                                                   ' proxy. When neither flag is set, the WebClient
                                                   ' default proxy applies.
                                                   If My.Settings.ENABLEPROXY Then
                                                       If My.Settings.PHOST = "" Or My.Settings.PPORT = "" Then
                                                           wC.Proxy = Nothing
                                                       Else
                                                           wC.Proxy = New WebProxy(My.Settings.PHOST & ":" & My.Settings.PPORT)
                                                       End If
                                                   ElseIf My.Settings.DISABLEPROXY Then
                                                       wC.Proxy = Nothing
                                                   End If
                                                   ' Opens a stream only as a connectivity check and
                                                   ' disposes it unread. If the check throws, the task
                                                   ' returns Nothing before anything is posted.
                                                   Using wC.OpenRead("http://www.google.com")
                                                       Dim Data As New NameValueCollection
                                                       Data.Add("username", user)
                                                       ' Sends the hash rather than the plain password. It
                                                       ' is the same value that is later stored in
                                                       ' USERPASSWORD.
                                                       Data.Add("password", getSHA1Hash(pass))
                                                       Dim response As Byte() = wC.UploadValues("https://www.sync-portal.example/configuration/login.php", Data)
                                                       Dim result As String = System.Text.Encoding.ASCII.GetString(response)
                                                       Return result
                                                   End Using
                                               Catch ex As Exception
                                                   Return Nothing
                                               End Try
                                           End Function)
    End Function

    Private Async Sub FlatButton4_Click(sender As Object, e As EventArgs) Handles FlatButton4.Click
        Try
            Dim logreturn1 As String
            logreturn1 = Await LoginToServer(WatermarkTextBox1.Text, WatermarkTextBox2.Text)
            ' Only an exact "success" logs the user in. Nothing, "failure" and the listed message
            ' show Label4, and any other reply changes nothing on screen. Label4 is never hidden
            ' again here.
            If logreturn1 = "success" Then
                My.Settings.LOGGED = True
                ' The tutorial is shown once. FIRSTRUN is cleared and saved at once, so the
                ' tutorial will not run again even if a later step throws.
                If My.Settings.FIRSTRUN = True Then
                    Tutorial.Show()
                    My.Settings.FIRSTRUN = False
                    My.Settings.Save()
                End If
                My.Settings.USERID = WatermarkTextBox1.Text
                My.Settings.USERPASSWORD = getSHA1Hash(WatermarkTextBox2.Text)
                Me.Close()
                Main.NotifyIcon1.Visible = True
                ' Persists LOGGED, USERID and USERPASSWORD. Without this save, the values set
                ' above last only for the current session.
                My.Settings.Save()
            ElseIf logreturn1 Is Nothing OrElse logreturn1 = "failure" OrElse logreturn1 = "There was something wrong" Then
                Label4.Visible = True
            End If
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub

End Class
