Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Quarenia's forms the way its own code joins them: default instances of the test's
''' thread, handlers raised through their names, and awaits resumed by pumping the message loop.
''' </summary>
Module Ui
    ''' <summary>
    ''' The default form instances of the calling thread, as the program's code reaches them.
    ''' </summary>
    Public ReadOnly Property Forms As Quarenia.My.MyProject.MyForms
        Get
            Return Quarenia.My.MyProject.Forms
        End Get
    End Property
    Public ReadOnly Saved As Quarenia.My.MySettings = Quarenia.My.MySettings.Default
    Public ReadOnly Store As String = Path.Combine(Environment.GetEnvironmentVariable("QUARENIA_STUBS"), "out", "store")
    Public ReadOnly BrowserLog As String = Environment.GetEnvironmentVariable("QUARENIA_BROWSER_LOG")
    Private ReadOnly SystemProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy

    ''' <summary>
    ''' Resets the settings and the system's proxy to their defaults and lets awaits resume on this
    ''' thread; the test before closed its forms when it ended.
    ''' </summary>
    Public Sub Fresh()
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        If Watch IsNot Nothing Then Watch.Dispose()
        Net.WebRequest.DefaultWebProxy = SystemProxy
        Saved.Reset()
        Cursor.Position = Point.Empty
    End Sub

    ''' <summary>
    ''' Disposes the tray icon of this thread's Main, every open form and that Main. Mono's NotifyIcon
    ''' does not join the container it is made with, so disposing Main leaves its icon; one left shown
    ''' is taken out by Mono's finalizer after the display has gone, which ends the runner with an error.
    ''' </summary>
    Private Sub CloseForms()
        Forms.Main.NotifyIcon1.Dispose()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        Forms.Main = Nothing
    End Sub

    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly UiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim thread As New Thread(Sub()
                                     For Each item As Action In Work.GetConsumingEnumerable()
                                         item()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    ''' <summary>
    ''' Runs a test on the one thread that owns every form of the tests, as the program's forms share
    ''' its one UI thread, after Fresh, and closes its forms when it ends.
    ''' </summary>
    Public Sub OnUi(body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             Try
                                 Fresh()
                                 body()
                             Finally
                                 CloseForms()
                             End Try
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Sub LogIn()
        Saved.USERID = "demo"
        Saved.USERPASSWORD = "89e495e7941cf9e40e6980d14a16bf023ccd4c91"
        Saved.LOGGED = True
    End Sub

    Public Sub Pump(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>
    ''' Calls a member of the program by name, private ones included.
    ''' </summary>
    Public Function Run(target As Object, name As String, ParamArray args As Object()) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
        Return target.GetType().GetMethod(name, flags).Invoke(target, args)
    End Function

    Public Sub Click(target As Object, handler As String)
        Run(target, handler, Nothing, EventArgs.Empty)
    End Sub

    Private Watch As Windows.Forms.Timer

    ''' <summary>
    ''' Closes the modal Errormsg when it shows, as its close button would without ending the
    ''' program, and tells whether it showed.
    ''' </summary>
    Public Function WatchErrormsg() As Func(Of Boolean)
        Dim shown As Boolean = False
        If Watch IsNot Nothing Then Watch.Dispose()
        Watch = New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
        AddHandler Watch.Tick, Sub()
                                   For Each dialog In Application.OpenForms.OfType(Of Quarenia.Errormsg)().ToList()
                                       shown = True
                                       dialog.Close()
                                   Next
                               End Sub
        Return Function() shown
    End Function

    Public Function Browsed() As String()
        Return If(File.Exists(BrowserLog), File.ReadAllLines(BrowserLog), New String() {})
    End Function

    ''' <summary>
    ''' The file the stand-in stored for an upload, found by the upload's link.
    ''' </summary>
    Public Function Stored(link As String) As String
        Return Directory.GetFiles(Store, Path.GetFileNameWithoutExtension(New Uri(link).AbsolutePath) & ".*").Single()
    End Function
End Module
