''' <summary>
''' CheckBox used as a notification position button. Settings paints its location icon over it.
''' </summary>
Public Class JBButton
    Inherits CheckBox
End Class
