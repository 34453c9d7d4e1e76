' Owner-draws a single-column details list in which each row shows a small icon and a caption
' taken from an ExtraData object in the item's Tag. The empty 38 by 45 image list is set only to
' make the rows 45 pixels tall. DrawItem turns off default drawing so that DrawSubItem paints each
' row: a dark fill while the row is hot, then the icon and caption in column 0. Other columns fall
' back to default drawing.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Public Class ListViewcapture
    Inherits ListView
    Dim imgList As New ImageList()

    Sub New()
        MyBase.New()
        OwnerDraw = True
        SetStyle(ControlStyles.ReSizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        DoubleBuffered = True

        View = View.Details
        BackColor = Color.WhiteSmoke
        FullRowSelect = True
        Columns.Add("", 259)

        Columns(0).Width = 259

        imgList.ColorDepth = ColorDepth.Depth32Bit
        imgList.ImageSize = New Size(38, 45)

        SmallImageList = imgList
    End Sub

    Private Sub Me_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles Me.DrawColumnHeader
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.HighQuality
        g.PixelOffsetMode = PixelOffsetMode.HighQuality
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit


        Dim fillBrush As New SolidBrush(Color.FromArgb(200, 26, 27, 28))
        g.FillRectangle(fillBrush, e.Bounds)

        Dim headerFont As New Font("Segoe UI", 14, FontStyle.Regular, GraphicsUnit.Pixel)
        ' The text point is fixed and not offset by e.Bounds, which fits the one column added in
        ' New, whose header starts at the left edge.
        g.DrawString(e.Header.Text, headerFont, Brushes.White, New Point(8, 5))
        fillBrush.Dispose()
        headerFont.Dispose()
    End Sub
    Private Sub Me_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles Me.DrawItem


        e.DrawDefault = False
    End Sub
    Private Sub Me_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs) Handles Me.DrawSubItem


        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.PixelOffsetMode = PixelOffsetMode.Half
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit

        Dim ItemBackground As New SolidBrush(Color.FromArgb(200, 29, 30, 32))
        ' Only the hot row gets the dark fill; other rows get no fill here.
        If (e.ItemState And ListViewItemStates.Hot) <> 0 Then
            e.Graphics.FillRectangle(ItemBackground, e.Bounds)

        End If

        If e.ColumnIndex = 0 Then


            ' Every row needs an ExtraData in Tag. With no Tag, reading data.icon throws.
            Dim data As ExtraData = e.Item.Tag

            Dim rowFont As New Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Pixel)
            ' With a 259-pixel column at X 0, the caption box is (34, 15, 224, 18): right of the
            ' icon and about level with it in the 45-pixel row.
            Dim nameRect2 As RectangleF = New Rectangle(e.Bounds.X + 34, e.Bounds.Y + 15, e.Bounds.Width - 35, 18)

            Dim sf2 As New StringFormat()
            sf2.Alignment = StringAlignment.Near
            ' EllipsisPath keeps the end of a long caption and replaces part of the middle with an
            ' ellipsis.
            sf2.Trimming = StringTrimming.EllipsisPath
            ' The icon is scaled to 11 by 10 pixels at (11, 18) within the row, whatever its own
            ' size.
            e.Graphics.DrawImage(data.icon, e.Bounds.X + 11, e.Bounds.Y + 18, 11, 10)

            e.Graphics.DrawString(data.caption, rowFont, Brushes.White, nameRect2, sf2)
            rowFont.Dispose()
            sf2.Dispose()


        Else

            e.DrawDefault = True
        End If
        ItemBackground.Dispose()

    End Sub

    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim hittest As ListViewItem = Me.GetItemAt(e.X, e.Y)
        If Not IsNothing(hittest) Then
            Cursor = Cursors.Arrow

        Else
            Cursor = Cursors.Arrow

        End If
    End Sub
End Class
