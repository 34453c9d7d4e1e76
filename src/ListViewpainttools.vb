' Owner-draws a single-column details list like ListViewcapture, but it marks the selected row
' instead of the hot one. Each row's icon and caption come from an ExtraData object in the item's
' Tag, and the 38 by 45 image list only sets the row height. DrawItem switches off default drawing
' so that DrawSubItem paints column 0. A selected row gets a dark fill, an accent strip at its
' left edge and the caption drawn twice, while other rows get only the caption and icon.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class ListViewpainttools
    Inherits ListView
    Dim imgList As New ImageList()
    ''' <summary>
    ''' The accent colour. It fills the selection strip and the first pass of the selected label.
    ''' </summary>
    Dim accentBrush As New SolidBrush(Color.FromArgb(213, 0, 80))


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

        If e.ColumnIndex = 0 Then


            ' Every row needs an ExtraData in Tag; without it, the reads of data.icon and
            ' data.caption below throw.
            Dim data As ExtraData = e.Item.Tag

            Dim rowFont As New Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Pixel)
            Dim nameRect2 As RectangleF = New Rectangle(e.Bounds.X + 34, e.Bounds.Y + 15, e.Bounds.Width - 35, 18)

            Dim sf2 As New StringFormat()
            sf2.Alignment = StringAlignment.Near
            sf2.Trimming = StringTrimming.EllipsisPath

            ' Selection, not the hot state, decides whether the row is highlighted.
            If (e.ItemState And ListViewItemStates.Selected) <> 0 Then
                e.Graphics.FillRectangle(ItemBackground, e.Bounds)


                ' The strip is 4 pixels wide at the row's left edge, and its 46-pixel height is
                ' fixed rather than taken from e.Bounds.
                e.Graphics.FillRectangle(accentBrush, e.Bounds.X, e.Bounds.Y, 4, 46)

                e.Graphics.DrawImage(data.icon, e.Bounds.X + 11, e.Bounds.Y + 18, 11, 10)

                e.Graphics.DrawString(data.caption, rowFont, accentBrush, nameRect2, sf2)
                ' Both passes use the same rectangle and format, so this white pass lies over the
                ' accent one and sets the visible colour.
                e.Graphics.DrawString(data.caption, rowFont, Brushes.White, nameRect2, sf2)
            Else

                ' Unselected rows draw only the caption and icon, with no fill or strip.
                e.Graphics.DrawString(data.caption, rowFont, Brushes.White, nameRect2, sf2)
                e.Graphics.DrawImage(data.icon, e.Bounds.X + 11, e.Bounds.Y + 18, 11, 10)

            End If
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
