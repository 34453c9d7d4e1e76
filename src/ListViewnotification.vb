''' <summary>
''' The notification panes' list: the same owner-drawn list as ListViewcapture.
''' </summary>
Public Class ListViewnotification
    Inherits ListViewcapture
End Class
