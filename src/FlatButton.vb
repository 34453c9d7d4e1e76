Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' Flat button: a BaseColor fill, lighter while hovered and darker while pressed, with the
''' BackgroundImage and a centred caption in TextColor on top. Rounded gives the fill round corners.
''' </summary>
Public Class FlatButton
    Inherits Control

    ''' <summary>
    ''' Pointer state that OnPaint reads to pick the fill: None while the pointer is outside, Over
    ''' while it hovers, Down between press and release. Each mouse handler below sets it and then
    ''' invalidates, so the look changes on the next paint.
    ''' </summary>
    Private State As MouseState = MouseState.None

    Public Property BaseColor As Color = Color.FromArgb(213, 0, 80)
    Public Property TextColor As Color = Color.FromArgb(243, 243, 243)
    Public Property Rounded As Boolean = False

    Sub New()
        ' UserPaint with AllPaintingInWmPaint leaves all drawing to OnPaint, and double buffering
        ' avoids flicker on the hover repaints. WinForms refuses a transparent BackColor unless
        ' SupportsTransparentBackColor is set, so this call must come before the next line.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
        Size = New Size(106, 32)
        Font = New Font("Segoe UI", 12)
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        State = MouseState.Over : Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        State = MouseState.None : Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        State = MouseState.Down : Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Releasing the button returns to the hover look, Over, rather than to None.
        State = MouseState.Over : Invalidate()
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.HighQuality
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        Dim fill As Color = BaseColor
        ' Lightening and darkening only apply while BaseColor has some opacity. With a fully
        ' transparent BaseColor (A = 0), hovering or pressing shows a faint white overlay of alpha
        ' 40 instead. For example, the default accent 213,0,80 is lightened by 0.2 while hovered
        ' and darkened by 0.1 while pressed.
        If fill.A > 0 AndAlso State = MouseState.Over Then
            fill = ControlPaint.Light(fill, 0.2F)
        ElseIf fill.A > 0 AndAlso State = MouseState.Down Then
            fill = ControlPaint.Dark(fill, 0.1F)
        ElseIf State <> MouseState.None Then
            fill = Color.FromArgb(40, Color.White)
        End If
        ' One pixel less in each direction keeps the right and bottom edges inside the client
        ' area.
        Dim rect As New Rectangle(0, 0, Width - 1, Height - 1)
        Using brush As New SolidBrush(fill)
            If Rounded Then
                Using path As New GraphicsPath()
                    ' d is the diameter of each corner arc: 10 px, or less on a control smaller
                    ' than 11 px in either direction (a height of 8 gives 7). The four quarter
                    ' arcs run clockwise from the top left, and CloseFigure joins them with
                    ' straight edges.
                    Dim d As Integer = Math.Min(10, Math.Min(Width, Height) - 1)
                    path.AddArc(rect.X, rect.Y, d, d, 180, 90)
                    path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
                    path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
                    path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                    g.FillPath(brush, path)
                End Using
            Else
                g.FillRectangle(brush, rect)
            End If
        End Using
        If BackgroundImage IsNot Nothing Then
            Dim img As Image = BackgroundImage
            ' Center draws the image at its own size in the middle; a 24 px icon on the default
            ' 106 by 32 button lands at (41, 4). Any other layout stretches the image over the
            ' whole client area.
            If BackgroundImageLayout = ImageLayout.Center Then
                g.DrawImage(img, (Width - img.Width) \ 2, (Height - img.Height) \ 2, img.Width, img.Height)
            Else
                g.DrawImage(img, ClientRectangle)
            End If
        End If
        ' The caption is drawn last, so it sits above the fill and the image, centred both ways.
        Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center},
              textbrush As New SolidBrush(TextColor)
            g.DrawString(Text, Font, textbrush, New RectangleF(0, 0, Width, Height), sf)
        End Using
    End Sub
End Class
