Imports System.Drawing.Drawing2D

''' <summary>
''' The logo above Login's fields.
''' </summary>
Public Class Logologin
    Inherits UserControl

    ''' <summary>
    ''' Stretches the LOGOLOGIN resource over the whole client area on each paint, with bicubic
    ''' interpolation smoothing the scaling.
    ''' </summary>
    Private Sub Logologin_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
        e.Graphics.DrawImage(My.Resources.LOGOLOGIN, ClientRectangle)
    End Sub
End Class
