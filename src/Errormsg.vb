' Shows an error window that stays above other windows without activating, stays off the taskbar
' through the tool-window style, and exits the whole application from either button. The form can
' be dragged by its own surface: MouseDown records the cursor offset, MouseMove applies it while
' the drag flag is set, and MouseUp clears the flag. A tooltip shows "Close" while hovering the
' close button and hides on leave.
Imports System.Runtime.InteropServices

Public Class Errormsg
    Dim drag As Boolean
    Dim mousex As Integer
    Dim mousey As Integer
    Private Declare Function SetWindowPos Lib "user32.dll" (hWnd As IntPtr, _
                                                                   hWndInsertAfter As IntPtr, _
                                                                   X As Int32, Y As Int32, _
                                                                   cx As Int32, cy As Int32, _
                                                                   uFlags As UInt32) As Boolean

    Const SWP_NOACTIVATE As Int32 = &H10
    Const SWP_SHOWWINDOW As Int32 = &H40
    Private Const SWP_NOSIZE As UInteger = &H1
    Private Const SWP_NOMOVE As UInteger = &H2


    Private Shared HWND_TOPMOST As IntPtr = New IntPtr(-1)
    Public Shared Sub MakeTopMost(ByVal f As Form)
        ' The NOMOVE and NOSIZE flags make the zero coordinates irrelevant; only the z-order is
        ' set.
        SetWindowPos(f.Handle, HWND_TOPMOST, 0, 0, 0, 0, SWP_NOACTIVATE + SWP_SHOWWINDOW + SWP_NOMOVE + SWP_NOSIZE)
    End Sub
    Dim tip1 As New Customtip
    Private Sub Errormsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MakeTopMost(Me)

    End Sub

    Private Sub FlatButton2_Click(sender As Object, e As EventArgs) Handles FlatButton2.Click
        Application.Exit()
    End Sub


    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        Application.Exit()
    End Sub

    Private Sub Errormsg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        drag = True
        ' Stores the cursor's offset from the form's corner, e.g. cursor (500,300) with form at
        ' (450,280) gives (50,20).
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Errormsg_MouseMove(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If drag Then
            ' Subtracting the stored offset keeps the grab point under the cursor: cursor
            ' (600,350) moves the form to (550,330).
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub Errormsg_MouseUp(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H80
            Return cp
        End Get
    End Property

    Private Sub FlatButton2_MouseHover(sender As Object, e As EventArgs) Handles FlatButton2.MouseHover
        ' The tip position is computed from the button's Top, e.g. Top 5 gives X -66, with Y fixed
        ' at -28, both relative to FlatButton2.
        tip1.Show("Close", FlatButton2, New Point(FlatButton2.Bounds.Top - 71, -28))
    End Sub

    Private Sub FlatButton2_MouseLeave(sender As Object, e As EventArgs) Handles FlatButton2.MouseLeave
        tip1.Hide(FlatButton2)
    End Sub
End Class
