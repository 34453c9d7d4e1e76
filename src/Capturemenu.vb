Imports System.Runtime.InteropServices
Imports System.Windows.Forms


Public Class Capturemenu
    ''' <summary>
    ''' While this stays False, SetVisibleCore forces every request to show the form to False, so
    ''' the menu stays hidden until other code sets it to True.
    ''' </summary>
    Public allowshowdisplay As Boolean = False

    ''' <summary>
    ''' LVM_FIRST (4096) plus 62, the list view message that sets the cursor shown over hot-tracked
    ''' items; Load sends it to keep the normal arrow.
    ''' </summary>
    Public Const LVM_SETHOTCURSOR As UInt32 = 4158
    Private Declare Function SetWindowPos Lib "user32.dll" (hWnd As IntPtr, _
                                                                   hWndInsertAfter As IntPtr, _
                                                                   X As Int32, Y As Int32, _
                                                                   cx As Int32, cy As Int32, _
                                                                   uFlags As UInt32) As Boolean
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr,
                                                   ByVal Msg As UInt32,
                                                   ByVal wParam As IntPtr,
                                                   ByVal lParam As IntPtr) As IntPtr


    Const SWP_NOACTIVATE As Int32 = &H10
    Const SWP_SHOWWINDOW As Int32 = &H40
    Private Const SWP_NOSIZE As UInteger = &H1
    Private Const SWP_NOMOVE As UInteger = &H2

    Private Shared HWND_TOPMOST As IntPtr = New IntPtr(-1)
    ''' <summary>
    ''' Each pass clamps against that screen's size, e.g. a 1920-wide screen and a 300-wide form
    ''' moved to Left 1700 gives Left 1620; negative Left or Top goes to 0.
    ''' </summary>
    Protected Overrides Sub OnMove(e As EventArgs)
        MyBase.OnMove(e)

        For Each n In Screen.AllScreens
            'Handles Screen up

            If Me.Left < 0 Then
                Me.Left = 0
            End If

            If Me.Top < 0 Then

                Me.Top = 0

            End If

            '----------------------------------------------
            'Handles Screens on the right side of primary screen
            If Me.Left > n.Bounds.Width - Me.Width Then

                Me.Left = n.Bounds.Width - Me.Width
            End If

            'Handles screen down
            If Me.Top > n.Bounds.Height - Me.Height Then

                Me.Top = n.Bounds.Height - Me.Height
            End If


        Next

    End Sub

    ''' <summary>
    ''' Passes the requested value through only after allowshowdisplay is True, so Show, Visible =
    ''' True or the first display of the form all stay hidden before that.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        MyBase.SetVisibleCore(If(allowshowdisplay, value, allowshowdisplay))
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp = MyBase.CreateParams
            ' Adds extended style bit 0x80, the Win32 tool-window style, which keeps the menu off
            ' the taskbar and out of Alt+Tab.
            cp.ExStyle = cp.ExStyle Or &H80
            Return cp
        End Get
    End Property

    Private Sub Capturefull()
        ' Items get empty text; their icon and caption live in an ExtraData object in Tag. Load
        ' adds this item first, so it is index 0 in the click handler.
        Dim data As New ExtraData

        Dim captureitem As ListViewItem = Me.ListViewcapture1.Items.Add("")
        captureitem.Tag = data
        data.icon = My.Resources.FULLSCREEN
        data.caption = "Full Screen Selection"

    End Sub
    Private Sub Exitcapture()
        ' Added second in Load, so it is index 1, which the click handler treats as exit.
        Dim data As New ExtraData

        Dim captureitem As ListViewItem = Me.ListViewcapture1.Items.Add("")
        captureitem.Tag = data
        data.icon = My.Resources._EXIT
        data.caption = "Exit Capture"
    End Sub

    Private Sub Capturemenu_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim item As ListViewItem

        ' Activating the menu clears any selected paint tool and turns painting off.
        If Painttools.ListViewpainttools1.SelectedIndices.Count > 0 Then


            For i As Integer = 0 To Painttools.ListViewpainttools1.SelectedIndices.Count - 1
                item = Painttools.ListViewpainttools1.Items.Item(Painttools.ListViewpainttools1.SelectedIndices(i))
                item.Selected = False
            Next
            ' Painting is switched off only when a tool was selected; with nothing selected the
            ' flag is left as it is.
            Painttools.painting = False

        End If
    End Sub
    Private _altF4Pressed As Boolean = False
    ''' <summary>
    ''' KeyDown sets the flag on Alt+F4, so that user close is cancelled once and the flag is reset.
    ''' Other closes, and any close without the flag, go through.
    ''' </summary>
    Private Sub Capturemenu_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If _altF4Pressed Then
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
            End If
            _altF4Pressed = False
        End If
    End Sub


    Private Sub Capturemenu_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt = True AndAlso e.KeyCode = Keys.F4 Then

            _altF4Pressed = True

        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape closes this menu together with the paint tools and region forms.
            Me.Close()
            Painttools.Close()
            Captureregion.Close()

        End If
    End Sub

    Private Sub Capturemenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before the items are added so the list view's hot cursor is the arrow from the
        ' start.
        SendMessage(ListViewcapture1.Handle, LVM_SETHOTCURSOR, IntPtr.Zero, Windows.Forms.Cursors.Arrow.Handle)
        Capturefull()
        Exitcapture()
    End Sub
    Private Sub Capturemenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Done in Shown because the window must exist before SetWindowPos can raise it.
        MakeTopMost(Me)

    End Sub

    Private Sub ListViewcapture1_Click(sender As Object, e As EventArgs) Handles ListViewcapture1.Click
        ' Toggles visibility before checking the choice, so any click on the list hides or shows
        ' the menu even when neither item is selected.
        Me.Visible = Not Me.Visible
        If ListViewcapture1.Items(0).Selected Then


            ' Both actions are blocked while a Notification or Uploadanyimage form is open.
            ' Full-screen capture sets Captureregion.full, and the paint tools appear only when
            ' CAPTUREAUTO is False.
            If Not Application.OpenForms().OfType(Of Notification).Any() And Not Application.OpenForms().OfType(Of Uploadanyimage).Any() Then

                Captureregion.full = True
                If My.Settings.CAPTUREAUTO = False Then
                    Painttools.Show()

                End If

            End If

        ElseIf ListViewcapture1.Items(1).Selected Then
            If Not Application.OpenForms().OfType(Of Notification).Any() And Not Application.OpenForms().OfType(Of Uploadanyimage).Any() Then

                Me.Close()
                Painttools.Close()
                Captureregion.Close()

            End If
        End If

    End Sub

    Private Sub Capturemenu_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Hide()
        End If

    End Sub

    Public Shared Sub MakeTopMost(ByVal f As Form)
        ' Flags add to 0x53 (no activate, show, no move, no size), so the zero position and size
        ' are ignored and only the z-order changes.
        SetWindowPos(f.Handle, HWND_TOPMOST, 0, 0, 0, 0, SWP_NOACTIVATE + SWP_SHOWWINDOW + SWP_NOMOVE + SWP_NOSIZE)
    End Sub
End Class
