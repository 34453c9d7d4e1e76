' Turns a picture box into a horizontal slider whose value runs from 1 to 250, shown as an
' accent-coloured bar filled from the left edge up to the value. A press sets the value at the
' pointer and starts a drag, moves update it while the button is down, and release ends the drag.
' Every change made by these handlers goes through SetValue, which clamps the value and repaints.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing

Public Class Sliderplus
    Inherits PictureBox

    ''' <summary>
    ''' Writing this field directly skips the clamp and the repaint that SetValue does.
    ''' </summary>
    Public SliderValue As Single = 10
    Public Const MinimumValue As Single = 1
    Public Const MaximumValue As Single = 250
    Public MouseIsDown As Boolean = False

    Private Sub Sliderplus_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        MouseIsDown = True
        SetValue(XtoValue(e.X))
    End Sub

    Private Sub Sliderplus_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If MouseIsDown Then SetValue(XtoValue(e.X))
    End Sub

    Private Sub Sliderplus_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        MouseIsDown = False
    End Sub

    Private Function XtoValue(ByVal x As Integer) As Single
        ' Maps pixel 0 to 1 and pixel Width-1 to 250; with a 250-pixel width, x = 124 gives 1 +
        ' 249 * 124 / 249 = 125.
        Return _
            MinimumValue + (MaximumValue - MinimumValue) * x _
            / (Me.ClientSize.Width - 1)
    End Function

    Private Function ValueToX(ByVal value As Single) As Single
        Return (Me.ClientSize.Width - 1) * (value - MinimumValue) _
            / (MaximumValue - MinimumValue)
    End Function

    Private Sub Sliderplus_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim x As Single = ValueToX(SliderValue)

        Dim fillBrush As New SolidBrush(Color.FromArgb(213, 0, 80))


        e.Graphics.FillRectangle(fillBrush, 0, 0, x, Me.ClientSize.Height)
        fillBrush.Dispose()

    End Sub

    Public Sub SetValue(ByVal value As Single)
        ' Dragging past either end yields values outside 1 to 250, which are clamped here.
        If value < MinimumValue Then value = MinimumValue
        If value > MaximumValue Then value = MaximumValue
        If Not SliderValue = value Then
            SliderValue = value
            Me.Refresh()
        End If
    End Sub


End Class
