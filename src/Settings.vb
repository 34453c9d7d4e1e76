' Runs a borderless settings window. It draws its own check, radio and position-button images, and
' keeps exactly one of nine position buttons checked. It adds or removes a per-user startup entry
' in the registry, checks a remote version file for updates, and fades itself out and closes when
' unpinned and the cursor is outside. The fields drag, mousex and mousey link the three mouse
' handlers that move the window. The Tag of FlatButton1, either "pin" or "unpin", is shared state:
' the pin button toggles it and the timer reads it.
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32

Public Class Settings
    ''' <summary>
    ''' Drag state shared by the MouseDown, MouseMove and MouseUp handlers. mousex and mousey hold
    ''' the cursor's offset from the form's top-left corner at the moment of the press.
    ''' </summary>
    Private drag As Boolean
    Private mousex As Integer
    Private mousey As Integer
    ''' <summary>
    ''' Origin and size used by every JbButton Paint handler. Each position image is stretched into
    ''' a 24 by 20 box at the button's top-left corner.
    ''' </summary>
    Private x As Integer = 0, y As Integer = 0
    Private imglocwidth As Integer = 24
    Private imglocheight As Integer = 20
    ''' <summary>
    ''' Each tip object belongs to one hover pair, so hiding one tip on MouseLeave never hides
    ''' another.
    ''' </summary>
    Dim tip1 As New Customtip()
    Dim tip2 As New Customtip()
    Dim tip3 As New Customtip()
 
    ''' <summary>
    ''' Paints over the default glyph with a bitmap chosen by Checked. The bitmap is drawn unscaled
    ''' at 2 pixels down so it lines up with the text. The other two check boxes repeat this
    ''' pattern.
    ''' </summary>
    Private Sub CheckBox1_Paint(sender As Object, e As PaintEventArgs) Handles CheckBox1.Paint
        If CheckBox1.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.CHECKBOXCHECKED, 0, 2)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.CHECKBOXUN, 0, 2)
        End If
    End Sub

    Private Sub CheckBox4_Paint(sender As Object, e As PaintEventArgs) Handles CheckBox4.Paint
        If CheckBox4.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.CHECKBOXCHECKED, 0, 2)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.CHECKBOXUN, 0, 2)
        End If
    End Sub

    Private Sub CheckBox2_Paint(sender As Object, e As PaintEventArgs) Handles CheckBox2.Paint
        If CheckBox2.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.CHECKBOXCHECKED, 0, 2)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.CHECKBOXUN, 0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Radio buttons use the same pattern with their own pair of bitmaps, offset 3 pixels down.
    ''' RadioButton2 through RadioButton7 repeat it unchanged.
    ''' </summary>
    Private Sub RadioButton1_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton1.Paint
        If RadioButton1.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If
    End Sub

    Private Sub RadioButton2_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton2.Paint
        If RadioButton2.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If
    End Sub

    Private Sub RadioButton3_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton3.Paint
        If RadioButton3.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If
    End Sub

    Private Sub RadioButton4_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton4.Paint
        If RadioButton4.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If
    End Sub

    Private Sub RadioButton5_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton5.Paint
        If RadioButton5.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If
    End Sub

    Private Sub RadioButton6_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton6.Paint
        If RadioButton6.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If
    End Sub

    Private Sub RadioButton7_Paint(sender As Object, e As PaintEventArgs) Handles RadioButton7.Paint
        If RadioButton7.Checked Then
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSECHECKED, 0, 3)
        Else
            e.Graphics.DrawImageUnscaled(My.Resources.ECLIPSEUN, 0, 3)
        End If

    End Sub
    ''' <summary>
    ''' Picks one of two location bitmaps from Checked. When Checked is True it draws the resource
    ''' named LOCATIONUNCHECKED, and when it is False it draws LOCATION. The eight handlers that
    ''' follow are identical apart from the button.
    ''' </summary>
    Private Sub JbButton1_Paint(sender As Object, e As PaintEventArgs) Handles JbButton1.Paint
        If JbButton1.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton8_Paint(sender As Object, e As PaintEventArgs) Handles JbButton8.Paint
        If JbButton8.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton5_Paint(sender As Object, e As PaintEventArgs) Handles JbButton5.Paint
        If JbButton5.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton7_Paint(sender As Object, e As PaintEventArgs) Handles JbButton7.Paint
        If JbButton7.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton3_Paint(sender As Object, e As PaintEventArgs) Handles JbButton3.Paint
        If JbButton3.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton6_Paint(sender As Object, e As PaintEventArgs) Handles JbButton6.Paint
        If JbButton6.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton2_Paint(sender As Object, e As PaintEventArgs) Handles JbButton2.Paint
        If JbButton2.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton9_Paint(sender As Object, e As PaintEventArgs) Handles JbButton9.Paint
        If JbButton9.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    Private Sub JbButton4_Paint(sender As Object, e As PaintEventArgs) Handles JbButton4.Paint
        If JbButton4.Checked Then
            e.Graphics.DrawImage(My.Resources.LOCATIONUNCHECKED, x, y, imglocwidth, imglocheight)
        Else
            e.Graphics.DrawImage(My.Resources.LOCATION, x, y, imglocwidth, imglocheight)
        End If
    End Sub

    ''' <summary>
    ''' Win32 hotkey entry points. A nonzero return means the call succeeded.
    ''' </summary>
    <DllImport("User32.dll")> _
 Public Shared Function RegisterHotKey(hwnd As IntPtr, id As Integer, fsModifiers As Integer, vk As Integer) As Integer
    End Function

    <DllImport("User32.dll")> _
 Public Shared Function UnregisterHotKey(hwnd As IntPtr, id As Integer) As Integer
    End Function

    ''' <summary>
    ''' Starts from the base window parameters and ORs one extra bit into the extended style, so
    ''' every other style the base class sets is kept.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H80
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Save buttons like this one write My.Settings to disk before closing. Close-only buttons such
    ''' as FlatButton6 close without calling Save.
    ''' </summary>
    Private Sub FlatButton17_Click(sender As Object, e As EventArgs) Handles FlatButton17.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub FlatButton6_Click(sender As Object, e As EventArgs) Handles FlatButton6.Click
        Me.Close()
    End Sub

    Private Sub FlatButton14_Click(sender As Object, e As EventArgs) Handles FlatButton14.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub FlatButton13_Click(sender As Object, e As EventArgs) Handles FlatButton13.Click
        Me.Close()
    End Sub

    Private Sub FlatButton12_Click(sender As Object, e As EventArgs) Handles FlatButton12.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub FlatButton11_Click(sender As Object, e As EventArgs) Handles FlatButton11.Click
        Me.Close()
    End Sub

    Private Sub FlatButton2_Click(sender As Object, e As EventArgs) Handles FlatButton2.Click
        Me.Close()
    End Sub

    Private Sub FlatButton10_Click(sender As Object, e As EventArgs) Handles FlatButton10.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub FlatButton9_Click(sender As Object, e As EventArgs) Handles FlatButton9.Click
        Me.Close()
    End Sub

    Private Sub FlatButton8_Click(sender As Object, e As EventArgs) Handles FlatButton8.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub FlatButton7_Click(sender As Object, e As EventArgs) Handles FlatButton7.Click
        Me.Close()
    End Sub

    Private Sub FlatButton3_Click(sender As Object, e As EventArgs) Handles FlatButton3.Click
        My.Settings.Save()
        Me.Close()

    End Sub

    Private Sub FlatButton4_Click(sender As Object, e As EventArgs) Handles FlatButton4.Click
        Me.Close()

    End Sub

    Private Sub FlatButton16_Click(sender As Object, e As EventArgs) Handles FlatButton16.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub FlatButton15_Click(sender As Object, e As EventArgs) Handles FlatButton15.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking an already checked option could leave it cleared, so the handler forces Checked
    ''' back to True and one option in each group stays selected. sender is used late-bound here, so
    ''' each control wired in must expose Checked.
    ''' </summary>
    Private Sub FormatRadioButton_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click, RadioButton1.Click
        If sender.Checked = False Then
            sender.Checked = True
        End If
    End Sub

    Private Sub ProxyRadioButton_Click(sender As Object, e As EventArgs) Handles RadioButton4.Click, RadioButton3.Click
        If sender.Checked = False Then
            sender.Checked = True
        End If
    End Sub

    Private Sub OverlayRadioButton_Click(sender As Object, e As EventArgs) Handles RadioButton7.Click, RadioButton6.Click, RadioButton5.Click
        If sender.Checked = False Then
            sender.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only ever unchecks. Each flag matches one position button, and any button whose state
    ''' differs from its flag is cleared. The clicked button is re-checked by JbButton_Click, so
    ''' exactly one of the nine bound position settings ends up True.
    ''' </summary>
    Private Sub EnableCheckBox(C1 As Boolean, C2 As Boolean, C3 As Boolean, C4 As Boolean, C5 As Boolean, C6 As Boolean, C7 As Boolean, C8 As Boolean, C9 As Boolean)
        ' Worked case: clicking JbButton5 passes True only as C3. A previously checked JbButton1
        ' has Checked True against C1 False, so it is cleared. JbButton5 itself is never touched
        ' here, even when its state differs from C3.
        If (JbButton1.Checked <> C1) Then
            JbButton1.CheckState = CheckState.Unchecked
        End If
        If (JbButton8.Checked <> C2) Then
            JbButton8.CheckState = CheckState.Unchecked
        End If

        If (JbButton5.Checked <> C3) Then
            JbButton5.CheckState = CheckState.Unchecked
        End If
        If (JbButton7.Checked <> C4) Then
            JbButton7.CheckState = CheckState.Unchecked
        End If
        If (JbButton3.Checked <> C5) Then
            JbButton3.CheckState = CheckState.Unchecked
        End If

        If (JbButton6.Checked <> C6) Then
            JbButton6.CheckState = CheckState.Unchecked
        End If
        If (JbButton2.Checked <> C7) Then
            JbButton2.CheckState = CheckState.Unchecked
        End If
        If (JbButton9.Checked <> C8) Then
            JbButton9.CheckState = CheckState.Unchecked
        End If
        If (JbButton4.Checked <> C9) Then
            JbButton4.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Each position button has its own handler that passes a single True flag matching its slot.
    ''' The flag order follows the call order in EnableCheckBox, not the button numbers.
    ''' </summary>
    Private Sub JbButton1_Click(sender As Object, e As EventArgs) Handles JbButton1.Click
        EnableCheckBox(True, False, False, False, False, False, False, False, False)
    End Sub
    Private Sub JbButton8_Click(sender As Object, e As EventArgs) Handles JbButton8.Click
        EnableCheckBox(False, True, False, False, False, False, False, False, False)
    End Sub
    Private Sub JbButton5_Click(sender As Object, e As EventArgs) Handles JbButton5.Click
        EnableCheckBox(False, False, True, False, False, False, False, False, False)
    End Sub
    Private Sub JbButton7_Click(sender As Object, e As EventArgs) Handles JbButton7.Click
        EnableCheckBox(False, False, False, True, False, False, False, False, False)
    End Sub
    Private Sub JbButton3_Click(sender As Object, e As EventArgs) Handles JbButton3.Click
        EnableCheckBox(False, False, False, False, True, False, False, False, False)
    End Sub
    Private Sub JbButton6_Click(sender As Object, e As EventArgs) Handles JbButton6.Click
        EnableCheckBox(False, False, False, False, False, True, False, False, False)
    End Sub
    Private Sub JbButton2_Click(sender As Object, e As EventArgs) Handles JbButton2.Click
        EnableCheckBox(False, False, False, False, False, False, True, False, False)
    End Sub
    Private Sub JbButton9_Click(sender As Object, e As EventArgs) Handles JbButton9.Click
        EnableCheckBox(False, False, False, False, False, False, False, True, False)
    End Sub
    Private Sub JbButton4_Click(sender As Object, e As EventArgs) Handles JbButton4.Click
        EnableCheckBox(False, False, False, False, False, False, False, False, True)
    End Sub

    ''' <summary>
    ''' This shared handler also runs on every position button click. If the sender was left
    ''' unchecked, it checks the sender again, which pairs with the clearing done by the per-button
    ''' handler.
    ''' </summary>
    Private Sub JbButton_Click(sender As Object, e As EventArgs) Handles JbButton1.Click, JbButton8.Click, JbButton5.Click, JbButton3.Click, JbButton7.Click, JbButton6.Click, JbButton4.Click, JbButton9.Click, JbButton2.Click
        If sender.Checked = False Then
            sender.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Records where inside the window the cursor grabbed it. For example, with Left at 100 and the
    ''' cursor X at 130, mousex is 30.
    ''' </summary>
    Private Sub Settings_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    ''' <summary>
    ''' Keeps the grab offset fixed. In the example above, moving the cursor X to 200 sets Left to
    ''' 170, so the same point stays under the cursor.
    ''' </summary>
    Private Sub Settings_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button ends the drag, so later moves no longer reposition the window.
    ''' </summary>
    Private Sub Settings_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' Sets the starting state of the form before it is shown. RadioButton4_CheckedChanged covers
    ''' later changes to the text boxes.
    ''' </summary>
    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With RadioButton3 selected at load, the two text boxes start disabled, matching the
        ' state RadioButton4_CheckedChanged sets when RadioButton4 is not checked.
        If RadioButton3.Checked = True Then
            WatermarkTextBox1.Enabled = False
            WatermarkTextBox2.Enabled = False
        End If
        Me.BackColor = Color.FromArgb(34, 35, 38)

        ' Colours tab pages 0 to 6. CustomtabControl1 must have at least seven pages, or the
        ' indexer throws while the form loads.
        Dim i As Integer
        For i = 0 To 6
            CustomtabControl1.TabPages(i).BackColor = Color.FromArgb(18, 19, 20)
        Next
    End Sub

    ''' <summary>
    ''' Writes name as a value under the per-user Run key with the given path as its data. An
    ''' existing value with the same name is overwritten.
    ''' </summary>
    Private Sub AddCurrentKey(ByVal name As String, ByVal path As String)
        ' The key is opened writable. OpenSubKey returns Nothing if the key is absent, and then
        ' the SetValue call below throws.
        Dim rkApp As RegistryKey = _
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        rkApp.SetValue(name, path)
        rkApp.Close()
    End Sub
    ' Delete the specified value from the Current User Run key.
    Private Sub RemoveCurrentKey(ByVal name As String)
        Dim rkApp As RegistryKey = _
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ' Passing False means a value that does not exist is ignored instead of raising an error.
        rkApp.DeleteValue(name, False)
        rkApp.Close()
    End Sub

    ''' <summary>
    ''' The decision reads the STARTUP setting, not the check box. The registry follows whatever the
    ''' setting holds when the click is handled. The entry points at the running entry assembly's
    ''' file location.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        If My.Settings.STARTUP = True Then
            AddCurrentKey("StartupExample", Reflection.Assembly.GetEntryAssembly.Location)
        ElseIf My.Settings.STARTUP = False Then
            RemoveCurrentKey("StartupExample")

        End If
    End Sub

    ''' <summary>
    ''' This button and FlatButton19 each open a fixed web address with the default shell handler.
    ''' </summary>
    Private Sub FlatButton18_Click(sender As Object, e As EventArgs) Handles FlatButton18.Click
        Process.Start("http://www.facebook.com/exampleapp")
    End Sub

    Private Sub FlatButton19_Click(sender As Object, e As EventArgs) Handles FlatButton19.Click
        Process.Start("https://twitter.com/exampleapp")
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            WatermarkTextBox1.Enabled = True
            WatermarkTextBox2.Enabled = True
        Else
            WatermarkTextBox1.Enabled = False
            WatermarkTextBox2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Downloads a remote text file and checks whether it contains the running ProductVersion as a
    ''' substring. If it does not, the update link appears. If it does, Label7 appears.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        Try
            Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create("https://vendor.example/app/version.txt")
            Dim response As System.Net.HttpWebResponse = request.GetResponse()
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())
            Dim newestversion As String = sr.ReadToEnd()
            ' Closing the response releases the connection. The body has already been read to the
            ' end into newestversion.
            response.Close()
            Dim currentversion As String = Application.ProductVersion
            If newestversion.Contains(currentversion) = False Then
                LinkLabel1.LinkBehavior = LinkBehavior.NeverUnderline
                LinkLabel1.Visible = True
            ElseIf newestversion.Contains(currentversion) = True Then
                Label7.Visible = True
            End If
        Catch ex As Exception
            ' Any failure, including network errors or a bad response, shows the Errormsg form
            ' modally. Neither the link nor Label7 changes.
            Errormsg.ShowDialog()

        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://vendor.example/app/setup.exe")
    End Sub

    ''' <summary>
    ''' Toggles between pinned and unpinned. Any Tag other than "pin", including an unset one, falls
    ''' into the pin branch. TopMost follows the new state, and timer1_Tick reads the same Tag.
    ''' </summary>
    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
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
    ''' <summary>
    ''' Polls the cursor position against the window bounds. Inside the window, or while pinned,
    ''' opacity is held at 1. Unpinned and outside, the window loses 0.05 opacity per tick, so from
    ''' full opacity it closes after about 20 ticks.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Dim cmp As Point = Control.MousePosition
            ' Right and Bottom are exclusive, so a cursor on the far edge pixel counts as outside.
            Dim inside As Boolean = cmp.X >= Me.Left AndAlso cmp.Y >= Me.Top _
                          AndAlso cmp.X < Me.Right AndAlso cmp.Y < Me.Bottom
            If inside Then
                Me.Opacity = 1
            ElseIf Not inside Then
                If FlatButton1.Tag = "pin" Then
                    Me.Opacity = 1
                ElseIf FlatButton1.Tag = "unpin" Then
                    ' The timer stops before Close so no later tick runs against a closing form.
                    If Me.Opacity <= 0 Then
                        Timer1.Stop()
                        Me.Close()
                    Else
                        ' Moving the cursor back inside restores full opacity at once. The fade
                        ' restarts from 1 the next time the cursor leaves.
                        Me.Opacity -= 0.05
                    End If

                End If
            End If
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The tip is anchored to FlatButton2 with an offset derived from its Top. The other two hover
    ''' handlers use the same anchor and offset.
    ''' </summary>
    Private Sub FlatButton2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton2.MouseHover
        tip1.Show("Close", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton2.MouseLeave
        tip1.Hide(FlatButton2)
    End Sub

    Private Sub FlatButton1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton1.MouseHover
        tip2.Show("Visible status", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton1.MouseLeave
        tip2.Hide(FlatButton2)
    End Sub

    Private Sub FlatButton5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton5.MouseHover
        tip3.Show("Log out", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatButton5.MouseLeave
        tip3.Hide(FlatButton2)
    End Sub

    ''' <summary>
    ''' Logs out by resetting every setting to its default and saving it. It then hides all open
    ''' forms, this one included, hides the tray icon on Main and shows Login.
    ''' </summary>
    Private Sub FlatButton5_Click(sender As Object, e As EventArgs) Handles FlatButton5.Click
        My.Settings.Reset()
        My.Settings.Save()
        ' Hide keeps the forms alive instead of disposing them, so Login can show them again
        ' later.
        For Each frm As Form In My.Application.OpenForms
            frm.Hide()
        Next
        Main.NotifyIcon1.Visible = False
        Login.Show()
    End Sub

End Class
