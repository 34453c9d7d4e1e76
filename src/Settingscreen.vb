Imports System.Drawing.Drawing2D

''' <summary>
''' The screen picture behind the notification position buttons.
''' </summary>
Public Class Settingscreen
    Inherits UserControl

    Private Sub Settingscreen_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        e.Graphics.DrawImage(My.Resources.SCREEN, ClientRectangle)
    End Sub
End Class
