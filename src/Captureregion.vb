Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

''' <summary>
''' Region capture: covers the screen with a picture of it taken when the capture began. Dragging
''' with the left button selects a region, filled with the translucent colour chosen on Settings >
''' Capture Graphics. While a paint tool is picked, dragging inside the selection draws that shape
''' into the picture. Send saves the selection in the default format and uploads it.
''' </summary>
Public Class Captureregion
    Private ReadOnly screenshot As Bitmap
    Private selection As Rectangle = Rectangle.Empty
    Private dragstart As Point
    Private dragend As Point
    Private selecting As Boolean = False
    Private drawing As Boolean = False

    Sub New()
        InitializeComponent()
        Bounds = SystemInformation.VirtualScreen
        screenshot = New Bitmap(Bounds.Width, Bounds.Height, PixelFormat.Format32bppArgb)
        Using g As Graphics = Graphics.FromImage(screenshot)
            g.CopyFromScreen(Bounds.Location, Point.Empty, Bounds.Size)
        End Using
    End Sub

    ''' <summary>
    ''' Setting it True selects the whole screen.
    ''' </summary>
    Public WriteOnly Property full As Boolean
        Set(value As Boolean)
            If value Then selectregion(New Rectangle(Point.Empty, screenshot.Size))
        End Set
    End Property

    ''' <summary>
    ''' With CAPTUREAUTO on the selection is sent at once; otherwise the paint tools show.
    ''' </summary>
    Public Sub selectregion(region As Rectangle)
        selection = Rectangle.Intersect(region, New Rectangle(Point.Empty, screenshot.Size))
        Invalidate()
        If selection.Width = 0 OrElse selection.Height = 0 Then Return
        If My.Settings.CAPTUREAUTO Then
            Send()
        Else
            Painttools.Show()
        End If
    End Sub

    Private Function fillcolor() As Color
        If My.Settings.RECTANGLESCRWHITE Then
            Return Color.FromArgb(80, Color.White)
        ElseIf My.Settings.RECTANGLESCRPINK Then
            Return Color.FromArgb(80, 213, 0, 80)
        End If
        Return Color.FromArgb(80, Color.Black)
    End Function

    Private Function dragrectangle() As Rectangle
        Return Rectangle.FromLTRB(Math.Min(dragstart.X, dragend.X), Math.Min(dragstart.Y, dragend.Y),
                                  Math.Max(dragstart.X, dragend.X), Math.Max(dragstart.Y, dragend.Y))
    End Function

    ''' <summary>
    ''' Draws the picked shape from dragstart to dragend, clipped to the selection.
    ''' </summary>
    Private Sub drawshape(g As Graphics)
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.SetClip(selection)
        Using pen As Pen = Painttools.pen()
            Select Case Painttools.shape
                Case ShapeTypes.Line, ShapeTypes.FreeHand
                    g.DrawLine(pen, dragstart, dragend)
                Case ShapeTypes.Rectangle
                    g.DrawRectangle(pen, dragrectangle())
                Case ShapeTypes.Circle
                    g.DrawEllipse(pen, dragrectangle())
            End Select
        End Using
        g.ResetClip()
    End Sub

    ''' <summary>
    ''' Draws the picked shape into the picture that Send uploads.
    ''' </summary>
    Private Sub drawintopicture()
        Using g As Graphics = Graphics.FromImage(screenshot)
            drawshape(g)
        End Using
    End Sub

    Private Sub Captureregion_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Capturemenu.allowshowdisplay = True
        Capturemenu.Show()
    End Sub

    Private Sub Captureregion_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button <> MouseButtons.Left Then Return
        dragstart = e.Location
        dragend = e.Location
        If Painttools.painting AndAlso selection.Contains(e.Location) Then
            drawing = True
        Else
            selecting = True
        End If
    End Sub

    Private Sub Captureregion_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drawing AndAlso Painttools.shape = ShapeTypes.FreeHand Then
            dragend = e.Location
            drawintopicture()
            dragstart = e.Location
            Invalidate()
        ElseIf drawing OrElse selecting Then
            dragend = e.Location
            Invalidate()
        End If
    End Sub

    Private Sub Captureregion_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If e.Button <> MouseButtons.Left Then Return
        dragend = e.Location
        If drawing Then
            drawing = False
            drawintopicture()
            Invalidate()
        ElseIf selecting Then
            selecting = False
            selectregion(dragrectangle())
        End If
    End Sub

    Private Sub Captureregion_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawImageUnscaled(screenshot, 0, 0)
        Dim region As Rectangle = If(selecting, dragrectangle(), selection)
        Using brush As New SolidBrush(fillcolor()), border As New Pen(Color.FromArgb(213, 0, 80))
            e.Graphics.FillRectangle(brush, region)
            e.Graphics.DrawRectangle(border, region)
        End Using
        If drawing Then drawshape(e.Graphics)
    End Sub

    Private Sub Captureregion_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Capturemenu.Close()
            Painttools.Close()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves the selection with its drawings in the default format, points My.Settings.IMAGE at the
    ''' file, closes the capture and uploads it: Notification shows on success, Errormsg on failure.
    ''' </summary>
    Public Async Sub Send()
        Try
            Dim jpg As Boolean = Not My.Settings.PNG
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), New UniqueRandomString().generate() & If(jpg, ".jpg", ".png"))
            Using region As Bitmap = screenshot.Clone(selection, PixelFormat.Format32bppArgb)
                region.Save(file, If(jpg, ImageFormat.Jpeg, ImageFormat.Png))
            End Using
            My.Settings.IMAGE = file
            My.Settings.Save()
            Capturemenu.Close()
            Painttools.Close()
            Me.Close()
            Properties.Google = False
            Uploading.Show()
            Dim value As String = Await Uploadanyimage.UploadImage(file)
            Await Uploadanyimage.FadeOut(Uploading, 100)
            If value Is Nothing OrElse value = "There was something wrong" Then
                Errormsg.ShowDialog()
            Else
                Notification.Show()
            End If
        Catch ex As Exception
            Errormsg.ShowDialog()
        End Try
    End Sub

    Private Sub Captureregion_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        screenshot.Dispose()
    End Sub
End Class
