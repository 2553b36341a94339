''' <summary>
''' Tests moving between Form1 (Portrait) and Form2 (Landscape). Rotating shows the other window on
''' the same page at an offset position, and the shared OppositeOrientation value picks that
''' window's background. Options stands in for whichever window opened it and writes the settings on
''' Finish. Clearing cookies empties the page's cookie. Both windows share the drag, hover and
''' minimize controls.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub Rotate_SwitchesWindowsOnSamePage()
        Dim form = Start()
        Fire(form.RotateRight, "Click")
        Assert.True(Pump(Function() Landscape.Visible AndAlso Landscape.Label1.Text = "Page A"))
        Assert.False(form.Visible)
        ' Landscape opens about 145 pixels left of Portrait and 145 below it, and each range
        ' allows one pixel for rounding.
        Assert.InRange(Landscape.Left - form.Left, -146, -145)
        Assert.InRange(Landscape.Top - form.Top, 145, 146)

        Press(Landscape.TextBox1, Site & "/b")
        Fire(Landscape.RotateLeft, "Click")
        Assert.True(Pump(Function() form.Visible AndAlso form.Label1.Text = "Page B"))
        Assert.False(Landscape.Visible)
    End Sub

    <Fact>
    Public Sub Rotate_LeavesBackgroundMatchingTheTurn()
        Dim form = Start()
        Landscape.Show()
        Press(Landscape.TextBox1, Site & "/a")
        ' Form1's right turn flips OppositeOrientation, its left turn keeps it; Form2's left turn
        ' flips it and its right turn keeps it. -1 is the right-hand (or upside-down) image.
        Dim turns = New Object()() {
            New Object() {form.RotateRight, 0, -1, Resources.BackImageLandscapeRight},
            New Object() {form.RotateRight, -1, 0, Resources.BackImageLandscape},
            New Object() {form.RotateLeft, -1, -1, Resources.BackImageLandscapeRight},
            New Object() {form.RotateLeft, 0, 0, Resources.BackImageLandscape},
            New Object() {Landscape.RotateLeft, -1, 0, Resources.BackImage},
            New Object() {Landscape.RotateLeft, 0, -1, Resources.BackImageDown},
            New Object() {Landscape.RotateRight, -1, -1, Resources.BackImageDown},
            New Object() {Landscape.RotateRight, 0, 0, Resources.BackImage}}
        ' Each row sets OppositeOrientation, clicks a turn, then checks the new value and the
        ' background of the window that was not clicked. For example, the first row starts at 0,
        ' Form1's right turn makes it -1, and Form2 gets BackImageLandscapeRight.
        For Each turn In turns
            Dim button = CType(turn(0), PictureBox)
            OppositeOrientation = CInt(turn(1))
            Fire(button, "Click")
            Assert.Equal(CInt(turn(2)), OppositeOrientation)
            Dim other As Form = If(button.FindForm() Is form, CType(Landscape, Form), form)
            Assert.Equal(Colour(CType(turn(3), Image)), Colour(other.BackgroundImage))
        Next
    End Sub

    <Fact>
    Public Sub Options_EditsSettings_AndReturnsToPortrait()
        Dim form = Start()
        Fire(form.Options, "Click")
        Assert.True(Options.Visible)
        Assert.False(form.Visible)
        Assert.False(Options.TickClearCookies.Visible)
        ' Options opens where Form1 was, and Finish later puts the calling window where Options
        ' is.
        Assert.Equal(form.Location, Options.Location)
        Assert.Equal(Site & "/a", Options.HomePage.Text)
        Assert.Equal("Local", Options.SearchProviderName.Text)

        Options.HomePage.Text = Site & "/b"
        Options.Orientation.SelectedItem = "Landscape"
        Options.UserAgent.Text = "Other"
        ' Finish writes the edited home page, orientation and user agent to the settings before
        ' hiding Options.
        Fire(Options.Finish, "Click")
        With iPhone_Drift.My.MySettings.Default
            Assert.Equal(Site & "/b", .HomePage)
            Assert.Equal("Landscape", .Orientation)
            Assert.Equal("Other", .UserAgent)
        End With
        Assert.False(Options.Visible)
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub Options_FromLandscape_ReturnsToLandscape()
        Start()
        Landscape.Show()
        Fire(Landscape.Options, "Click")
        Assert.True(Options.Visible)
        Assert.False(Landscape.Visible)
        Fire(Options.Finish, "Click")
        Assert.True(Landscape.Visible)
        Assert.Equal(Options.Location, Landscape.Location)
    End Sub

    <Fact>
    Public Sub Options_ClearCookies_ExpiresPageCookies()
        Dim form = Start()
        Press(form.TextBox1, Site & "/cookie")
        Assert.True(Pump(Function() form.Label1.Text = "Cookie"))
        ' The cookie set by the first load appears only after a reload, as "Cookie taste=oat".
        Fire(form.RefreshButton, "Click")
        Assert.True(Pump(Function() form.Label1.Text = "Cookie taste=oat"))
        Assert.Equal("taste=oat", form.WebBrowser1.Document.Cookie)
        Fire(form.Options, "Click")
        Fire(Options.ClearCookies, "Click")
        ' Clearing takes effect at once on the open document, before any reload, and also shows
        ' the tick.
        Assert.Equal("", form.WebBrowser1.Document.Cookie)
        Assert.True(Options.TickClearCookies.Visible)
        Fire(form.RefreshButton, "Click")
        Assert.True(Pump(Function() form.Label1.Text = "Cookie"))
    End Sub

    <Fact>
    Public Sub WindowControls_MinimizeDragAndHover_BothWindows()
        Dim form = Start()
        Landscape.Show()
        For Each window As Form In New Form() {form, Landscape}
            ' Find searches nested controls, and indexing 0 throws if none is named Mover.
            Dim mover = CType(window.Controls.Find("Mover", True)(0), PictureBox)
            Dim start = window.Location
            Fire(mover, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Fire(mover, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 15, 12, 0))
            ' A press at (5, 5) and a move to (15, 12) shift the window by (10, 7).
            Assert.Equal(start + New Size(10, 7), window.Location)
            Fire(window, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
            Fire(window, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 45, 0))
            ' Dragging the window itself from (50, 50) to (40, 45) moves it by (-10, -5), so from
            ' start + (10, 7) it lands at start + (0, 2).
            Assert.Equal(start + New Size(0, 2), window.Location)

            Dim close = CType(window.Controls.Find("CloseButton", True)(0), PictureBox)
            Fire(close, "MouseEnter")
            Assert.Equal(Colour(Resources.CloseHover), Colour(close.BackgroundImage))
            Fire(close, "MouseLeave")
            Assert.Equal(Colour(Resources.Close), Colour(close.BackgroundImage))

            Fire(window.Controls.Find("Minimize", True)(0), "Click")
            ' The window state is polled with Pump instead of being read at once after the click.
            Assert.True(Pump(Function() window.WindowState = FormWindowState.Minimized, 2))
        Next
    End Sub
End Class
