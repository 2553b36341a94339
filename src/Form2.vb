''' <summary>
''' A browser window built around a WebBrowser control, with an address box, a search box, back,
''' forward and refresh buttons, four bookmark slots kept in My.Settings, a clock label, and picture
''' buttons that swap to hover images. Every navigation it starts sends the My.Settings.UserAgent
''' header. The userisclickinglink flag lets WebBrowser1_Navigating catch navigations the page
''' starts on its own and resend them with that header. Rotating, opening bookmarks or opening
''' options hands over to the default Form1 or Settings instance. The URL is passed through
''' My.Settings.CurrentURL, the other form is placed relative to this one, and then this form hides.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Passing Nothing as the class name makes the lookup match a top-level window by its exact
    ''' title only; the result is zero when no window matches.
    ''' </summary>
    Public Declare Function FindWindow Lib "User32.dll" Alias "FindWindow" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Public Declare Function SetForegroundWindow Lib "User32.dll" Alias "SetForegroundWindow" (ByVal Hwnd As IntPtr) As Boolean

    ''' <summary>
    ''' Drag anchor shared by both drag handler pairs. Each pair only reads an anchor set by its own
    ''' MouseDown, because the control that got the button press keeps receiving the moves while the
    ''' button is held.
    ''' </summary>
    Dim m_Location As Point
    ''' <summary>
    ''' True while a navigation the page starts itself should be intercepted and resent with the
    ''' header. Each explicit Navigate call clears it first.
    ''' </summary>
    Dim userisclickinglink As Boolean = False

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        userisclickinglink = False
        ' Starts the clock timer whose ticks keep Label2 current.
        Timer2.Start()
    End Sub
#Region "Moving"
    Private Sub Mover_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mover.MouseDown
        ' Set the location used to calculate the new placement
        ' of the form. This is the position of the pointer in the
        ' client are of the form.
        m_Location = e.Location
    End Sub
    Private Sub Mover_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mover.MouseMove
        ' If the user isn't pressing the left mouse button,
        ' do nothing.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ' Create a Size object that represents the amount
        ' the form should move based on the current mouse
        ' position versus the mouse position when the drag
        ' operation started.
        Dim sz As Size
        ' For example, pressing at (10,5) and moving to (14,3) gives an offset of (4,-2). After
        ' the form moves by that much, the pointer sits at (10,5) again, so the anchor stays valid
        ' for the next move.
        sz.Width = e.X - m_Location.X
        sz.Height = e.Y - m_Location.Y
        ' Reposition the form by adding the offset to its location.
        Me.Location = Point.Add(Me.Location, sz)
    End Sub
    Private Sub Form2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Set the location used to calculate the new placement
        ' of the form. This is the position of the pointer in the
        ' client are of the form.
        m_Location = e.Location
    End Sub
    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' If the user isn't pressing the left mouse button,
        ' do nothing.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ' Create a Size object that represents the amount
        ' the form should move based on the current mouse
        ' position versus the mouse position when the drag
        ' operation started.
        Dim sz As Size
        sz.Width = e.X - m_Location.X
        sz.Height = e.Y - m_Location.Y
        ' Reposition the form by adding the offset to its location.
        Me.Location = Point.Add(Me.Location, sz)
    End Sub
#End Region
#Region "Closing Buttons"
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Ends the whole process at once rather than closing only this form.
        Environment.Exit(0)
    End Sub
    Private Sub Close_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseEnter
        Me.CloseButton.BackgroundImage = My.Resources.CloseHover
    End Sub
    Private Sub Close_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseLeave
        Me.CloseButton.BackgroundImage = My.Resources.Close
    End Sub
    Private Sub Minimize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Minimize.MouseEnter
        Me.Minimize.BackgroundImage = My.Resources.MinimizeHover
    End Sub
    Private Sub Minimize_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Minimize.MouseLeave
        Me.Minimize.BackgroundImage = My.Resources.Minimize
    End Sub

#End Region
#Region "Rotate"
    Private Sub RotateLeft_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateLeft.MouseEnter
        Me.RotateLeft.BackgroundImage = My.Resources.RotateLeftHover
    End Sub
    Private Sub RotateLeft_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateLeft.MouseLeave
        Me.RotateLeft.BackgroundImage = My.Resources.RotateLeft
    End Sub
    Private Sub RotateRight_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateRight.MouseEnter
        Me.RotateRight.BackgroundImage = My.Resources.RotateRightHover
    End Sub
    Private Sub RotateRight_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateRight.MouseLeave
        Me.RotateRight.BackgroundImage = My.Resources.RotateRight
    End Sub
    Private Sub Options_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseEnter
        Me.Options.BackgroundImage = My.Resources.OptionsHover
    End Sub
    Private Sub Options_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseLeave
        Me.Options.BackgroundImage = My.Resources.Options
    End Sub
    Private Sub Options_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.Click
        ' Resets the shared orientation value before Settings is shown in this window's place.
        CurrentlyPortrait = 0
        Settings.StartPosition = FormStartPosition.Manual
        Settings.Location = Me.Location
        Settings.Show()
        Me.Hide()
        ' Runs after Show, so it acts on the Settings form once it has been loaded.
        Settings.TickClearCookies.Hide()
    End Sub
    Private Sub RotateLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateLeft.Click
        ' Flips OppositeOrientation between -1 and 0, and gives Form1 the background that matches
        ' the new value.
        If OppositeOrientation = -1 Then
            Form1.BackgroundImage = My.Resources.BackImage
            OppositeOrientation = 0
        Else
            Form1.BackgroundImage = My.Resources.BackImageDown
            OppositeOrientation = -1
        End If
        ' Form1 reopens the page shown here, with the same header.
        My.Settings.CurrentURL = WebBrowser1.Url.ToString()
        Form1.WebBrowser1.Navigate(My.Settings.CurrentURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        Form1.StartPosition = FormStartPosition.Manual
        ' The double is rounded when it is turned into an integer, with halves going to the even
        ' number. With Location (100, 200), the point is (246, 54).
        Form1.Location = New Point(Location.X + 145.5, Location.Y - 145.5)
        Form1.Show()
        Me.Hide()
    End Sub

    Private Sub RotateRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateRight.Click
        ' Both branches keep OppositeOrientation as it is and only set the background that matches
        ' it.
        If OppositeOrientation = -1 Then
            Form1.BackgroundImage = My.Resources.BackImageDown
            OppositeOrientation = -1
        Else
            Form1.BackgroundImage = My.Resources.BackImage
            OppositeOrientation = 0
        End If
        My.Settings.CurrentURL = WebBrowser1.Url.ToString()
        Form1.WebBrowser1.Navigate(My.Settings.CurrentURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        Form1.StartPosition = FormStartPosition.Manual
        Form1.Location = New Point(Location.X + 145.5, Location.Y - 145.5)
        Form1.Show()
        Me.Hide()
    End Sub
#End Region
#Region "PanelMouseEvents"
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        ' AddressVisibleLandscape records whether the bar is open: 0 means hidden and -1 means
        ' shown. The check stops the browser from shrinking again on repeated entries. For
        ' example, a height of 500 at top 30 becomes 440 at top 90.
        If AddressVisibleLandscape = 0 Then
            AddressBarPanel.Visible = True
            AddressVisibleLandscape = -1
            WebBrowser1.Height = WebBrowser1.Height - 60
            WebBrowser1.Top = WebBrowser1.Top + 60
        End If
    End Sub
    Private Sub BottomBarPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomBarPanel.MouseEnter
        ' Undoes the Panel1_MouseEnter change exactly, and only when the bar is open, so the
        ' 60-pixel shift never builds up.
        If AddressVisibleLandscape = -1 Then
            AddressBarPanel.Visible = False
            AddressVisibleLandscape = 0
            WebBrowser1.Height = WebBrowser1.Height + 60
            WebBrowser1.Top = WebBrowser1.Top - 60
        End If
    End Sub
#End Region
#Region "Webbrowser"
    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        Label1.Text = WebBrowser1.DocumentTitle
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' Set again on every title change, so script errors are silenced for each page that loads.
        WebBrowser1.ScriptErrorsSuppressed = True
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        TextBox1.Text = WebBrowser1.Url.ToString()
        ' Arms interception for whatever the loaded page navigates to next.
        userisclickinglink = True
        ' A 1 ms interval runs the dialog check on the first timer tick after the page finishes
        ' loading.
        Timer1.Interval = 1
        Timer1.Start()
    End Sub
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Keys.Enter Then
            If TextBox1.Text.ToLower().StartsWith("http://") = False AndAlso TextBox1.Text.ToLower().StartsWith("https://") = False Then
                TextBox1.Text = "http://" & TextBox1.Text
            End If
            ' Cleared so that WebBrowser1_Navigating lets this header-carrying navigation through
            ' instead of resending it.
            userisclickinglink = False
            Me.WebBrowser1.Navigate(TextBox1.Text, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        End If
    End Sub
    Private Sub AddressBarPanel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles AddressBarPanel.Paint
        ' Each repaint shows the provider name in the search box, unless the user is typing in
        ' it. A click clears it, see TextBox2_MouseClick.
        If TextBox2.Focused = False Then TextBox2.Text = My.Settings.SearchProviderName
    End Sub
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Cleared for the same reason as in the address box: this navigation already carries
            ' the header.
            userisclickinglink = False
            ' The search address is SearchProvider, then the typed text escaped for an address,
            ' then SearchProviderEndURL.
            Me.WebBrowser1.Navigate(My.Settings.SearchProvider & Uri.EscapeDataString(TextBox2.Text) & My.Settings.SearchProviderEndURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        End If
    End Sub
    
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseClick
        ' Clears the provider name so the user can type a query.
        TextBox2.Text = ""
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This fixes the redirect warning dialog, bitchy fix, but it works!
        Dim hWnd As IntPtr = FindWindow(Nothing, "Message from webpage")
        ' Looks for a top-level window with that exact title. If one is found, it is brought to
        ' the front and sent an Enter key press.
        If hWnd <> IntPtr.Zero Then
            SetForegroundWindow(hWnd)
            SendKeys.SendWait("{Enter}")
            Timer1.Stop()
        End If
        ' The timer is always stopped after one tick, so each completed document triggers at most
        ' one check.
        Timer1.Stop()
    End Sub

    Private Sub PlusButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlusButton.Click
        ' Opens the panel whose NewBookmarkButton saves the current address.
        PanelAddBookmark.Show()
    End Sub

    Private Sub CancelBookmarkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBookmarkButton.Click
        PanelAddBookmark.Hide()
    End Sub

    Private Sub BookmarksButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarksButton.Click
        ' Leaves in the normal orientation, whatever OppositeOrientation held before, so Form1
        ' shows its plain background.
        CurrentlyPortrait = 0
        Form1.BackgroundImage = My.Resources.BackImage
        OppositeOrientation = 0
        My.Settings.CurrentURL = WebBrowser1.Url.ToString()
        Form1.WebBrowser1.Navigate(My.Settings.CurrentURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        Form1.StartPosition = FormStartPosition.Manual
        Form1.Location = New Point(Location.X + 145.5, Location.Y - 145.5)
        Form1.Show()
        ' Opens Form1 with its bookmark list showing. Close1 to Close4 are hidden, and the four
        ' labels are filled from the stored slots.
        Form1.BookmarksPanel.Show()
        Form1.Close1.Hide()
        Form1.Close2.Hide()
        Form1.Close3.Hide()
        Form1.Close4.Hide()
        Form1.Bookmark1.Text = My.Settings.Bookmark1
        Form1.Bookmark2.Text = My.Settings.Bookmark2
        Form1.Bookmark3.Text = My.Settings.Bookmark3
        Form1.Bookmark4.Text = My.Settings.Bookmark4
        Me.Hide()
    End Sub

    Private Sub Minimize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Minimize.Click
        ' Only a normal window is minimized; a click in any other state does nothing.
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated
        ' After each navigation ends, the flag is turned back on, so the next one the page starts
        ' is intercepted.
        userisclickinglink = True
    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        ' Only runs while the flag is set, so navigations this form started itself, which clear
        ' the flag beforehand, go through untouched.
        If userisclickinglink = True Then
            ' Cancels the page's own navigation and sends it again to the same frame, this time
            ' with the header. The flag is cleared first so the resent navigation is not repeated.
            userisclickinglink = False
            e.Cancel = True
            WebBrowser1.Navigate(e.Url, e.TargetFrameName, Nothing, "User-Agent:" & My.Settings.UserAgent)
        End If
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click
        ' The flag is set after the call, so a Navigating event seen while it is True gets
        ' cancelled and resent with the header.
        WebBrowser1.GoBack()
        userisclickinglink = True
    End Sub

    Private Sub ForwardButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        WebBrowser1.GoForward()
        userisclickinglink = True
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        userisclickinglink = False
        ' Navigates to the current address again instead of calling Refresh, so the header goes
        ' with the request.
        WebBrowser1.Navigate(WebBrowser1.Url, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
    End Sub

#End Region
    Private Sub NewBookmarkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBookmarkButton.Click
        ' UsedBookmarks counts filled slots and picks the next free one in order: 0 fills
        ' Bookmark1, 1 fills Bookmark2, and so on. At 4 nothing is stored and the user is told.
        ' Any value outside 0 to 4 matches no branch, so nothing changes and the panel stays open.
        If My.Settings.UsedBookmarks = 0 Then
            My.Settings.Bookmark1 = TextBox1.Text
            My.Settings.UsedBookmarks = 1
            PanelAddBookmark.Hide()
        ElseIf My.Settings.UsedBookmarks = 1 Then
            My.Settings.Bookmark2 = TextBox1.Text
            My.Settings.UsedBookmarks = 2
            PanelAddBookmark.Hide()
        ElseIf My.Settings.UsedBookmarks = 2 Then
            My.Settings.Bookmark3 = TextBox1.Text
            My.Settings.UsedBookmarks = 3
            PanelAddBookmark.Hide()
        ElseIf My.Settings.UsedBookmarks = 3 Then
            My.Settings.Bookmark4 = TextBox1.Text
            My.Settings.UsedBookmarks = 4
            PanelAddBookmark.Hide()
        ElseIf My.Settings.UsedBookmarks = 4 Then
            MsgBox("You have used all four of the possible bookmarks, delete one and try again.")
            PanelAddBookmark.Hide()
        End If

        ' Saves every time, so a new slot and counter stay stored after the program closes.
        My.Settings.Save()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' A 12-hour time with its AM/PM designator. For example, 14:05 shows as "02:05 PM" in a
        ' culture that uses PM.
        Label2.Text = Now.ToString("hh:mm tt")
    End Sub
End Class
