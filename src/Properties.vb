''' <summary>
''' Shared flags read by the upload task. Google is True while an upload is for the image search.
''' </summary>
Public Class Properties
    Public Shared Google As Boolean = False
End Class
