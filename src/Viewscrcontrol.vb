' Shows four actions in a list view (view, save, copy and print) for an image whose link and local
' file path come from application settings. Load sets the list's hot cursor through SendMessage
' and then adds the items in a fixed order. Each item carries an ExtraData in its Tag that holds
' the icon and caption. Click picks a branch by item index, so the item order must match the
' branch order. Save and print reload the local file into memory. Printing hooks OnPrintPage,
' which loads the file again and scales it to fit the page.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Public Class Viewscrcontrol

    ''' <summary>
    ''' Win32 list-view message that sets the cursor shown over hot items; lParam carries the cursor
    ''' handle.
    ''' </summary>
    Public Const LVM_SETHOTCURSOR As UInt32 = &H103E
    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(hWnd As IntPtr, Msg As UInt32, wParam As IntPtr, lParam As IntPtr) As IntPtr
    End Function



    Private Sub Viewscrcontrol_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Passing the arrow cursor's handle makes hovering over items show the ordinary arrow.
        SendMessage(Me.ListViewnotification2.Handle, LVM_SETHOTCURSOR, IntPtr.Zero, Cursors.Arrow.Handle)

        loadlist()

    End Sub


    Private Sub viewimage()
        Dim itemextra As ExtraData = New ExtraData()


        ' The item text is left empty; its icon and caption are kept only in the ExtraData stored
        ' in Tag.
        ListViewnotification2.Items.Add("").Tag = itemextra
        'this part here aim is to put the ExtraData object with the item

        itemextra.icon = My.Resources.VIEWIMAGE
        itemextra.caption = "View Image"

    End Sub

    Private Sub saveimage()
        Dim itemextra As ExtraData = New ExtraData()

        ListViewnotification2.Items.Add("").Tag = itemextra
        'this part here aim is to put the ExtraData object with the item

        itemextra.icon = My.Resources.SAVE
        itemextra.caption = "Save Image"


    End Sub

    Private Sub copyimage()
        Dim itemextra As ExtraData = New ExtraData()

        ListViewnotification2.Items.Add("").Tag = itemextra
        'this part here aim is to put the ExtraData object with the item

        itemextra.icon = My.Resources.COPYLINK
        itemextra.caption = "Copy Image"


    End Sub

    Private Sub printimage()
        Dim itemextra As ExtraData = New ExtraData()

        ListViewnotification2.Items.Add("").Tag = itemextra
        'this part here aim is to put the ExtraData object with the item

        itemextra.icon = My.Resources.PRINT
        itemextra.caption = "Print Image"
    End Sub

    ''' <summary>
    ''' This call order fixes the indices 0 view, 1 save, 2 copy and 3 print, which the Click
    ''' handler depends on.
    ''' </summary>
    Private Sub loadlist()
        viewimage()
        saveimage()
        copyimage()
        printimage()

    End Sub

    ''' <summary>
    ''' Runs on Click. If no item is selected, none of the branches runs. All four items must exist,
    ''' or indexing throws.
    ''' </summary>
    Private Sub ListViewnotification2_Click(sender As Object, e As EventArgs) Handles ListViewnotification2.Click
        Dim imagestr As String = My.Settings.IMAGELURL

        If ListViewnotification2.Items(0).Selected Then



            ' Acts only when the link is non-empty and is not the error-marker text. Process.Start
            ' then opens the link with its default handler.
            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then

                Process.Start(imagestr)

                ' After viewing, the notification's pin button is switched to its "unpin" state;
                ' the save and print branches switch it back to "pin".
                Notification.FlatButton3.Tag = "unpin"
                Notification.FlatButton3.BackgroundImage = My.Resources.UNPIN
            End If


        ElseIf ListViewnotification2.Items(1).Selected Then


            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                ' If the local image file is missing, the branch does nothing and shows no
                ' message.
                If IO.File.Exists(My.Settings.IMAGE) Then
                    Notification.FlatButton3.Tag = "pin"
                    Notification.FlatButton3.BackgroundImage = My.Resources.pin

                    ' Loading from a byte array rather than from the file path keeps the file on
                    ' disk unlocked while the bitmap is in use.
                    Dim buffer() As Byte = IO.File.ReadAllBytes(My.Settings.IMAGE)
                    Dim streamimage As IO.MemoryStream = New IO.MemoryStream(buffer)
                    Dim imagebmp As Bitmap = New Bitmap(streamimage)
                    Dim imageclone As Image = CType(imagebmp.Clone(), Image)

                    Dim sfd As SaveFileDialog
                    sfd = New SaveFileDialog
                    ' The suggested file name is a random string; AddExtension appends the chosen
                    ' filter's extension when the user types none.
                    Dim uniquestr As New UniqueRandomString
                    Dim imagename = uniquestr.generate
                    sfd.Filter = "Png Image|*.png|Jpg Image|*.jpg"
                    sfd.FileName = imagename
                    sfd.AddExtension = True

                    If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        ' FilterIndex is 1-based and follows the filter string's order: 1 saves
                        ' PNG, 2 saves JPEG.
                        If sfd.FilterIndex = 1 Then
                            imageclone.Save(sfd.FileName, Imaging.ImageFormat.Png)
                        ElseIf sfd.FilterIndex = 2 Then
                            imageclone.Save(sfd.FileName, Imaging.ImageFormat.Jpeg)

                        End If

                    End If

                    ' Runs whether the dialog was confirmed or cancelled.
                    imagebmp.Dispose()
                    imageclone.Dispose()
                    streamimage.Dispose()
                    buffer = Nothing
                    sfd.Dispose()


                End If
            End If


        ElseIf ListViewnotification2.Items(2).Selected Then
            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                ' copy=False keeps the data only for this process's lifetime; if the clipboard is
                ' busy, the call retries up to 5 times, 200 ms apart.
                Clipboard.SetDataObject(My.Settings.IMAGELURL, False, 5, 200)
            Else
                ' Clearing removes any earlier link, so an invalid state never leaves stale text
                ' to paste.
                Clipboard.Clear()
            End If

        ElseIf ListViewnotification2.Items(3).Selected Then

            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                Notification.FlatButton3.Tag = "pin"
                Notification.FlatButton3.BackgroundImage = My.Resources.pin
                ' Removing before adding keeps exactly one PrintPage handler attached. Without the
                ' removal, each click would add another handler and the page would be drawn once
                ' more per earlier click.
                RemoveHandler PrintDocument1.PrintPage, AddressOf OnPrintPage
                AddHandler PrintDocument1.PrintPage, AddressOf OnPrintPage

                If IO.File.Exists(My.Settings.IMAGE) Then
                    Dim buffer() As Byte = IO.File.ReadAllBytes(My.Settings.IMAGE)
                    Dim streamimage As IO.MemoryStream = New IO.MemoryStream(buffer)
                    Dim imagebmp As Bitmap = New Bitmap(streamimage)
                    Dim imageclone As Image = CType(imagebmp.Clone(), Image)


                    ' The clone is kept only to read its dimensions for choosing the page
                    ' orientation.
                    imagebmp.Dispose()
                    streamimage.Dispose()
                    buffer = Nothing

                    With PageSetupDialog1
                        .Document = PrintDocument1
                        .PageSettings = PrintDocument1.DefaultPageSettings
                    End With


                    ' Square or tall images print in portrait. A wider image, for example 800×600,
                    ' gets landscape.
                    If imageclone.Height >= imageclone.Width Then
                        PageSetupDialog1.PageSettings.Landscape = False
                    Else
                        PageSetupDialog1.PageSettings.Landscape = True
                    End If


                    PrintDialog1.UseEXDialog = True
                    PrintDialog1.Document = PrintDocument1


                    ' Printing happens only if both the print dialog and then the preview return
                    ' OK; the page setup settings are applied just before Print.
                    If PrintDialog1.ShowDialog() = DialogResult.OK Then

                        PrintPreviewDialog1.Document = PrintDocument1
                        If PrintPreviewDialog1.ShowDialog() = DialogResult.OK Then
                            PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
                            PrintDocument1.Print()
                        End If

                    End If
                    imageclone.Dispose()

                End If
            End If


        End If


    End Sub


    ''' <summary>
    ''' Draws the image on one page, reloading it from disk on each call. HasMorePages is never set,
    ''' so only one page prints.
    ''' </summary>
    Private Sub OnPrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        If IO.File.Exists(My.Settings.IMAGE) Then
            Dim buffer() As Byte = IO.File.ReadAllBytes(My.Settings.IMAGE)
            Dim streamimage As IO.MemoryStream = New IO.MemoryStream(buffer)
            Dim imagebmp As Bitmap = New Bitmap(streamimage)
            Dim imageclone As Image = CType(imagebmp.Clone(), Image)

            ' This code will make the image convert based on inches  
            ' as the unit of measurment and then center it on the page

            Dim scalepercent As Integer = 100
            ' Dividing pixels by dpi gives inches, and multiplying by the percentage gives
            ' hundredths of an inch, the unit of PageBounds. At 100 the image prints at its
            ' physical size. Example: 3000 px at 300 dpi on an 850-wide page gives 1000 at 100,
            ' and the loop stops at 85, giving exactly 850. The loop never goes below 2, even if
            ' the image still does not fit.
            Do While ((scalepercent * imageclone.Width) / imageclone.HorizontalResolution > e.PageBounds.Width Or (scalepercent * imageclone.Height) / imageclone.VerticalResolution > e.PageBounds.Height) And scalepercent > 2

                scalepercent -= 1

            Loop

            Dim scaled As New SizeF(scalepercent * imageclone.Width / imageclone.HorizontalResolution, scalepercent * imageclone.Height / imageclone.VerticalResolution)
            ' Centres the image by offsetting it by half the leftover space; the offset is
            ' negative if the image still overflows at the 2% floor.
            Dim p As New PointF((e.PageBounds.Width - scaled.Width) / 2, (e.PageBounds.Height - scaled.Height) / 2)
            e.Graphics.DrawImage(imageclone, New RectangleF(p, scaled))

            imagebmp.Dispose()
            imageclone.Dispose()
            streamimage.Dispose()
            buffer = Nothing

        End If
    End Sub
End Class
