Imports System.Drawing.Drawing2D

''' <summary>
''' Notification's right pane: the image at My.Settings.IMAGE, scaled to fit and centred. The file
''' is read into memory so it is not held open.
''' </summary>
Public Class Imageviewimage
    Inherits UserControl

    Private Sub Imageviewimage_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        If Not IO.File.Exists(My.Settings.IMAGE) Then Return
        Using stream As New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.IMAGE)), image As Image = Image.FromStream(stream)
            Dim scale As Double = Math.Min(Width / image.Width, Height / image.Height)
            Dim w As Integer = CInt(image.Width * scale), h As Integer = CInt(image.Height * scale)
            e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            e.Graphics.DrawImage(image, (Width - w) \ 2, (Height - h) \ 2, w, h)
        End Using
    End Sub
End Class
