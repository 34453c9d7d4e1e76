' Owner-draws a tooltip as a fixed-size dark box with centred white text and removes the drop
' shadow from its native window class. The constructor reads the class style through Handle, which
' reaches the base class's non-public handle by reflection. It clears the shadow bit and writes
' the style back, then wires Popup, which fixes the size, and Draw, which paints into it.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Reflection
Public Class Customtip
    Inherits ToolTip
    Private classStyle As Integer
    Private Const GCL_STYLE As Integer = -26
    Private Const CS_DROPSHADOW As Integer = &H20000

    Declare Function GetClassLongPtr32 Lib "user32.dll" Alias "GetClassLong" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Declare Function SetClassLongPtr32 Lib "user32.dll" Alias "SetClassLong" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer


    Sub New()
        classStyle = GetClassLongPtr32(Handle, GCL_STYLE)
        OwnerDraw = True
        UseFading = False
        ' Subtracting only when the bit is set leaves the other style bits intact.
        If (classStyle And CS_DROPSHADOW) = CS_DROPSHADOW Then
            classStyle -= CS_DROPSHADOW

        End If
        ' A class style is shared by all windows of that native class, so those windows lose the
        ' shadow as well.
        SetClassLongPtr32(Handle, GCL_STYLE, classStyle)
        AddHandler Popup, AddressOf OnPopup
        AddHandler Draw, AddressOf OnDraw
    End Sub
    Private Sub OnPopup(sender As Object, e As PopupEventArgs)
        ' Each tooltip gets 100 by 23 pixels, whatever its text.
        e.ToolTipSize = New Size(100, 23)
    End Sub


    Private Sub OnDraw(sender As Object, e As DrawToolTipEventArgs)

        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.HighQuality
        g.PixelOffsetMode = PixelOffsetMode.HighQuality
        g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
        Dim brush = New SolidBrush(Color.FromArgb(26, 27, 28))
        Dim font = New Font("Segoe UI", 12, FontStyle.Regular, GraphicsUnit.Pixel)
        g.FillRectangle(brush, e.Bounds)
        Dim stringFormat = New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        g.DrawString(e.ToolTipText, font, Brushes.White, e.Bounds, stringFormat)
        brush.Dispose()
        font.Dispose()
        stringFormat.Dispose()
    End Sub

    Public ReadOnly Property Handle As IntPtr
        Get
            Dim h As IntPtr
            Try
                h = IntPtr.Zero
                Dim f As BindingFlags = BindingFlags.GetProperty Or BindingFlags.NonPublic Or BindingFlags.Instance
                ' Any failure here is caught below and leaves Handle returning IntPtr.Zero.
                Dim o = GetType(ToolTip).InvokeMember("Handle", f, Nothing, Me, Nothing)
                h = If(o Is Nothing, IntPtr.Zero, DirectCast(o, IntPtr))
            Catch ex As Exception
            End Try
            Return h
        End Get
    End Property

End Class
