''' <summary>
''' TextBox that shows its Watermark in grey while it holds no text.
''' </summary>
Public Class WatermarkTextBox
    Inherits TextBox

    Private Const WM_PAINT As Integer = &HF

    Public Property Watermark As String

    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        If m.Msg = WM_PAINT AndAlso TextLength = 0 AndAlso Not String.IsNullOrEmpty(Watermark) Then
            Using g As Graphics = CreateGraphics()
                TextRenderer.DrawText(g, Watermark, Font, ClientRectangle, Color.Gray, BackColor, TextFormatFlags.Left)
            End Using
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub
End Class
