Imports System.Drawing.Imaging

Public Class CaptureTests
    Private ReadOnly Accent As Color = Color.FromArgb(213, 0, 80)

    ''' <summary>
    ''' Feeds one press, one move and one release to the form's protected mouse handlers. With no
    ''' paint tool picked this selects the rectangle from one point to the other; with a tool picked
    ''' and a start inside the selection, it draws one shape.
    ''' </summary>
    Private Sub Drag(form As Form, from As Point, [to] As Point)
        Run(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0))
        Run(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, [to].X, [to].Y, 0))
        Run(form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, [to].X, [to].Y, 0))
    End Sub

    ''' <summary>
    ''' Selects a row of the tool list and then raises its Click handler. The rows follow the tool
    ''' order, so 2 is Rectangle and 4 is Send.
    ''' </summary>
    Private Sub Pick(row As Integer)
        Dim tools As Quarenia.ListViewpainttools = Forms.Painttools.ListViewpainttools1
        tools.Items(row).Selected = True
        Click(Forms.Painttools, "ListViewpainttools1_Click")
    End Sub

    ''' <summary>
    ''' Waits until a Notification form opens, which happens only on Send's success branch. It then
    ''' checks that the stored upload matches the saved temporary file byte for byte.
    ''' </summary>
    Private Function Uploaded() As Bitmap
        Pump(Function() Application.OpenForms.OfType(Of Quarenia.Notification)().Any())
        Dim upload As String = Stored(Saved.IMAGELURL)
        Assert.Equal(File.ReadAllBytes(Saved.IMAGE), File.ReadAllBytes(upload))
        Return New Bitmap(New MemoryStream(File.ReadAllBytes(upload)))
    End Function

    <Fact>
    Sub PrintScreenHotkeyStartsARegionCapture()
        OnUi(Sub()
            LogIn()
            Dim main As Quarenia.Main = Forms.Main
            main.Show()
            ' &H312 is WM_HOTKEY and wParam 1 is the Print Screen hotkey id that Main registers,
            ' so this follows the same path as a real key press.
            Run(main, "WndProc", Message.Create(main.Handle, &H312, New IntPtr(1), IntPtr.Zero))
            Assert.True(Forms.Captureregion.Visible)
            Assert.True(Forms.Capturemenu.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub DraggingSelectsARegionShowsThePaintToolsAndEscEndsTheCapture()
        OnUi(Sub()
            LogIn()
            Dim capture As Quarenia.Captureregion = Forms.Captureregion
            capture.Show()
            Assert.True(Forms.Capturemenu.Visible)
            Drag(capture, New Point(100, 100), New Point(300, 250))
            Assert.True(Forms.Painttools.Visible)
            Run(capture, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Captureregion)())
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Capturemenu)())
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Painttools)())
        End Sub)
    End Sub

    <Fact>
    Sub RectangleDrawnInTheSelectionIsSentAsAPngOfTheRegion()
        OnUi(Sub()
            LogIn()
            Dim capture As Quarenia.Captureregion = Forms.Captureregion
            capture.Show()
            ' A selection from (100,100) to (300,250) is 200 by 150, the size asserted below.
            Drag(capture, New Point(100, 100), New Point(300, 250))
            Pick(2)
            ' This rectangle spans 120 to 200 on the screen, so in the cropped image its left edge
            ' sits at x = 120 - 100 = 20. Pixel (20,50) is therefore expected on the accent
            ' outline, while (60,50) lies inside the unfilled shape.
            Drag(capture, New Point(120, 120), New Point(200, 200))
            Pick(4)
            Using image As Bitmap = Uploaded()
                Assert.Equal(New Size(200, 150), image.Size)
                Assert.Equal(ImageFormat.Png.Guid, image.RawFormat.Guid)
                Assert.Equal(Accent.ToArgb(), image.GetPixel(20, 50).ToArgb())
                Assert.NotEqual(Accent.ToArgb(), image.GetPixel(60, 50).ToArgb())
            End Using
            Assert.StartsWith("https://imagehost.example/", Saved.IMAGELURL)
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Captureregion)())
        End Sub)
    End Sub

    <Fact>
    Sub JpgDefaultFormatSendsAJpeg()
        OnUi(Sub()
            LogIn()
            Saved.PNG = False
            Saved.JPG = True
            Dim capture As Quarenia.Captureregion = Forms.Captureregion
            capture.Show()
            ' The selection (10,10) to (50,40) gives the 40 by 30 region asserted below.
            Drag(capture, New Point(10, 10), New Point(50, 40))
            Pick(4)
            Using image As Bitmap = Uploaded()
                Assert.Equal(ImageFormat.Jpeg.Guid, image.RawFormat.Guid)
                Assert.Equal(New Size(40, 30), image.Size)
            End Using
        End Sub)
    End Sub

    <Fact>
    Sub CaptureAutomaticallySendsTheFullScreenWithoutPaintTools()
        OnUi(Sub()
            LogIn()
            Saved.CAPTUREAUTO = True
            Forms.Captureregion.Show()
            Dim menu As Quarenia.Capturemenu = Forms.Capturemenu
            ' Judging by the size asserted below, row 0 sends the whole screen. With CAPTUREAUTO
            ' on, selectregion calls Send directly, so Painttools never opens.
            menu.ListViewcapture1.Items(0).Selected = True
            Click(menu, "ListViewcapture1_Click")
            Using image As Bitmap = Uploaded()
                Assert.Equal(Screen.PrimaryScreen.Bounds.Size, image.Size)
            End Using
            Assert.Empty(Application.OpenForms.OfType(Of Quarenia.Painttools)())
        End Sub)
    End Sub
End Class
