''' <summary>
''' Tool window of a region capture. Picking Pencil, Line, Rectangle or Circle sets painting and
''' shape, so that dragging inside the selection draws that shape with the slider's pen width; Send
''' uploads the selection. Row order fixes the indexes: 0 to 3 the shapes in ShapeTypes order, 4 Send.
''' </summary>
Public Class Painttools
    Public painting As Boolean = False
    Public shape As ShapeTypes = ShapeTypes.FreeHand

    Private Sub addtool(image As Image, text As String)
        Dim data As New ExtraData
        ListViewpainttools1.Items.Add("").Tag = data
        data.icon = image
        data.caption = text
    End Sub

    Private Sub Painttools_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Top right of the screen, clear of the capture menu in its centre.
        Location = New Point(Screen.PrimaryScreen.WorkingArea.Right - Width - 10, 10)
        Capturemenu.SendMessage(ListViewpainttools1.Handle, Capturemenu.LVM_SETHOTCURSOR, IntPtr.Zero, Cursors.Arrow.Handle)
        addtool(My.Resources.PENCIL, "Pencil")
        addtool(My.Resources.LINE, "Line")
        addtool(My.Resources.RECTA, "Rectangle")
        addtool(My.Resources.ECLIPSE, "Circle")
        addtool(My.Resources.PAINTTOOLSSEND, "Send")
    End Sub

    Private Sub ListViewpainttools1_Click(sender As Object, e As EventArgs) Handles ListViewpainttools1.Click
        If ListViewpainttools1.SelectedIndices.Count = 0 Then Return
        Dim index As Integer = ListViewpainttools1.SelectedIndices(0)
        If index = 4 Then
            Captureregion.Send()
        Else
            shape = CType(index, ShapeTypes)
            painting = True
        End If
    End Sub

    Private Sub Painttools_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Capturemenu.Close()
            Me.Close()
            Captureregion.Close()
        End If
    End Sub

    Private Sub Painttools_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Capturemenu.MakeTopMost(Me)
    End Sub

    ''' <summary>
    ''' Pen for the picked shape: the accent colour, as wide as the slider's value.
    ''' </summary>
    Public Function pen() As Pen
        Return New Pen(Color.FromArgb(213, 0, 80), Sliderplus1.SliderValue) With {.StartCap = Drawing2D.LineCap.Round, .EndCap = Drawing2D.LineCap.Round}
    End Function
End Class
