Public Class NotificationTests
    Private Const Link As String = "https://imagehost.example/abc"

    Private Sub Prepare()
        LogIn()
        Saved.IMAGELURL = Link
        Saved.IMAGE = Path.Combine(Path.GetTempPath(), "notification.png")
        Using image As New Bitmap(30, 20)
            image.Save(Saved.IMAGE)
        End Using
    End Sub

    Private Sub Choose(list As ListView, row As Integer, owner As Object)
        list.Items(row).Selected = True
        Click(owner, "ListViewnotification2_SelectedIndexChanged")
    End Sub

    <Fact>
    Sub ShowsAtTheChosenPosition()
        OnUi(Sub()
            Prepare()
            Dim notification As Quarenia.Notification = Forms.Notification
            notification.Show()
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
            Dim view As Quarenia.Viewscrcontrol = notification.UserControl11
            Choose(view.ListViewnotification2, 0, view)
            Assert.Equal("unpin", notification.FlatButton3.Tag)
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
            Click(notification, "FlatButton1_Click")
            Assert.True(notification.UserControl21.Visible)
            Assert.False(notification.UserControl11.Visible)
            Dim share As Quarenia.Sharescrcontrol = notification.UserControl21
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
            Click(notification, "FlatButton3_Click")
            Assert.False(notification.TopMost)
            notification.Opacity = 0.05
            Click(notification, "timer1_Tick")
            Click(notification, "timer1_Tick")
            Assert.True(notification.IsDisposed)
        End Sub)
    End Sub
End Class
