''' <summary>
''' Popup with a left pane (Viewscrcontrol1 or Sharescrcontrol1) and a right pane (Imageviewimage1 or
''' Locked1), swapped together by FlatButton1. FlatButton3's Tag, "pin" or "unpin", drives the
''' fade timer.
''' </summary>
Public Class Notification

    Private tip1 As New Customtip
    Private tip2 As New Customtip
    Private tip3 As New Customtip

    ''' <summary>
    ''' Resets the panes to the same state the Else branch of FlatButton1_Click produces, apart from
    ''' Locked1, which is left as it is.
    ''' </summary>
    Private Sub Notification_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Imageviewimage1.Visible = True
        Sharescrcontrol1.Visible = False
        Viewscrcontrol1.Visible = True



        ' Each pass over Screen.AllScreens overwrites Location, so the last screen in the list
        ' decides where the popup goes. The settings flags are tested in order and the first true
        ' one wins; if none is true, Location stays where it was. Left-column cases use X = 0 and
        ' top-row cases use Y = 0 instead of the working area's own offset.
        For Each scrn As Screen In Screen.AllScreens

            Dim screenarea As Rectangle = scrn.WorkingArea

            Me.BackColor = Color.FromArgb(18, 19, 20)

            If My.Settings.LEFTTOP Then
                Me.Location = New Point(0, 0)
            ElseIf My.Settings.MIDDLETOP Then
                ' Horizontal centring uses integer division, which truncates. For a working area
                ' at Left 0 that is 1920 wide and a form 400 wide: 0 + 960 - 200 = 760.
                Me.Location = New Point(screenarea.Left + screenarea.Width \ 2 - Width \ 2, 0)
            ElseIf My.Settings.RIGHTTOP Then
                Me.Location = New Point(screenarea.Left + screenarea.Width - Width, 0)


            ElseIf My.Settings.LEFTMIDDLE Then
                ' Vertical centring divides as Double and then applies CInt, which rounds half to
                ' even. For a height of 1040 and a form height of 125: 520 - 62.5 = 457.5, which
                ' becomes 458.
                Me.Location = New Point(0, CInt(screenarea.Top + screenarea.Height / 2 - Height / 2))
            ElseIf My.Settings.MIDDLECENTER Then
                Me.Location = New Point(screenarea.Left + screenarea.Width \ 2 - Width \ 2, CInt(screenarea.Top + screenarea.Height / 2 - Height / 2))
            ElseIf My.Settings.RIGHTMIDDLE Then
                Me.Location = New Point(screenarea.Left + screenarea.Width - Width, CInt(screenarea.Top + screenarea.Height / 2 - Height / 2))


            ElseIf My.Settings.LEFTBOTTOM Then
                ' Bottom alignment places the form's bottom edge on the working area's bottom. For
                ' Top 0, Height 1040 and a form height of 120, Y is 920.
                Me.Location = New Point(0, screenarea.Top + screenarea.Height - Height)
            ElseIf My.Settings.MIDDLEBOTTOM Then
                Me.Location = New Point(screenarea.Left + screenarea.Width \ 2 - Width \ 2, screenarea.Top + screenarea.Height - Height)
            ElseIf My.Settings.RIGHTBOTTOM Then
                Me.Location = New Point(screenarea.Left + screenarea.Width - Width, screenarea.Top + screenarea.Height - Height)
            End If
        Next
    End Sub
    Private Sub FlatButton2_Click(sender As Object, e As EventArgs) Handles FlatButton2.Click
        Me.Close()
    End Sub
    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        ' Only the exact Tag "back" selects this branch. Any other Tag, including Nothing, falls
        ' to Else.
        If FlatButton1.Tag = "back" Then
            Imageviewimage1.Visible = False
            Locked1.Visible = True

            FlatButton1.BackgroundImageLayout = ImageLayout.Center
            FlatButton1.BackgroundImage = My.Resources.NEXTARROW
            Sharescrcontrol1.Visible = True
            Viewscrcontrol1.Visible = False

            ' "Next" only marks the other state, because no code tests for it.
            FlatButton1.Tag = "Next"
        Else
            Imageviewimage1.Visible = True
            Locked1.Visible = False

            FlatButton1.BackgroundImageLayout = ImageLayout.Center
            FlatButton1.BackgroundImage = My.Resources.BACKARROW
            Sharescrcontrol1.Visible = False
            Viewscrcontrol1.Visible = True

            FlatButton1.Tag = "back"
        End If
    End Sub

    Private Sub FlatButton3_Click(sender As Object, e As EventArgs) Handles FlatButton3.Click

        ' A Tag of "pin" means the popup is currently pinned, so this click unpins it. Dropping
        ' TopMost and setting "unpin" lets timer1_Tick start fading the form.
        If FlatButton3.Tag = "pin" Then
            FlatButton3.BackgroundImageLayout = ImageLayout.Center
            FlatButton3.BackgroundImage = My.Resources.UNPIN
            FlatButton3.Tag = "unpin"
            Me.TopMost = False
        Else
            FlatButton3.BackgroundImageLayout = ImageLayout.Center
            FlatButton3.BackgroundImage = My.Resources.pin
            FlatButton3.Tag = "pin"
            Me.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick applies the fade rule. The pointer test uses screen coordinates, with Right and
    ''' Bottom exclusive. Hovering resets Opacity to 1, so it restarts any fade in progress. When
    ''' the form is unpinned and the pointer is outside, each tick removes 0.05, so a fade from 1
    ''' takes about twenty ticks. The tick after Opacity reaches 0 stops the timer and closes the
    ''' form. A Tag that is neither "pin" nor "unpin" leaves Opacity unchanged.
    ''' </summary>
    Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Dim mpos As Point = MousePosition
            Dim IsInsideForm As Boolean = (mpos.X >= Left) AndAlso (mpos.Y >= Top) AndAlso (mpos.X < Right) AndAlso (mpos.Y < Bottom)
            If IsInsideForm Then
                Me.Opacity = 1
            ElseIf Not IsInsideForm Then
                If FlatButton3.Tag = "pin" Then
                    Me.Opacity = 1
                ElseIf FlatButton3.Tag = "unpin" Then
                    If Opacity <= 0 Then
                        Timer1.Stop()
                        Me.Close()
                    Else
                        Me.Opacity -= 0.05
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errormsg is shown through its default form instance, modally.
            Errormsg.ShowDialog()
        End Try
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H80 is WS_EX_TOOLWINDOW, which keeps the popup off the taskbar and out of Alt+Tab.
            cp.ExStyle = cp.ExStyle Or &H80
            Return cp
        End Get
    End Property

    Private Sub FlatButton1_MouseHover(sender As Object, e As EventArgs) Handles FlatButton1.MouseHover
        ' All three tips are shown against FlatButton2 with the same offset, whichever button is
        ' hovered, so they appear in one spot. Each Hide call targets FlatButton2 to match its
        ' Show.
        tip1.Show("Previous / next", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -27))
    End Sub
    Private Sub FlatButton1_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton1.MouseLeave
        tip1.Hide(FlatButton2)
    End Sub

    Private Sub FlatButton3_MouseHover(sender As Object, e As EventArgs) Handles FlatButton3.MouseHover
        tip2.Show("Visible status", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -27))
    End Sub
    Private Sub FlatButton3_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton3.MouseLeave
        tip2.Hide(FlatButton2)
    End Sub

    Private Sub FlatButton2_MouseHover(sender As Object, e As EventArgs) Handles FlatButton2.MouseHover
        tip3.Show("Cancel", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -27))
    End Sub
    Private Sub FlatButton2_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton2.MouseLeave
        tip3.Hide(FlatButton2)
    End Sub
End Class
