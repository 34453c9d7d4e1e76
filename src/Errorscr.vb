Imports System.Drawing.Drawing2D
Public Class Errorscr
    ''' <summary>
    ''' Shared brush for the left accent panel, created once per form instance instead of on every
    ''' repaint.
    ''' </summary>
    Dim accentBrush As New SolidBrush(Color.FromArgb(213, 0, 80))
    Private Sub Errorscr_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.HighQuality
        g.PixelOffsetMode = PixelOffsetMode.HighQuality
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        Dim icon As Image = My.Resources.TRIANGLE
        Dim x As Integer = 42
        Dim y As Integer = 40
        Dim iconWidth As Integer = 60
        Dim iconHeight As Integer = 52
        Dim ft As New Font("Segoe UI", 14, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim ft1 As New Font("Segoe UI", 10, FontStyle.Regular, GraphicsUnit.Pixel)
        ' The panel spans 145 by 169 pixels from the top-left corner; the 60 by 52 icon drawn at
        ' (42, 40) ends at x 102 and y 92, so it sits inside the panel.
        g.FillRectangle(accentBrush, 0, 0, 145, 169)
        g.DrawImage(icon, x, y, iconWidth, iconHeight)
        ' Text starts at x 160, leaving a 15 pixel gap after the panel's right edge at 145.
        g.DrawString("ALERT", ft, Brushes.White, New Point(160, 44))
        g.DrawString("QUARENIA WENT  INTO TROUBLE CLICK OK TO CANCEL", ft1, Brushes.White, New Point(160, 64))
        ' Both fonts are created on each paint, so disposing them here stops every repaint from
        ' leaving font handles behind.
        ft.Dispose()
        ft1.Dispose()
    End Sub

    Private Sub Errorscr_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Setting these styles on Load routes all drawing through the Paint handler and
        ' double-buffers it, which avoids flicker when the form repaints.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class
