''' <summary>
''' Gives a new random file name on every call to generate.
''' </summary>
Public Class UniqueRandomString
    Public Function generate() As String
        Return "Quarenia_" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function
End Class
