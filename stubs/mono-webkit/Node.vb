' Part of the page engine stand-in (see WebBrowser.vb): a loaded page's document, or one of its
' elements. The elements are a flat list of the page's tags in page order, each with its
' attributes; with no layout, each takes a row of RowHeight pixels from the top of the page.
' Mono's control reaches them through Proxy, as its IDocument or IElement.
Namespace Mono.WebKit

    Public Class Node

        Public Const RowHeight As Integer = 20

        Private ReadOnly address As String
        Private ReadOnly pageTitle As String
        Private ReadOnly elements As New List(Of Node)
        Private ReadOnly tag As String
        Private ReadOnly attributeValues As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>Where the page was last clicked.</summary>
        Private clickPoint As Drawing.Point
        Public Event Click As NodeEventHandler

        ''' <summary>This node as Mono's control sees it.</summary>
        Friend ReadOnly Property Proxy As Object
            Get
                Return New Dispatcher(GetType(IElement), Me).GetTransparentProxy()
            End Get
        End Property

        ''' <summary>A page: its address, its title and its tags.</summary>
        Friend Sub New(ByVal url As String, ByVal html As String)
            address = url
            tag = "#document"
            pageTitle = WebUtility.HtmlDecode(Regex.Match(html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Groups(1).Value.Trim())
            For Each m As Match In Regex.Matches(html, "<([a-zA-Z][a-zA-Z0-9]*)([^>]*)>")
                elements.Add(New Node(m))
            Next
        End Sub

        ''' <summary>An element: its tag name and its attributes.</summary>
        Private Sub New(ByVal tagMatch As Match)
            tag = tagMatch.Groups(1).Value.ToUpperInvariant()
            For Each m As Match In Regex.Matches(tagMatch.Groups(2).Value, "([a-zA-Z_:][-a-zA-Z0-9_:.]*)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s""'>]+)))?")
                attributeValues(m.Groups(1).Value) = WebUtility.HtmlDecode(m.Groups(2).Value & m.Groups(3).Value & m.Groups(4).Value)
            Next
        End Sub

        ''' <summary>
        ''' A click on the page: the document's Click names the element clicked, which is given back.
        ''' </summary>
        Friend Function RaiseClick(ByVal point As Drawing.Point) As Node
            clickPoint = point
            Dim clicked As Node = ElementAt(point.Y)
            RaiseEvent Click(Me, New NodeEventArgs(CType(clicked.Proxy, INode)))
            Return clicked
        End Function

        ''' <summary>The element in the row at y, or the document itself below the last row.</summary>
        Private Function ElementAt(ByVal y As Integer) As Node
            Dim row As Integer = y \ RowHeight
            If row >= 0 AndAlso row < elements.Count Then Return elements(row)
            Return Me
        End Function

        ''' <summary>
        ''' Mono's control asks for (0, 0) after every click, so that point stands for the last click.
        ''' </summary>
        Public Function GetElement(ByVal x As Integer, ByVal y As Integer) As IElement
            If x = 0 AndAlso y = 0 Then y = clickPoint.Y
            Return CType(ElementAt(y).Proxy, IElement)
        End Function

        Public Function GetAttribute(ByVal name As String) As String
            Dim value As String = ""
            attributeValues.TryGetValue(name, value)
            Return value
        End Function

        Public Function HasAttribute(ByVal name As String) As Boolean
            Return attributeValues.ContainsKey(name)
        End Function

        Public ReadOnly Property TagName As String
            Get
                Return tag
            End Get
        End Property

        Public ReadOnly Property DocumentElement As IElement
            Get
                If elements.Count = 0 Then Return CType(Proxy, IElement)
                Return CType(elements(0).Proxy, IElement)
            End Get
        End Property

        Public ReadOnly Property Title As String
            Get
                Return pageTitle
            End Get
        End Property

        Public ReadOnly Property Url As String
            Get
                Return address
            End Get
        End Property

        ''' <summary>The page's cookies as "name=value; name=value"; a set takes one Set-Cookie line.</summary>
        Public Property Cookie As String
            Get
                Return Engine.Cookies.GetCookieHeader(New Uri(address))
            End Get
            Set(ByVal value As String)
                Dim page As New Uri(address)
                Engine.Cookies.SetCookies(page, value)
                ' Mono's container keeps a cookie that is set again as expired: it is expired here.
                Dim expires = Regex.Match(value, "expires=([^;]+)", RegexOptions.IgnoreCase)
                If expires.Success AndAlso DateTime.Parse(expires.Groups(1).Value) < DateTime.Now Then
                    For Each kept As Cookie In Engine.Cookies.GetCookies(page)
                        If kept.Name = value.Split("="c)(0).Trim() Then kept.Expired = True
                    Next
                End If
            End Set
        End Property
    End Class
End Namespace
