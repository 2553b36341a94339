Public Class KeyboardTests
    <Fact>
    Public Sub Keyboard_OpensOnAddressBox_AndGoClosesIt()
        Dim form = Start()
        Fire(form.TextBox1, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
        Assert.True(form.KeyboardURLPanel.Visible AndAlso form.KeysPanel.Visible)
        Assert.Equal(-1, KeyboardOpen)
        Fire(form.KeyGo, "Click")
        Assert.False(form.KeyboardURLPanel.Visible OrElse form.KeysPanel.Visible)
        Assert.Equal(0, KeyboardOpen)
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
