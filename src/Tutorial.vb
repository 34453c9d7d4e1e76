''' <summary>
''' Shown at the first login: how to capture a region and where the tray menu is.
''' </summary>
Public Class Tutorial
    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        Me.Close()
    End Sub
End Class
