''' <summary>
''' Tests Form1's on-screen keyboard. A click on the address box, the search box or the page shows
''' that box's own keyboard panel together with the keys panel. Key pictures type into the address
''' box, and Go hides the keyboard and loads the address. The shared KeyboardOpen value reads -1
''' while the page's keyboard is open and 0 once it closes.
''' </summary>
Public Class KeyboardTests
    <Fact>
    Public Sub Keyboard_TypesIntoAddressBox_AndGoLoads()
        Dim form = Start()
        form.Activate()
        Fire(form.Panel1, "MouseEnter")
        Fire(form.TextBox1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.True(form.KeyboardURLPanel.Visible AndAlso form.KeysPanel.Visible)
        form.TextBox1.Focus()
        ' Emptied first so the expected text is exactly what the five keys add.
        form.TextBox1.Text = ""
        For Each key As PictureBox In New PictureBox() {form.KeyW, form.KeyDot, form.KeyA, form.KeyCom, form.KeySlash}
            Fire(key, "Click")
        Next
        Assert.True(Pump(Function() form.TextBox1.Text = "w.a.com/", 2), "typed: " & form.TextBox1.Text)
        ' Delete acts on MouseDown rather than Click and takes off the last character, so
        ' "w.a.com/" becomes "w.a.com".
        Fire(form.KeyDelete, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.True(Pump(Function() form.TextBox1.Text = "w.a.com", 2), "typed: " & form.TextBox1.Text)

        form.TextBox1.Text = Site.Substring("http://".Length) & "/b"
        Fire(form.KeyGo, "Click")
        Assert.False(form.KeyboardURLPanel.Visible OrElse form.KeysPanel.Visible)
        Assert.True(Pump(Function() form.Label1.Text = "Page B"))
        Assert.Equal(Site & "/b", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub Keyboard_EachBoxAndPageClickOpensItsPanel()
        Dim form = Start()
        Fire(form.TextBox2, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.True(form.KeyboardGOOGLEPanel.Visible AndAlso form.KeysPanel.Visible)
        Assert.False(form.KeyboardURLPanel.Visible)

        ClickAt(form.WebBrowser1, 10, 4 * 20 + 5)
        Assert.True(form.KeyboardNORMALPanel.Visible AndAlso form.KeysPanel.Visible)
        Assert.False(form.KeyboardGOOGLEPanel.Visible)
        Assert.Equal(-1, KeyboardOpen)

        ClickAt(form.WebBrowser1, 10, 6 * 20 + 5)
        Assert.False(form.KeyboardNORMALPanel.Visible OrElse form.KeysPanel.Visible)
        Assert.Equal(0, KeyboardOpen)

        Fire(form.TextBox1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Fire(form.WebBrowser1, "GotFocus")
        Assert.False(form.KeyboardURLPanel.Visible OrElse form.KeysPanel.Visible)
    End Sub
End Class
