''' <summary>
''' Pages served on 127.0.0.1 for the tests, and the steps that drive the program's own forms the
''' way a user does.
''' </summary>
Module Helpers
    Public ReadOnly Hits As New Concurrent.ConcurrentDictionary(Of String, Integer)
    Public ReadOnly SetupGate As New ManualResetEvent(True)
    Public ReadOnly Site As String = StartSite()

    ''' <summary>
    ''' /a has a text field in row 4 and a link to /b in row 5 (20 pixels a row), /search echoes
    ''' its query in the title, /cookie sets a cookie and echoes the one sent back, /setup.exe waits for SetupGate.
    ''' </summary>
    Private Function StartSite() As String
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        ' A settings store of the run's own.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName)
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim listener As New HttpListener()
        listener.Prefixes.Add(url & "/")
        listener.Start()
        Dim serve As New Thread(Sub()
                                    Do
                                        Dim context = listener.GetContext()
                                        ThreadPool.QueueUserWorkItem(Sub() Answer(context))
                                    Loop
                                End Sub)
        serve.IsBackground = True
        serve.Start()
        Return url
    End Function

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim path = context.Request.Url.AbsolutePath
        Hits.AddOrUpdate(path, 1, Function(k, n) n + 1)
        Dim html = "<html><head><title>Page B</title></head><body><p>b</p></body></html>"
        Select Case path
            Case "/a"
                html = "<html><head><title>Page A</title></head><body><input type=""text"" name=""q""><a href=""/b"">b</a><p>a</p></body></html>"
            Case "/search"
                html = "<title>Results " & context.Request.Url.Query & "</title>"
            Case "/cookie"
                context.Response.AppendHeader("Set-Cookie", "taste=oat; path=/")
                html = "<title>Cookie " & context.Request.Headers("Cookie") & "</title>"
            Case "/setup.exe"
                SetupGate.WaitOne()
                html = "setup"
        End Select
        Dim body = Text.Encoding.UTF8.GetBytes(html)
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    ''' <summary>
    ''' Points every address setting at the test site, clears the shared flags and drops the
    ''' forms, as at a new start.
    ''' </summary>
    Public Sub Reset()
        With iPhone_Drift.My.MySettings.Default
            .HomePage = Site & "/a"
            .SearchProvider = Site & "/search?q="
            .SearchProviderEndURL = "&end=1"
            .SearchProviderName = "Local"
            .UserAgent = "TestAgent"
            .Orientation = "Portrait"
            .ToolbarDownloadURL = Site & "/setup.exe"
            .AlreadyOpened = True
            .StillDownloading = False
            .NeedsToClose = False
            .UsedBookmarks = "0"
            .Bookmark1 = "" : .Bookmark2 = "" : .Bookmark3 = "" : .Bookmark4 = ""
        End With
        AddressVisible = 0 : AddressVisibleLandscape = 0 : AlreadyOpen = 0
        CurrentlyPortrait = 0 : KeyboardOpen = 0 : OppositeOrientation = 0
        With iPhone_Drift.My.MyProject.Forms
            .Form1 = Nothing : .Form2 = Nothing : .Settings = Nothing : .BingWindow = Nothing
        End With
        SetupGate.Set()
        DialogCloser.StopAll()
    End Sub

    ''' <summary>The program's own instances of its windows (its My.Forms).</summary>
    Public ReadOnly Property Portrait As Form1
        Get
            Return iPhone_Drift.My.MyProject.Forms.Form1
        End Get
    End Property

    Public ReadOnly Property Landscape As Form2
        Get
            Return iPhone_Drift.My.MyProject.Forms.Form2
        End Get
    End Property

    Public ReadOnly Property Options As Settings
        Get
            Return iPhone_Drift.My.MyProject.Forms.Settings
        End Get
    End Property

    Public ReadOnly Property Offer As BingWindow
        Get
            Return iPhone_Drift.My.MyProject.Forms.BingWindow
        End Get
    End Property

    ''' <summary>Starts the program's main form and waits for the home page.</summary>
    Public Function Start() As Form1
        Reset()
        Portrait.Show()
        Pump(Function() Portrait.Label1.Text = "Page A")
        Return Portrait
    End Function

    ''' <summary>Runs the message loop until the condition holds or the seconds pass.</summary>
    Public Function Pump(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Raises a control's event the way a user's action does: Fire(box, "Click").</summary>
    Public Sub Fire(ByVal control As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {If(e, EventArgs.Empty)})
    End Sub

    Public Sub Press(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Fire(box, "KeyPress", New KeyPressEventArgs(ChrW(13)))
        Fire(box, "KeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>A left click at a point of the control.</summary>
    Public Sub ClickAt(ByVal control As Control, ByVal x As Integer, ByVal y As Integer)
        Fire(control, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>The colour of an image's first pixel: each placeholder image has its own.</summary>
    Public Function Colour(ByVal image As Image) As Color
        Return CType(image, Bitmap).GetPixel(0, 0)
    End Function
End Module

''' <summary>Answers the program's modal windows from a timer, as a user would, and tells what they were.</summary>
Public Class DialogCloser
    Private ReadOnly ticker As New Windows.Forms.Timer With {.Interval = 100}
    Private ReadOnly answer As Action(Of Form)
    Public ReadOnly Seen As New List(Of Form)
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>The closers of the running test: Reset stops them.</summary>
    Public Shared ReadOnly Running As New List(Of DialogCloser)

    Public Sub New(ByVal answer As Action(Of Form))
        Me.answer = answer
        AddHandler ticker.Tick, AddressOf Look
        ticker.Start()
        Running.Add(Me)
    End Sub

    Public Shared Sub StopAll()
        For Each closer In Running
            closer.ticker.Stop()
        Next
        Running.Clear()
    End Sub

    Private Sub Look(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open.Modal AndAlso Not Seen.Contains(open) Then
                Seen.Add(open)
                Dim field = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(If(field Is Nothing, open.Text, CStr(field.GetValue(open))))
                answer(open)
            End If
        Next
    End Sub
End Class
