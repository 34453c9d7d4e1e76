' Paints a drop-target control: a thick white rectangular border with a bold, centred caption
' inviting the user to drop an image. The Paint handler creates its font, pen and string format on
' every repaint and disposes them before returning. The Load handler turns on user painting,
' double buffering and transparent back-colour support.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class Drop
    Private Sub Drop_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        Dim G As Graphics = e.Graphics
        G.SmoothingMode = SmoothingMode.HighQuality
        G.PixelOffsetMode = PixelOffsetMode.HighQuality
        G.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

        Dim textfont As New Font("Segoe UI", 13, FontStyle.Bold, GraphicsUnit.Pixel)

        Dim borderpen As New Pen(Color.White, 12)
        ' The 12-pixel pen is centred on the rectangle's outline, so about 6 pixels of the border
        ' fall outside the control at the top and left edges.
        Dim rect As New Rectangle(0, 0, 254, 194)
        G.DrawRectangle(borderpen, rect)

        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        G.DrawString("DROP ANY IMAGE HERE", textfont, Brushes.White, rect, sf)
        textfont.Dispose()
        borderpen.Dispose()
        sf.Dispose()

    End Sub

    Private Sub Drop_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub
End Class
