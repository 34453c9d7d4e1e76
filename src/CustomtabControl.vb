''' <summary>
''' TabControl that draws its own tab captions, so tabs on the left read horizontally. The selected
''' tab gets the accent colour.
''' </summary>
Public Class CustomtabControl
    Inherits TabControl

    Private ReadOnly CaptionFont As New Font("Segoe UI", 9)

    Sub New()
        DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        MyBase.OnDrawItem(e)
        Dim fill As Color = If(e.Index = SelectedIndex, Color.FromArgb(213, 0, 80), Color.FromArgb(18, 19, 20))
        Using brush As New SolidBrush(fill), sf As New StringFormat With {.LineAlignment = StringAlignment.Center}
            e.Graphics.FillRectangle(brush, e.Bounds)
            Dim textrect As New RectangleF(e.Bounds.X + 14, e.Bounds.Y, e.Bounds.Width - 14, e.Bounds.Height)
            e.Graphics.DrawString(TabPages(e.Index).Text, CaptionFont, Brushes.White, textrect, sf)
        End Using
    End Sub
End Class
