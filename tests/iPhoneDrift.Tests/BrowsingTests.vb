''' <summary>
''' Checks browsing in both windows against the local site from Helpers: the address bar strip,
''' typed addresses, searches, link clicks, and the history buttons. Each page load goes through the
''' engine's HTTP fetch, so the tests wait with Pump for Label1, which shows the page title, or for
''' TextBox1 to change, instead of asserting at once.
''' </summary>
Public Class BrowsingTests
    <Fact>
    Public Sub AddressBar_ShowsOnTopStrip_HidesOnBottomBar_BothWindows()
        Dim form = Start()
        Dim top = form.WebBrowser1.Top, height = form.WebBrowser1.Height
        Fire(form.Panel1, "MouseEnter")
        Fire(form.Panel1, "MouseEnter")
        Assert.True(form.AddressBarPanel.Visible)
        ' The bar takes 60 pixels. The page moves down by 60 and shrinks by 60, so its bottom edge
        ' does not move.
        Assert.Equal(top + 60, form.WebBrowser1.Top)
        Assert.Equal(height - 60, form.WebBrowser1.Height)
        Fire(form.BottomBarPanel, "MouseEnter")
        Assert.False(form.AddressBarPanel.Visible)
        Assert.Equal(top, form.WebBrowser1.Top)

        Landscape.Show()
        top = Landscape.WebBrowser1.Top
        Fire(Landscape.Panel1, "MouseEnter")
        Fire(Landscape.Panel1, "MouseEnter")
        Assert.True(Landscape.AddressBarPanel.Visible)
        Assert.Equal(top + 60, Landscape.WebBrowser1.Top)
        Fire(Landscape.BottomBarPanel, "MouseEnter")
        Assert.False(Landscape.AddressBarPanel.Visible)
        Assert.Equal(top, Landscape.WebBrowser1.Top)
    End Sub

    <Fact>
    Public Sub Address_AddsSchemeAndLoads_BothWindows()
        Dim form = Start()
        Press(form.TextBox1, Site.Substring("http://".Length) & "/b")
        Assert.True(Pump(Function() form.Label1.Text = "Page B"))
        Assert.Equal(Site & "/b", form.TextBox1.Text)

        Landscape.Show()
        Press(Landscape.TextBox1, Site.Substring("http://".Length) & "/a")
        Assert.True(Pump(Function() Landscape.Label1.Text = "Page A"))
        Assert.Equal(Site & "/a", Landscape.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Address_KeepsHttps_BothWindows()
        Dim form = Start()
        ' Port 1 is never the test site's port, which is taken from a free port on loopback. The
        ' fetch fails, the page is empty, and so is its title. The address must keep https.
        Press(form.TextBox1, "https://127.0.0.1:1/x")
        Assert.True(Pump(Function() form.TextBox1.Text = "https://127.0.0.1:1/x" AndAlso form.Label1.Text = ""))
        Landscape.Show()
        Press(Landscape.TextBox1, "https://127.0.0.1:1/y")
        Assert.True(Pump(Function() Landscape.TextBox1.Text = "https://127.0.0.1:1/y"))
    End Sub

    <Fact>
    Public Sub Search_LoadsProviderWithWords_BothWindows()
        Dim form = Start()
        Fire(form.Panel1, "MouseEnter")
        Using g = form.CreateGraphics()
            ' The paint is raised by hand. Afterwards the search box is expected to show
            ' SearchProviderName, which Reset sets to "Local".
            Fire(form.AddressBarPanel, "Paint", New PaintEventArgs(g, form.AddressBarPanel.ClientRectangle))
        End Using
        Assert.Equal("Local", form.TextBox2.Text)
        Fire(form.TextBox2, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.Equal("", form.TextBox2.Text)
        Press(form.TextBox2, "oat")
        ' The search address is SearchProvider, then the words, then SearchProviderEndURL:
        ' Site/search?q=oat&end=1. The /search page echoes the query in its title.
        Assert.True(Pump(Function() form.Label1.Text = "Results ?q=oat&end=1"))

        Landscape.Show()
        Press(Landscape.TextBox2, "rye&oat")
        ' The "&" must arrive as %26, so that it stays part of the words and does not start a new
        ' parameter.
        Assert.True(Pump(Function() Landscape.Label1.Text = "Results ?q=rye%26oat&end=1"))
    End Sub

    <Fact>
    Public Sub PageTracking_FollowsClickedLink()
        Dim form = Start()
        ' Rows are 20 pixels tall, so y = 105 falls in row 105 \ 20 = 5. The tags of /a are html,
        ' head, title, body, input and a, so row 5 is the link to /b.
        ClickAt(form.WebBrowser1, 10, 5 * 20 + 5)
        Assert.True(Pump(Function() form.Label1.Text = "Page B"))
        Assert.Equal(Site & "/b", form.TextBox1.Text)
        Assert.Equal(Site & "/b", form.WebBrowser1.Url.ToString())
    End Sub

    <Fact>
    Public Sub BackForwardRefresh_WalkTheHistory()
        Dim form = Start()
        Press(form.TextBox1, Site & "/b")
        Assert.True(Pump(Function() form.Label1.Text = "Page B"))
        Fire(form.BackButton, "Click")
        Assert.True(Pump(Function() form.Label1.Text = "Page A"))
        Fire(form.ForwardButton, "Click")
        Assert.True(Pump(Function() form.Label1.Text = "Page B"))
        ' Hits counts the requests for each path. A refresh must fetch /b again, which raises the
        ' count by one.
        Dim before = Hits("/b")
        Fire(form.RefreshButton, "Click")
        Assert.True(Pump(Function() Hits("/b") = before + 1))

        Landscape.Show()
        ' Two addresses are typed so that the landscape window has /a behind /b for Back to return
        ' to.
        Press(Landscape.TextBox1, Site & "/a")
        Press(Landscape.TextBox1, Site & "/b")
        Assert.True(Pump(Function() Landscape.Label1.Text = "Page B"))
        Fire(Landscape.BackButton, "Click")
        Assert.True(Pump(Function() Landscape.Label1.Text = "Page A"))
    End Sub

    <Fact>
    Public Sub MessageDialog_IsAcceptedAfterLoad_BothWindows()
        Dim form = Start()
        Assert.True(Pump(Function() Not form.Timer1.Enabled))
        Landscape.Show()
        For Each box As TextBox In New TextBox() {form.TextBox1, Landscape.TextBox1}
            ' A dialog that closes when Enter reaches its text box. The test expects each window
            ' to close it after loading the typed address.
            Dim dialog As New Form With {.Text = "Message from webpage"}
            Dim answer As New TextBox()
            AddHandler answer.KeyDown, Sub(sender, e) If e.KeyCode = Keys.Enter Then dialog.Close()
            dialog.Controls.Add(answer)
            dialog.Show()
            ' Waits up to two seconds for the dialog to become the active form. The result is not
            ' checked.
            Pump(Function() Form.ActiveForm Is dialog, 2)
            Press(box, Site & "/b")
            Assert.True(Pump(Function() Not dialog.Visible))
        Next
    End Sub
End Class
