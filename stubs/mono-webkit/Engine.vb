' Part of the page engine stand-in (see WebBrowser.vb): the engine itself. It draws nothing: it
' fetches pages over HTTP, keeps a history and the cookies, reads each page's <title> and tags
' (see Node.vb), and raises the engine events that Mono's control turns into Navigating,
' Navigated, DocumentTitleChanged and DocumentCompleted.
Namespace Mono.WebKit

    Public Class Engine

        ''' <summary>The cookies of every window, sent back with each request.</summary>
        Friend Shared ReadOnly Cookies As New Net.CookieContainer()

        Private host As Windows.Forms.Control
        Private page As Node
        Private ReadOnly history As New List(Of String)
        Private current As Integer = -1
        ''' <summary>The address whose LoadStarted is being raised.</summary>
        Private starting As String
        ''' <summary>Counts the loads, so that a load started by a Navigating handler supersedes its own.</summary>
        Private loads As Integer

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

        ''' <summary>
        ''' The handle is the control's own window: a click on it is a click on the page. While the
        ''' process ends, Mono can no longer call through the Dispatcher, so the control's finalizer,
        ''' which would call Shutdown through it, is not run then.
        ''' </summary>
        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            host = Windows.Forms.Control.FromHandle(handle)
            If host Is Nothing Then Return True
            AddHandler host.MouseClick, AddressOf Host_MouseClick
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() GC.SuppressFinalize(host)
            Return True
        End Function

        Private Sub Host_MouseClick(ByVal sender As Object, ByVal e As Windows.Forms.MouseEventArgs)
            If page Is Nothing Then Return
            Dim clicked As Node = page.RaiseClick(e.Location)
            ' A click on a link follows it: the page starts that navigation.
            If clicked.TagName = "A" AndAlso clicked.HasAttribute("href") Then
                Go(New Uri(New Uri(page.Url), clicked.GetAttribute("href")).AbsoluteUri)
            End If
        End Sub

        Public ReadOnly Property Document As IDocument
            Get
                If page Is Nothing Then Return Nothing
                Return CType(page.Proxy, IDocument)
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return CType(New Dispatcher(GetType(INavigation), Me).GetTransparentProxy(), INavigation)
            End Get
        End Property

        Public Property Offline As Boolean

        Public Sub Activate()
        End Sub

        Public Sub Deactivate()
        End Sub

        Public Sub FocusIn(ByVal focus As FocusOption)
        End Sub

        Public Sub FocusOut()
        End Sub

        Public Sub Resize(ByVal width As Integer, ByVal height As Integer)
        End Sub

        Public Sub Shutdown()
        End Sub

#Region "Navigation"
        ''' <summary>
        ''' A new address drops the forward history. A Go for the address whose load is starting,
        ''' as a Navigating handler sends it, is that same load and starts nothing new.
        ''' </summary>
        Public Sub Go(ByVal url As String)
            Dim parsed As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, parsed) Then url = parsed.AbsoluteUri
            If url = starting Then Return
            history.RemoveRange(current + 1, history.Count - current - 1)
            history.Add(url)
            current = history.Count - 1
            Open()
        End Sub

        Public Function Back() As Boolean
            If Not CanGoBack Then Return False
            current -= 1
            Open()
            Return True
        End Function

        Public Function Forward() As Boolean
            If Not CanGoForward Then Return False
            current += 1
            Open()
            Return True
        End Function

        Public Sub Reload()
            If current >= 0 Then Open()
        End Sub

        Public Sub Reload(ByVal [option] As ReloadOption)
            Reload()
        End Sub

        Public Sub [Stop]()
        End Sub

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return current > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return current < history.Count - 1
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer
            Get
                Return history.Count
            End Get
        End Property

        Public Sub Go(ByVal url As String, ByVal flags As LoadFlags)
            Go(url)
        End Sub

        ''' <summary>
        ''' Loads the current history entry: LoadStarted, the fetch, LoadCommited, the title change
        ''' and LoadFinished, in that order.
        ''' </summary>
        Private Sub Open()
            Dim url As String = history(current)
            loads += 1
            Dim load As Integer = loads
            starting = url
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            starting = Nothing
            If load <> loads Then Return
            page = Fetch(url)
            history(current) = url
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            RaiseTitleChanged()
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
        End Sub

        ''' <summary>
        ''' Mono's control never raises DocumentTitleChanged, and its DocumentTitle stays empty
        ''' until its Document is read once the document is ready: both are done here.
        ''' </summary>
        Private Sub RaiseTitleChanged()
            Dim control = TryCast(host, Windows.Forms.WebBrowser)
            If control Is Nothing Then Return
            Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            GetType(Windows.Forms.WebBrowserBase).GetField("documentReady", flags).SetValue(control, True)
            If control.Document Is Nothing Then Return
            GetType(Windows.Forms.WebBrowser).GetMethod("OnDocumentTitleChanged", flags).Invoke(control, New Object() {EventArgs.Empty})
        End Sub

        ''' <summary>
        ''' Fetches the page and gives back its address after any redirect. A failed fetch gives
        ''' the server's error page, or an empty page when there is no answer.
        ''' </summary>
        Private Function Fetch(ByRef url As String) As Node
            Dim html As String = ""
            Try
                Dim request = Net.WebRequest.Create(url)
                request.Timeout = 10000
                If TypeOf request Is Net.HttpWebRequest Then CType(request, Net.HttpWebRequest).CookieContainer = Cookies
                Using response = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream())
                    url = response.ResponseUri.AbsoluteUri
                    html = reader.ReadToEnd()
                End Using
            Catch ex As Net.WebException When ex.Response IsNot Nothing
                Using reader As New IO.StreamReader(ex.Response.GetResponseStream())
                    html = reader.ReadToEnd()
                End Using
            Catch ex As System.Exception
            End Try
            Return New Node(url, html)
        End Function
#End Region
    End Class
End Namespace
