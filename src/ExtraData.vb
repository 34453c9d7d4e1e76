''' <summary>
''' Icon and caption of one owner-drawn list row, kept in the row's Tag.
''' </summary>
Public Class ExtraData
    Public directionimg As Image
    Public directiontxt As String
End Class
