''' <summary>
''' Notification's right pane while the share list shows: a plain panel in its BackColor.
''' </summary>
Public Class locked
    Inherits UserControl
End Class
