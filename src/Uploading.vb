''' <summary>
''' Small window with the LOADER image, shown while an upload runs. The uploader fades and closes it.
''' </summary>
Public Class Uploading
End Class
