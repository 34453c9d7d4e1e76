Imports System.Drawing.Drawing2D

''' <summary>
''' The image icon beside Uploadanyimage's file name and size.
''' </summary>
Public Class Img
    Inherits UserControl

    Private Sub Img_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        e.Graphics.DrawImage(My.Resources.IMAGE, ClientRectangle)
    End Sub
End Class
