''' <summary>
''' Icon and caption of one owner-drawn list row, kept in the row's Tag.
''' </summary>
Public Class ExtraData
    Public icon As Image
    Public caption As String
End Class
