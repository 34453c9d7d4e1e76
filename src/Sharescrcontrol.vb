' Builds a four-entry share list and, when an entry is clicked, opens that service's share page
' for the saved image URL through Process.Start. Each entry has empty text and carries an
' ExtraData tag holding an icon and a caption. On load, the list's hot cursor is set before the
' entries are added. The click handler picks the service by item index, so it depends on the order
' loadlist adds them. A successful share also flips the Notification popup's pin button to
' unpinned.
Imports System.Runtime.InteropServices

Public Class Sharescrcontrol
    
    ''' <summary>
    ''' LVM_SETHOTCURSOR sets the cursor shown over hot items in a list view. The arrow handle is
    ''' passed so that hovering an entry shows the arrow.
    ''' </summary>
    Public Const LVM_SETHOTCURSOR As UInt32 = &H103E
    <DllImport("user32.dll", EntryPoint:="SendMessage")>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    End Function

    Private Sub Sharescrcontrol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SendMessage(ListViewnotification2.Handle, LVM_SETHOTCURSOR, IntPtr.Zero, Cursors.Arrow.Handle)
        loadlist()
    End Sub

    ''' <summary>
    ''' The call order fixes the indexes that the Click handler tests: 0 Facebook, 1 Twitter, 2
    ''' Google, 3 Reddit. Reorder both together.
    ''' </summary>
    Private Sub loadlist()
        facebookshare()
        twittershare()
        googleshare()
        redditshare()
    End Sub
    Private Sub facebookshare()
        Dim itemextra As New ExtraData
        ListViewnotification2.Items.Add("").Tag = itemextra
        itemextra.icon = My.Resources.FACEBOOK
        itemextra.caption = "Share On Facebook"
    End Sub
    Private Sub twittershare()
        Dim itemextra As New ExtraData
        ListViewnotification2.Items.Add("").Tag = itemextra
        itemextra.icon = My.Resources.TW
        itemextra.caption = "Share On Twitter"
    End Sub
    Private Sub googleshare()
        Dim itemextra As New ExtraData
        ListViewnotification2.Items.Add("").Tag = itemextra
        itemextra.icon = My.Resources.GOOGLE
        itemextra.caption = "Share On Google"
    End Sub
    Private Sub redditshare()
        Dim itemextra As New ExtraData
        ListViewnotification2.Items.Add("").Tag = itemextra
        itemextra.icon = My.Resources.REDDIT
        itemextra.caption = "Share On Reddit"
    End Sub

    ''' <summary>
    ''' The selected index decides the service. If nothing is selected, nothing happens. Each branch
    ''' skips the share when the saved URL is empty or equals the "There was something wrong" text.
    ''' </summary>
    Private Sub ListViewnotification2_Click(sender As Object, e As EventArgs) Handles ListViewnotification2.Click
        If ListViewnotification2.Items(0).Selected Then
            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                Dim url = My.Settings.IMAGELURL
                Process.Start("http://www.facebook.com/sharer/sharer.php?u=" + url)
                ' This sets the pin button on the default Notification instance to its unpinned
                ' look and Tag, so timer1_Tick fades and closes the popup once the pointer leaves
                ' it. Unlike FlatButton3_Click, it leaves TopMost unchanged.
                Notification.FlatButton3.Tag = "unpin"
                Notification.FlatButton3.BackgroundImage = My.Resources.UNPIN
            End If

        ElseIf ListViewnotification2.Items(1).Selected Then
            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                Dim url = My.Settings.IMAGELURL
                Process.Start("https://twitter.com/home?status=" + url)
                Notification.FlatButton3.Tag = "unpin"
                Notification.FlatButton3.BackgroundImage = My.Resources.UNPIN
            End If

        ElseIf ListViewnotification2.Items(2).Selected Then
            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                Dim url = My.Settings.IMAGELURL
                Process.Start("https://plus.google.com/share?url=" + url)
                Notification.FlatButton3.Tag = "unpin"
                Notification.FlatButton3.BackgroundImage = My.Resources.UNPIN
            End If

        ElseIf ListViewnotification2.Items(3).Selected Then
            If My.Settings.IMAGELURL <> String.Empty AndAlso My.Settings.IMAGELURL <> "There was something wrong" Then
                Dim url = My.Settings.IMAGELURL
                Process.Start("http://reddit.com/submit?url=" + url)
                Notification.FlatButton3.Tag = "unpin"
                Notification.FlatButton3.BackgroundImage = My.Resources.UNPIN
            End If
        End If
    End Sub
End Class
