Imports System.Drawing.Drawing2D

''' <summary>
''' The small logo in the title bars of Notification and Settings.
''' </summary>
Public Class Logo
    Inherits UserControl

    Private Sub Logo_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        e.Graphics.DrawImage(My.Resources.LOGOSMALL, ClientRectangle)
    End Sub
End Class
