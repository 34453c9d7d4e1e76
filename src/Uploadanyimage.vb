' Lets the user pick one image by file dialog or drag-and-drop, shows its path and size, and then
' uploads it either to get a link or to run a Google reverse image search. A selection writes the
' path into two settings, IMAGE and IMGURURL, which the two upload buttons read. The shared
' Properties.Google flag is set before each upload and decides what UploadImage posts, where it
' stores the server's reply and whether FadeOut copies a link. Each upload closes this form, shows
' the Uploading form, posts on a pool thread, and fades Uploading out before judging the result.
' Timer1 ticks fade this window out and close it when it is unpinned and the cursor is outside it.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing

Public Class Uploadanyimage
    ''' <summary>
    ''' Window-drag state: drag is set by MouseDown and cleared by MouseUp, and MouseMove only moves
    ''' the form while it is set.
    ''' </summary>
    Dim drag As Boolean
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, taken at MouseDown so the form keeps the same
    ''' grip point while it moves.
    ''' </summary>
    Dim mousex As Integer
    Dim mousey As Integer

    Private Sub Uploadanyimage_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown

        drag = True
        ' Example: with the cursor at X 500 and Left at 400 the offset is 100, so a later cursor X
        ' of 520 puts Left at 420.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub Uploadanyimage_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub
    Private Sub Uploadanyimage_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub
    ''' <summary>
    ''' Each tip is hidden from the same control it was shown on, so a Show and its Hide must name
    ''' the same control.
    ''' </summary>
    Dim tip1 As New Customtip
    Dim tip2 As New Customtip
    Dim tip3 As New Customtip
    Dim tip4 As New Customtip

    Private Sub Drop1_Click(sender As Object, e As EventArgs) Handles Drop1.Click
        Try
            Using openFileDialog As New OpenFileDialog()
                openFileDialog.Title = "Open Image"
                openFileDialog.Filter = "All images|*.png;*.jpg;*.jpeg;*.bmp;*.gif|Png Image|*.png|Jpg Image|*.jpg|Jpeg Image|*.jpeg|Bmp Image|*.bmp|Gif Image|*.gif"

                If openFileDialog.ShowDialog() = DialogResult.OK Then
                    ' The size goes to the label with integer division, so 1500 bytes shows as 1
                    ' KB and any file under 1024 bytes shows as 0 KB.
                    Dim filesize As Long = New FileInfo(openFileDialog.FileName).Length
                    Label1.Text = openFileDialog.FileName
                    Label2.Text = filesize \ 1024 & " KB"
                    ' The path is stored twice because the Google upload reads IMGURURL and later
                    ' overwrites it with the server reply, while the plain upload reads IMAGE.
                    My.Settings.IMGURURL = openFileDialog.FileName
                    My.Settings.IMAGE = openFileDialog.FileName
                    My.Settings.Save()
                    ' The upload buttons appear only once an image has been chosen, so both
                    ' handlers can rely on the settings holding a path.
                    FlatButton3.Visible = True
                    FlatButton4.Visible = True
                End If
            End Using
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub

    Private Sub FlatButton2_Click(sender As Object, e As EventArgs) Handles FlatButton2.Click
        Me.Close()
    End Sub

    Private Sub Uploadanyimage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.AllowDrop = True
    End Sub

    Private Sub Uploadanyimage_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        Try
            ' Every dropped file with an image extension overwrites the labels and settings, so
            ' the last matching file wins; if none matches, nothing changes and the buttons stay
            ' as they were.
            For Each File As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
                If IO.Path.GetExtension(File).Equals(".png", StringComparison.InvariantCultureIgnoreCase) Or IO.Path.GetExtension(File).Equals(".jpg", StringComparison.InvariantCultureIgnoreCase) Or IO.Path.GetExtension(File).Equals(".jpeg", StringComparison.InvariantCultureIgnoreCase) Or IO.Path.GetExtension(File).Equals(".bmp", StringComparison.InvariantCultureIgnoreCase) Or IO.Path.GetExtension(File).Equals(".gif", StringComparison.InvariantCultureIgnoreCase) Then
                    Dim filesize As Long = New FileInfo(File).Length
                    Label1.Text = File
                    Label2.Text = filesize \ 1024 & " kb"

                    My.Settings.IMGURURL = File
                    My.Settings.IMAGE = File
                    My.Settings.Save()
                    FlatButton3.Visible = True
                    FlatButton4.Visible = True
                End If

            Next
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try

    End Sub

    Private Sub Uploadanyimage_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' Only file drops get the Copy effect; anything else keeps the None effect, so Windows
        ' refuses the drop and DragDrop never sees it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' 0x80 is the Win32 WS_EX_TOOLWINDOW extended style, which keeps the form out of the
            ' taskbar and the Alt+Tab list.
            cp.ExStyle = cp.ExStyle Or &H80
            Return cp
        End Get
    End Property

    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        ' The Tag doubles as the pin state read by the timer: "pin" keeps the window topmost and
        ' fully visible, "unpin" lets it fade.
        If FlatButton1.Tag = "pin" Then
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

    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Try
            Dim curPos As Point = Control.MousePosition
            ' The bounds are checked by hand in screen coordinates, so the check still holds while
            ' the cursor is over a child control.
            Dim containsCursor As Boolean = _
              (curPos.X >= Me.Left AndAlso curPos.Y >= Me.Top AndAlso _
               curPos.X < Me.Right AndAlso curPos.Y < Me.Bottom)
            If containsCursor Then
                Me.Opacity = 1
            ElseIf Not containsCursor Then
                If FlatButton1.Tag = "pin" Then
                    Me.Opacity = 1
                ElseIf FlatButton1.Tag = "unpin" Then
                    ' Unpinned and uncovered, the window loses 0.05 opacity per tick, so from 1 it
                    ' reaches 0 after about twenty ticks and closes on the next tick. If the Tag
                    ' is neither value, opacity is left alone.
                    If Me.Opacity <= 0 Then
                        Timer1.Stop()
                        Me.Close()
                    Else
                        Me.Opacity -= 0.05
                    End If
                End If
            End If
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub

    Private Sub FlatButton2_MouseHover(sender As Object, e As EventArgs) Handles FlatButton2.MouseHover
        tip1.Show("Close", FlatButton2, New System.Drawing.Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton2_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton2.MouseLeave
        tip1.Hide(FlatButton2)
    End Sub
    Private Sub FlatButton1_MouseHover(sender As Object, e As EventArgs) Handles FlatButton1.MouseHover
        tip2.Show("Visible status", FlatButton2, New System.Drawing.Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton1_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton1.MouseLeave
        tip2.Hide(FlatButton2)
    End Sub
    Private Sub FlatButton3_MouseHover(sender As Object, e As EventArgs) Handles FlatButton3.MouseHover
        tip3.Show("Upload", FlatButton2, New System.Drawing.Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton3_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton3.MouseLeave
        tip3.Hide(FlatButton2)
    End Sub
    Private Sub FlatButton4_MouseHover(sender As Object, e As EventArgs) Handles FlatButton4.MouseHover
        tip4.Show("Google +", FlatButton2, New System.Drawing.Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton4_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton4.MouseLeave
        tip4.Hide(FlatButton2)
    End Sub

    Private Async Sub FlatButton3_Click(sender As Object, e As EventArgs) Handles FlatButton3.Click
        Try
            ' The flag must be set before UploadImage starts, because the pool thread reads it to
            ' choose the posted fields and the setting that receives the reply.
            Properties.Google = False
            ' Closing this form does not stop the handler; the awaits below still resume on the UI
            ' thread.
            Me.Close()
            Uploading.Show()
            Dim value As String = Await UploadImage(My.Settings.IMAGE)
            Await FadeOut(Uploading, 100)
            ' Nothing means the upload threw. The literal string is the reply the handler treats
            ' as a server refusal.
            If value Is Nothing OrElse value = "There was something wrong" Then
                Errormsg.ShowDialog()
            End If

        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub

    Public Shared Async Function UploadImage(image As String) As Task(Of String)
        ' The blocking WebClient calls run on a pool thread so the UI stays responsive while the
        ' Uploading form is shown.
        Return Await Task(Of String).Factory.StartNew(Function()
                                                    Try

                                                        Dim client As New WebClient
                                                        ' With neither proxy setting on, WebClient keeps
                                                        ' its default proxy. ENABLEPROXY with an empty host
                                                        ' or port also means no proxy.
                                                        If My.Settings.ENABLEPROXY Then
                                                            If My.Settings.PHOST = "" Or My.Settings.PPORT = "" Then
                                                                client.Proxy = Nothing
                                                            Else
                                                                client.Proxy = New WebProxy(My.Settings.PHOST + ":" + My.Settings.PPORT)
                                                            End If
                                                        ElseIf My.Settings.DISABLEPROXY Then
                                                            client.Proxy = Nothing
                                                        End If
                                                        ' This request reaches google.com through the same
                                                        ' proxy setup and serves as a connectivity check; if
                                                        ' it throws, the catch returns Nothing before
                                                        ' anything is posted.
                                                        Using client.OpenRead("http://www.google.com")

                                                            Dim values As New Specialized.NameValueCollection
                                                            ' The whole file is read into memory and sent as
                                                            ' Base64 in a form field, together with the stored
                                                            ' credentials.
                                                            values.Add("image", Convert.ToBase64String(File.ReadAllBytes(image)))
                                                            values.Add("username", My.Settings.USERID)
                                                            values.Add("password", My.Settings.USERPASSWORD)
                                                            If Properties.Google = True Then
                                                                values.Add("directurl", Convert.ToString(True))
                                                            End If
                                                            Dim responseBytes = client.UploadValues("https://imagehost.example/configuration/upload.php", values)
                                                            Dim responsefromserver As String
                                                            ' The reply is decoded as ASCII and kept as is, so a
                                                            ' refusal text is stored and returned just like a
                                                            ' link.
                                                            responsefromserver = Encoding.ASCII.GetString(responseBytes)
                                                            If Properties.Google = True Then
                                                                My.Settings.IMGURURL = responsefromserver
                                                                My.Settings.Save()
                                                            ElseIf Properties.Google = False Then
                                                                My.Settings.IMAGELURL = responsefromserver
                                                                My.Settings.Save()
                                                            End If
                                                            Return responsefromserver
                                                        End Using
                                                    Catch ex As Exception
                                                        ' A failed upload leaves no older link behind as if it were this one's.
                                                        If Properties.Google = False Then My.Settings.IMAGELURL = String.Empty
                                                        Return Nothing
                                                    End Try
                                                End Function)
    End Function

    Public Shared Async Function FadeOut(ByVal o As Form, Optional ByVal interval As Integer = 80) As Task
        Try
            ' With the 100 ms interval used by both callers, the form drops 0.05 per step and
            ' fades from 1 to 0 in about two seconds.
            While o.Opacity > 0
                Await Task.Delay(interval)
                o.Opacity -= 0.05
            End While
            o.Opacity = 0
            ' This closes the Uploading form by name, whichever form was passed in.
            Uploading.Close()
            If My.Settings.COPYLINK AndAlso Properties.Google = False Then
                If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                    ' The link is copied only after a plain upload. The clipboard does not keep it
                    ' after exit, and the call retries 5 times, 200 ms apart, if the clipboard is
                    ' busy.
                    Clipboard.SetDataObject(My.Settings.IMAGELURL, False, 5, 200)
                Else
                    ' This runs only when COPYLINK is on and there is no link or only the refusal,
                    ' so an older clipboard entry is not left behind.
                    Clipboard.Clear()
                End If
            End If
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Function

    Private Async Sub FlatButton4_Click(sender As Object, e As EventArgs) Handles FlatButton4.Click
        Try
            Properties.Google = True
            Me.Close()
            Uploading.Show()
            ' The path chosen earlier is read from IMGURURL; after a successful upload that same
            ' setting holds the server's reply.
            Dim value As String = Await UploadImage(My.Settings.IMGURURL)
            Await FadeOut(Uploading, 100)
            If value Is Nothing OrElse value = "There was something wrong" Then
                Errormsg.ShowDialog()
            End If
            ' The search runs only when the upload returned and IMGURURL now holds a reply that is
            ' not the refusal text. A failed upload returns Nothing and leaves the file path in
            ' IMGURURL.
            If value IsNot Nothing AndAlso My.Settings.IMGURURL <> String.Empty AndAlso My.Settings.IMGURURL <> "There was something wrong" Then
                ' The reply is escaped with EscapeDataString so that its reserved characters
                ' cannot break the query string.
                Process.Start("https://www.google.gr/searchbyimage?biw=2133&bih=1061&site=search&image_url=" & Uri.EscapeDataString(My.Settings.IMGURURL) & "&sa=X&ved=0ahUKEwjao6XQofrKAhUCXSwKHRGjBdoQ9Q8IGigA")
            End If

        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try

    End Sub


End Class
