''' <summary>
''' Tests the Notification popup, with Prepare logging in and saving a link and a small image file
''' into the settings the popup reads. Choose picks a row of the view or share list by selecting an
''' item and calling the list's click handler. Outcomes are checked on the clipboard, the browser
''' log, the pin button's tag and the form's state. The print test answers the print and preview
''' dialogs from a timer, then reads the page back by rendering the new PDF to PNG with pdftoppm.
''' </summary>
Public Class NotificationTests
    ''' <summary>
    ''' The tests only compare this link with what the popup copies, opens or shares.
    ''' </summary>
    Private Const Link As String = "https://imagehost.example/abc"

    Private Sub Prepare()
        LogIn()
        Saved.IMAGELURL = Link
        ' The image is saved under a fixed name in the temp folder and overwritten by each test,
        ' which lets the print test replace it with its own bitmap.
        Saved.IMAGE = Path.Combine(Path.GetTempPath(), "notification.png")
        Using image As New Bitmap(30, 20)
            image.Save(Saved.IMAGE)
        End Using
    End Sub

    Private Sub Choose(list As ListView, row As Integer, owner As Object)
        ' Selecting a row does nothing by itself; the click handler acts on the selected row, so
        ' the selection must come first.
        list.Items(row).Selected = True
        Click(owner, "ListViewnotification2_Click")
    End Sub

    <Fact>
    Sub ShowsAtTheChosenPosition()
        OnUi(Sub()
            Prepare()
            Dim notification As Quarenia.Notification = Forms.Notification
            notification.Show()
            ' With the reset settings, the popup sits flush in the bottom-right corner of the last
            ' screen's working area, which excludes the taskbar.
            Dim area As Rectangle = Screen.AllScreens.Last().WorkingArea
            Assert.Equal(New Point(area.Right - notification.Width, area.Bottom - notification.Height), notification.Location)
        End Sub)
    End Sub

    <Fact>
    Sub ViewOpensTheLinkAndCopyPutsItOnTheClipboard()
        OnUi(Sub()
            Prepare()
            Dim notification As Quarenia.Notification = Forms.Notification
            notification.Show()
            Dim view As Quarenia.Viewscrcontrol = notification.Viewscrcontrol1
            ' Row 0 of the view list pins the popup, which the pin button shows by changing its
            ' tag to unpin.
            Choose(view.ListViewnotification2, 0, view)
            Assert.Equal("unpin", notification.FlatButton3.Tag)
            ' Row 2 copies the link. The link opened in the browser reaches the log only later, so
            ' it is polled last.
            Choose(view.ListViewnotification2, 2, view)
            Assert.Equal(Link, Clipboard.GetText())
            Pump(Function() Browsed().Contains(Link))
        End Sub)
    End Sub

    <Fact>
    Sub SharePaneSharesTheLinkOnTheChosenSite()
        OnUi(Sub()
            Prepare()
            Dim notification As Quarenia.Notification = Forms.Notification
            notification.Show()
            ' FlatButton1 swaps the shown pane from view to share; both visibilities are checked,
            ' so a share pane drawn over a still-visible view pane fails.
            Click(notification, "FlatButton1_Click")
            Assert.True(notification.Sharescrcontrol1.Visible)
            Assert.False(notification.Viewscrcontrol1.Visible)
            Dim share As Quarenia.Sharescrcontrol = notification.Sharescrcontrol1
            ' Row 3 of the share list builds the site's submit address with the link appended
            ' unescaped.
            Choose(share.ListViewnotification2, 3, share)
            Pump(Function() Browsed().Contains("http://reddit.com/submit?url=" & Link))
        End Sub)
    End Sub

    <Fact>
    Sub UnpinnedNotificationFadesOutAndCloses()
        OnUi(Sub()
            Prepare()
            Dim notification As Quarenia.Notification = Forms.Notification
            notification.Show()
            ' Unpinning drops TopMost. With the opacity forced down to 0.05, two ticks of the fade
            ' timer are enough to reach zero and dispose the form.
            Click(notification, "FlatButton3_Click")
            Assert.False(notification.TopMost)
            notification.Opacity = 0.05
            Click(notification, "timer1_Tick")
            Click(notification, "timer1_Tick")
            Assert.True(notification.IsDisposed)
        End Sub)
    End Sub

    ''' <summary>
    ''' Answers the print dialog with OK and the preview with its print button, then closes it, as a
    ''' user does; the printer's stand-in writes the page as a PDF in the job owner's PDF folder. The
    ''' image is larger than the page.
    ''' </summary>
    <Fact>
    Sub PrintRowPrintsTheImageFittedAndCentredOnItsPage()
        OnUi(Sub()
            Prepare()
            ' A 2000 by 2000 red image replaces the small one, so it has to be scaled down to fit
            ' the page.
            Using image As New Bitmap(2000, 2000)
                Graphics.FromImage(image).Clear(Color.Red)
                image.Save(Saved.IMAGE)
            End Using
            ' QUARENIA_PDF names the folder where the printed PDF appears; the files already there
            ' are listed first so that only the new one is rendered.
            Dim folder As String = Environment.GetEnvironmentVariable("QUARENIA_PDF")
            Dim before As String() = If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
            Dim printed As Boolean = False
            ' This timer ticks inside the modal loops of the print dialog and the preview, because
            ' Choose does not return until they close.
            Dim answer As New Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
            AddHandler answer.Tick, Sub()
                                        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                            ' Each tick handles whichever stage is open. A modal
                                            ' dialog with an accept button is confirmed. The
                                            ' preview, before printing, has its first toolbar
                                            ' button run. Once printing is done, the preview is
                                            ' closed.
                                            If TypeOf dialog Is PrintPreviewDialog AndAlso printed Then
                                                dialog.Close()
                                            ElseIf TypeOf dialog Is PrintPreviewDialog Then
                                                Dim tools As ToolBar = dialog.Controls.OfType(Of ToolBar)().Single()
                                                ' OnClickToolBarButton is raised by name with the
                                                ' toolbar's first button, which this test uses as
                                                ' the print button.
                                                Run(dialog, "OnClickToolBarButton", tools, New ToolBarButtonClickEventArgs(tools.Buttons(0)))
                                                printed = True
                                            ElseIf dialog.Modal AndAlso dialog.AcceptButton IsNot Nothing Then
                                                dialog.AcceptButton.PerformClick()
                                            End If
                                        Next
                                    End Sub
            Dim notification As Quarenia.Notification = Forms.Notification
            notification.Show()
            Choose(notification.Viewscrcontrol1.ListViewnotification2, 3, notification.Viewscrcontrol1)
            ' Choose has returned, so the dialogs are closed; the timer is disposed so it cannot
            ' act on forms shown later.
            answer.Dispose()
            Dim pages As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
            Pump(Function()
                     Dim pdf As String = If(Directory.Exists(folder), Directory.GetFiles(folder).Except(before).FirstOrDefault(), Nothing)
                     If pdf Is Nothing Then Return False
                     ' pdftoppm renders each page at 20 dots per inch into the random folder; a
                     ' nonzero exit code makes Pump try again until its time limit.
                     Using render As Process = Process.Start(New ProcessStartInfo("pdftoppm", $"-png -r 20 ""{pdf}"" ""{pages}/page""") With {.UseShellExecute = False})
                         render.WaitForExit()
                         Return render.ExitCode = 0
                     End Using
                 End Function)
            Using page As New Bitmap(Directory.GetFiles(pages).Single())
                Dim centre As Color = page.GetPixel(page.Width \ 2, page.Height \ 2)
                Dim top As Color = page.GetPixel(page.Width \ 2, page.Height \ 10)
                Dim bottom As Color = page.GetPixel(page.Width \ 2, page.Height * 9 \ 10)
                ' Red in the middle and white at a tenth and at nine tenths of the height mean
                ' margins above and below the image. So the image was scaled onto the page and
                ' centred, not cropped or stretched over the whole page.
                Assert.True(centre.R > 200 AndAlso centre.G < 50 AndAlso top.G > 200 AndAlso bottom.G > 200, "the red image is not fitted and centred on a white page")
            End Using
        End Sub)
    End Sub
End Class
