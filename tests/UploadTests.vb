''' <summary>
''' Tests image upload from the Uploadanyimage form and from its shared UploadImage task. Dropped
''' shows the form and raises its drop handler with a one-file FileDrop, and Made writes a 64 by 48
''' image with one red pixel in a chosen format. Each test clicks an upload button, then pumps until
''' a link, the clipboard, the browser log or an error dialog shows the result. It then compares the
''' file sent with the bytes the image host stored, which Stored finds from the link. Proxy settings
''' are varied to make uploads fail.
''' </summary>
Public Class UploadTests
    Private Function Dropped(image As String) As Quarenia.Uploadanyimage
        Dim upload As Quarenia.Uploadanyimage = Forms.Uploadanyimage
        upload.Show()
        Dim data As New DataObject(DataFormats.FileDrop, New String() {image})
        ' The drop handler is called directly with a copy drop at the origin, so no real
        ' drag-and-drop session is needed.
        Run(upload, "Uploadanyimage_DragDrop", upload, New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Return upload
    End Function

    Private Const Older As String = "https://imagehost.example/older"

    Private Function Made(name As String, format As Imaging.ImageFormat) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), name)
        Using image As New Bitmap(64, 48)
            image.SetPixel(3, 4, Color.Red)
            image.Save(file, format)
        End Using
        Return file
    End Function

    <Fact>
    Sub DroppedPngIsUploadedByteForByteAndItsLinkCopied()
        OnUi(Sub()
            LogIn()
            Saved.COPYLINK = True
            Dim image As String = Made("upload.png", Imaging.ImageFormat.Png)
            Dim upload As Quarenia.Uploadanyimage = Dropped(image)
            ' After the drop, the dropped path shows in Label1 and the upload button becomes
            ' visible.
            Assert.Equal(image, upload.Label1.Text)
            Assert.True(upload.FlatButton3.Visible)
            Click(upload, "FlatButton3_Click")
            ' Waiting for both the saved link and the clipboard makes sure COPYLINK copied this
            ' upload's link and not an empty value.
            Pump(Function() Saved.IMAGELURL <> "" AndAlso Clipboard.GetText() = Saved.IMAGELURL)
            ' Stored finds the host's file by the file name in the link, so equal bytes mean the
            ' PNG was uploaded unchanged.
            Assert.Equal(File.ReadAllBytes(image), File.ReadAllBytes(Stored(Saved.IMAGELURL)))
            Assert.StartsWith("https://imagehost.example/", Saved.IMAGELURL)
        End Sub)
    End Sub

    <Fact>
    Sub GoogleUploadsWithTheDirectLinkAndOpensTheSearch()
        OnUi(Sub()
            LogIn()
            Saved.COPYLINK = True
            Saved.IMAGELURL = Older
            Dim image As String = Made("upload.jpg", Imaging.ImageFormat.Jpeg)
            ' FlatButton4 uploads the image and then opens a search-by-image page for its direct
            ' link.
            Click(Dropped(image), "FlatButton4_Click")
            Pump(Function() Browsed().Any(Function(url) url.Contains("searchbyimage")))
            Assert.Matches("^https://imagehost\.example/images/\w+\.jpg$", Saved.IMGURURL)
            Assert.Equal(File.ReadAllBytes(image), File.ReadAllBytes(Stored(Saved.IMGURURL)))
            ' The newest line of the browser log carries the direct link, escaped as a query
            ' value.
            Assert.Contains(Uri.EscapeDataString(Saved.IMGURURL), Browsed().Last())
            ' The older link saved beforehand must not be what ends up on the clipboard.
            Assert.NotEqual(Older, Clipboard.GetText())
        End Sub)
    End Sub

    <Fact>
    Sub RefusedUploadShowsErrormsg()
        OnUi(Sub()
            LogIn()
            ' A wrong saved password makes the host refuse the upload, and the form then saves a
            ' fixed error text where the link would go.
            Saved.USERPASSWORD = "wrong"
            Dim shown As Func(Of Boolean) = WatchErrormsg()
            Click(Dropped(Made("refused.png", Imaging.ImageFormat.Png)), "FlatButton3_Click")
            Pump(shown)
            Assert.Equal("There was something wrong", Saved.IMAGELURL)
        End Sub)
    End Sub

    ''' <summary>
    ''' With the user's own proxy down, neither upload copies the older link, and the search opens
    ''' nothing.
    ''' </summary>
    <Fact>
    Sub UploadsThatFailCopyNoOlderLinkAndOpenNoSearch()
        OnUi(Sub()
            LogIn()
            Saved.COPYLINK = True
            Saved.IMAGELURL = Older
            ' Choosing the user's own proxy at port 9 on the local machine makes both uploads
            ' below fail.
            Saved.DISABLEPROXY = False
            Saved.ENABLEPROXY = True
            Saved.PHOST = "127.0.0.1"
            Saved.PPORT = "9"
            Dim image As String = Made("down.png", Imaging.ImageFormat.Png)
            Dim failed As Func(Of Boolean) = WatchErrormsg()
            Click(Dropped(image), "FlatButton3_Click")
            Pump(failed)
            Assert.NotEqual(Older, Clipboard.GetText())
            failed = WatchErrormsg()
            Dim before As Integer = Browsed().Length
            Click(Dropped(image), "FlatButton4_Click")
            Pump(failed)
            ' After the error shows, two more seconds are pumped so that a late browser launch
            ' would still reach the log before it is checked.
            Dim opened As Date = Date.Now.AddSeconds(2)
            Pump(Function() Date.Now > opened)
            Assert.Empty(Browsed().Skip(before))
        End Sub)
    End Sub

    ''' <summary>
    ''' Each upload runs on a worker thread, as the program runs it, so a choice read from a Settings
    ''' form kept per thread would stay as it was on one of them. Until then "Do not enable proxy"
    ''' passes by the system's proxy, here one that is down, for the connectivity probe too.
    ''' </summary>
    <Fact>
    Sub UploadsAfterApplyingYourOwnProxyGoThroughIt()
        OnUi(Sub()
            LogIn()
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1:9")
            Dim image As String = Made("proxy.png", Imaging.ImageFormat.Png)
            Dim uploaded As Func(Of String) = Function()
                                                  ' UploadImage is called directly; its task result is
                                                  ' the link, or Nothing when the upload fails.
                                                  Dim upload As Task(Of String) = Quarenia.Uploadanyimage.UploadImage(image)
                                                  Pump(Function() upload.IsCompleted)
                                                  Return upload.Result
                                              End Function
            ' Each attempt may run on a different worker thread, so every one of them must still
            ' get a link while the system proxy is down.
            For Each attempt In Enumerable.Range(0, 4)
                Assert.StartsWith("https://imagehost.example/", uploaded())
            Next
            Dim settings As Quarenia.Settings = Forms.Settings
            settings.Show()
            settings.CustomtabControl1.SelectedIndex = 3
            settings.RadioButton4.Checked = True
            settings.WatermarkTextBox1.Text = "127.0.0.1"
            settings.WatermarkTextBox2.Text = "9"
            ' Apply saves the own-proxy choice; from then on, every attempt, on whatever thread it
            ' runs, must fail and return Nothing.
            Click(settings, "FlatButton10_Click")
            For Each attempt In Enumerable.Range(0, 4)
                Assert.Null(uploaded())
            Next
            Dim failed As Func(Of Boolean) = WatchErrormsg()
            ' Through the form, the same failure must show Errormsg.
            Click(Dropped(image), "FlatButton3_Click")
            Pump(failed)
        End Sub)
    End Sub
End Class
