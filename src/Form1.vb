' Runs a small portrait browser window. A hosted WebBrowser loads pages with a configured
' User-Agent header, an on-screen keyboard types into whatever control has focus, and up to four
' bookmarks are kept in application settings, with UsedBookmarks counting the filled slots.
' Navigation passes through the userisclickinglink flag: when it is set, the Navigating handler
' cancels the request and sends it again with the header. Navigated and DocumentCompleted set the
' flag, and direct Navigate calls clear it. Rotating, and a landscape start, hand the current
' address to Form2 and hide this form. The shared flags KeyboardOpen, AddressVisible,
' CurrentlyPortrait and OppositeOrientation use -1 for set and 0 for clear.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Public Class Form1

    ''' <summary>
    ''' The point where the left button went down, in the coordinates of the form or of Mover. The
    ''' MouseMove handlers move the window by the cursor's distance from this point.
    ''' </summary>
    Dim m_Location As System.Drawing.Point
    ''' <summary>
    ''' Read by WebBrowser1_Navigating. While True, the next navigation is cancelled and sent again
    ''' with the User-Agent header. Page events, Back, Forward and search set it; code that calls
    ''' Navigate with the header itself clears it.
    ''' </summary>
    Dim userisclickinglink As Boolean = False

    ''' <summary>
    ''' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one. So 8*4 = 32 gives "X86", and any
    ''' other size (8*8 = 64) gives "X64". The result follows the process's bitness, not the
    ''' machine's.
    ''' </summary>
    Public Function getOSPlatForm() As String
        Dim processorArchitecture As String = Nothing
        If 8 * IntPtr.Size = 32 Then
            processorArchitecture = "X86"
        Else
            processorArchitecture = "X64"
        End If
        Return processorArchitecture
    End Function

    ''' <summary>
    ''' While StillDownloading is set, the close is cancelled, NeedsToClose is recorded and saved,
    ''' and the form only hides. Otherwise the whole process ends.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If My.Settings.StillDownloading = True Then
            e.Cancel = True
            My.Settings.NeedsToClose = True
            ' Save writes the flag to the user settings store right away, before the form hides.
            My.Settings.Save()

            Me.Hide()
            Exit Sub
        End If

        Me.Hide()
        ' Environment.Exit ends the process at once, so Form2, Settings and any other open form
        ' end with it.
        System.Environment.Exit(0)

    End Sub
    ''' <summary>
    ''' On the first run only, looks for the toolbar key in the registry view that matches the
    ''' process bitness, and starts Timer3 if the key is absent. Every Load then opens the home
    ''' page. On the first pass, a saved "Landscape" orientation moves the page to Form2.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If My.Settings.AlreadyOpened = False Then
            My.Settings.AlreadyOpened = True
            ' Saved before the registry lookup, so the first-run check happens once even if
            ' something after it fails.
            My.Settings.Save()
            Dim osplatform = getOSPlatForm()
            Dim key As RegistryKey
            Dim key2 As RegistryKey
            If osplatform = "X86" Then
                ' A 32-bit process reads the native SOFTWARE path.
                key = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\MSN\Toolbar")
                ' OpenSubKey returns Nothing when the key does not exist, and only then does
                ' Timer3 start. A key that exists is only tested for presence and is closed at
                ' once.
                If IsNothing(key) Then
                    Timer3.Start()
                Else
                    key.Close()
                End If
            Else
                ' A 64-bit process looks under Wow6432Node, the view where 32-bit software keeps
                ' its HKLM entries.
                key2 = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\MSN\Toolbar")
                If IsNothing(key2) Then
                    Timer3.Start()
                Else
                    key2.Close()
                End If

            End If

        End If

        ' Cleared so that the Navigate below, which already carries the header, is not cancelled
        ' and sent again by the Navigating handler.
        userisclickinglink = False

        ' The extra-headers argument adds "User-Agent:" plus the setting value to this one request
        ' only.
        WebBrowser1.Navigate(My.Settings.HomePage, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)

        ' AlreadyOpen stays 0 until this block sets it to -1, so the landscape hand-off happens
        ' once and later Loads skip it.
        If AlreadyOpen = 0 Then
            If My.Settings.Orientation = "Landscape" Then

                Form2.WebBrowser1.Navigate(My.Settings.HomePage, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
                Form2.Show()
                ' BeginInvoke delays Hide until Load has returned. A Hide inside Load would be
                ' undone when Show finishes making the form visible.
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))

            End If
            AlreadyOpen = -1
        Else

        End If
        ' Timer2 refreshes the clock label on each tick.
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' Started by DocumentCompleted with a 1 ms interval. The tick looks for a top-level window
    ''' with the exact title "Message from webpage", brings it forward and presses Enter on it. The
    ''' timer stops after this single tick whether or not such a window was found.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim dialogHandle As IntPtr = FindWindow(Nothing, "Message from webpage")

        If dialogHandle <> IntPtr.Zero Then
            SetForegroundWindow(dialogHandle)
            ' SendWait blocks until the Enter key has been processed. It goes to the window that
            ' was just made the foreground window.
            SendKeys.SendWait("{Enter}")
            Timer1.Stop()
        End If

        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' Records where the drag starts; Form1_MouseMove measures against it.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        m_Location = e.Location
    End Sub

    ''' <summary>
    ''' Drags the borderless window. For example, a press at (10,5) followed by a move to (30,12)
    ''' gives a change of (20,7), so the form shifts 20 right and 7 down. Because the form moves
    ''' with the cursor, each later move measures again against the same start point.
    ''' </summary>
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim change As New Size()
            change.Width = e.X - m_Location.X
            change.Height = e.Y - m_Location.Y
            Me.Location = Point.Add(Me.Location, change)
        End If
    End Sub


    ''' <summary>
    ''' Same drag start as the form's, for presses on the Mover control.
    ''' </summary>
    Private Sub Mover_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mover.MouseDown
        m_Location = e.Location
    End Sub

    ''' <summary>
    ''' The coordinates are relative to Mover, but subtracting two points in the same space still
    ''' gives the true cursor movement.
    ''' </summary>
    Private Sub Mover_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Mover.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim change As New Size()
            change.Width = e.X - m_Location.X
            change.Height = e.Y - m_Location.Y
            Me.Location = Point.Add(Me.Location, change)
        End If
    End Sub


    ''' <summary>
    ''' Shows the address bar and pushes the browser down by 60 pixels while shrinking it by the
    ''' same amount. The AddressVisible guard stops repeated entries from shifting it twice.
    ''' BottomBarPanel_MouseEnter must undo exactly these 60 pixels.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        If AddressVisible = 0 Then
            AddressBarPanel.Visible = True
            AddressVisible = -1
            WebBrowser1.Height = WebBrowser1.Height - 60
            WebBrowser1.Top = WebBrowser1.Top + 60
        End If
    End Sub

    ''' <summary>
    ''' Reverses Panel1_MouseEnter only when the bar is showing (-1), so the browser's top and
    ''' height come back to their original values.
    ''' </summary>
    Private Sub BottomBarPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomBarPanel.MouseEnter
        If AddressVisible = -1 Then
            AddressBarPanel.Visible = False
            AddressVisible = 0
            WebBrowser1.Height = WebBrowser1.Height + 60
            WebBrowser1.Top = WebBrowser1.Top - 60
        End If
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TextBox1.Text.ToLower.StartsWith("http://") = False AndAlso TextBox1.Text.ToLower.StartsWith("https://") = False Then
                TextBox1.Text = "http://" & TextBox1.Text
            End If
            ' Cleared so that this header-carrying request is not intercepted. The keyboard panels
            ' close and KeyboardOpen returns to 0 after navigating.
            userisclickinglink = False
            WebBrowser1.Navigate(TextBox1.Text, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            KeyboardOpen = 0
            KeyboardURLPanel.Visible = False
            KeysPanel.Hide()
            KeyboardGOOGLEPanel.Visible = False
            KeyboardNORMALPanel.Visible = False
        End If

    End Sub

    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        KeyboardOpen = -1
        KeyboardURLPanel.Visible = True
        KeysPanel.Show()
        KeysPanel.BringToFront()
        KeyboardGOOGLEPanel.Visible = False
        KeyboardNORMALPanel.Visible = False
        PanelAddBookmark.Visible = False
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        If e.KeyChar = (ChrW(Windows.Forms.Keys.Enter)) Then
            ' With the flag True, the Navigating handler cancels this request and sends it once
            ' more. That pass clears the flag.
            userisclickinglink = True
            ' The query is inserted, escaped for an address, between the SearchProvider and
            ' SearchProviderEndURL settings.
            WebBrowser1.Navigate(My.Settings.SearchProvider & Uri.EscapeDataString(TextBox2.Text) & My.Settings.SearchProviderEndURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            KeyboardURLPanel.Visible = False
            KeyboardGOOGLEPanel.Visible = False
            KeyboardNORMALPanel.Visible = False
            KeysPanel.Visible = False
            KeyboardOpen = 0
        End If


    End Sub

    ''' <summary>
    ''' Emptying the box removes the provider name that AddressBarPanel_Paint placed there. The
    ''' search keyboard layout is shown and brought to the front.
    ''' </summary>
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseClick
        KeyboardURLPanel.Visible = False
        KeyboardGOOGLEPanel.BringToFront()
        KeyboardGOOGLEPanel.Visible = True
        KeyboardNORMALPanel.Visible = False
        KeysPanel.Show()
        KeysPanel.BringToFront()
        KeyboardOpen = -1
        TextBox2.Text = ""
    End Sub

    ''' <summary>
    ''' Focus moving into the page closes any open keyboard layout and the add-bookmark panel.
    ''' </summary>
    Private Sub WebBrowser1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.GotFocus
        If KeyboardOpen = -1 Then
            KeyboardURLPanel.Visible = False
            KeyboardGOOGLEPanel.Visible = False
            KeyboardNORMALPanel.Visible = False
            KeysPanel.Visible = False
            KeyboardOpen = 0
        End If
        If PanelAddBookmark.Visible = True Then
            PanelAddBookmark.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the add-bookmark panel and closes the keyboard, resetting KeyboardOpen to 0.
    ''' </summary>
    Private Sub AddBookmarkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBookmarkButton.Click
        PanelAddBookmark.Visible = True
        KeyboardURLPanel.Visible = False
        KeyboardGOOGLEPanel.Visible = False
        KeyboardNORMALPanel.Visible = False
        KeysPanel.Visible = False
        KeyboardOpen = 0
    End Sub

    Private Sub CancelAddBookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelAddBookmark.Click
        PanelAddBookmark.Visible = False
    End Sub

    ''' <summary>
    ''' Sets CurrentlyPortrait to -1, which makes the bookmark buttons open pages here instead of in
    ''' Form2. Labels are filled from settings, and the delete buttons stay hidden until Edit is
    ''' pressed.
    ''' </summary>
    Private Sub BookmarksButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarksButton.Click
        CurrentlyPortrait = -1
        BookmarksPanel.Visible = True
        Bookmark1.Text = My.Settings.Bookmark1
        Bookmark2.Text = My.Settings.Bookmark2
        Bookmark3.Text = My.Settings.Bookmark3
        Bookmark4.Text = My.Settings.Bookmark4
        PanelAddBookmark.Visible = False
        KeyboardURLPanel.Visible = False
        KeyboardGOOGLEPanel.Visible = False
        KeyboardNORMALPanel.Visible = False
        KeyboardOpen = 0
        KeysPanel.Visible = False
        Close1.Hide()
        Close2.Hide()
        Close3.Hide()
        Close4.Hide()
    End Sub

    Private Sub DoneBookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoneBookmarks.Click
        BookmarksPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Shows one delete button per filled slot: UsedBookmarks = 2 shows Close1 and Close2. A value
    ''' outside 1 to 4 shows none.
    ''' </summary>
    Private Sub EditBookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBookmarks.Click
        If My.Settings.UsedBookmarks = 1 Then
            Close1.Show()
        End If

        If My.Settings.UsedBookmarks = 2 Then
            Close1.Show()
            Close2.Show()
        End If

        If My.Settings.UsedBookmarks = 3 Then
            Close1.Show()
            Close2.Show()
            Close3.Show()
        End If

        If My.Settings.UsedBookmarks = 4 Then
            Close1.Show()
            Close2.Show()
            Close3.Show()
            Close4.Show()
        End If

        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Centres the page title in Label1 and turns on script error suppression each time a title
    ''' arrives.
    ''' </summary>
    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        Label1.Text = WebBrowser1.DocumentTitle
        Label1.TextAlign = Drawing.ContentAlignment.MiddleCenter
        WebBrowser1.ScriptErrorsSuppressed = True
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        ' Set so that the next navigation started from the page, such as a clicked link, is sent
        ' again with the User-Agent header.
        userisclickinglink = True
        ' Each loaded page brings a new Document object, so the click hook has to be attached
        ' after every completed load.
        AddHandler WebBrowser1.Document.Click, AddressOf getTextboxClick


        TextBox1.Text = WebBrowser1.Url.ToString
        ' Starts the one-tick dialog check in Timer1_Tick right after the page finishes.
        Timer1.Interval = 1
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Reads the type attribute of the element under the click. Only the exact value "text" opens
    ''' the normal keyboard layout. Any other value, an empty one included, hides the keyboard and
    ''' sets KeyboardOpen to 0.
    ''' </summary>
    Private Sub getTextboxClick(ByVal sender As Object, ByVal e As HtmlElementEventArgs)

        Dim typeofelement As String = WebBrowser1.Document.GetElementFromPoint(e.ClientMousePosition).GetAttribute("type")
        If typeofelement = "text" Then
            KeyboardURLPanel.Visible = False
            KeyboardGOOGLEPanel.BringToFront()
            KeyboardGOOGLEPanel.Visible = False
            KeyboardNORMALPanel.Visible = True
            KeyboardNORMALPanel.BringToFront()
            KeysPanel.Show()
            KeysPanel.BringToFront()
            KeyboardOpen = -1
        Else
            KeyboardURLPanel.Visible = False
            KeyboardGOOGLEPanel.BringToFront()
            KeyboardGOOGLEPanel.Visible = False
            KeyboardNORMALPanel.Visible = False
            KeysPanel.Hide()
            KeyboardOpen = 0
        End If

    End Sub

    ''' <summary>
    ''' Each key button queues one lowercase character with SendKeys.Send. The character goes to
    ''' whichever control has keyboard focus when it is processed.
    ''' </summary>
    Private Sub KeyQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyQ.Click
        SendKeys.Send("q")
    End Sub

    Private Sub KeyK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyK.Click
        SendKeys.Send("k")
    End Sub

    Private Sub KeyW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyW.Click
        SendKeys.Send("w")
    End Sub

    Private Sub KeyE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyE.Click
        SendKeys.Send("e")
    End Sub

    Private Sub KeyR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyR.Click
        SendKeys.Send("r")
    End Sub

    Private Sub KeyT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyT.Click
        SendKeys.Send("t")
    End Sub

    Private Sub KeyY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyY.Click
        SendKeys.Send("y")
    End Sub

    Private Sub KeyU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyU.Click
        SendKeys.Send("u")
    End Sub

    Private Sub KeyI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyI.Click
        SendKeys.Send("i")
    End Sub

    Private Sub KeyO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyO.Click
        SendKeys.Send("o")
    End Sub

    Private Sub KeyP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyP.Click
        SendKeys.Send("p")
    End Sub

    Private Sub KeyA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyA.Click
        SendKeys.Send("a")
    End Sub

    Private Sub KeyS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyS.Click
        SendKeys.Send("s")
    End Sub

    Private Sub KeyD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyD.Click
        SendKeys.Send("d")
    End Sub

    Private Sub KeyF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyF.Click
        SendKeys.Send("f")
    End Sub

    Private Sub KeyG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyG.Click
        SendKeys.Send("g")
    End Sub

    Private Sub KeyH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyH.Click
        SendKeys.Send("h")
    End Sub

    Private Sub KeyJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyJ.Click
        SendKeys.Send("j")
    End Sub

    Private Sub KeyL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyL.Click
        SendKeys.Send("l")
    End Sub

    Private Sub KeyZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyZ.Click
        SendKeys.Send("z")
    End Sub

    Private Sub KeyX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyX.Click
        SendKeys.Send("x")
    End Sub

    Private Sub KeyC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyC.Click
        SendKeys.Send("c")
    End Sub

    Private Sub KeyV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyV.Click
        SendKeys.Send("v")
    End Sub

    Private Sub KeyB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyB.Click
        SendKeys.Send("b")
    End Sub

    Private Sub KeyN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyN.Click
        SendKeys.Send("n")
    End Sub

    Private Sub KeyM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyM.Click
        SendKeys.Send("m")
    End Sub

    Private Sub KeyDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyDot.Click
        SendKeys.Send(".")
    End Sub

    Private Sub KeySlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeySlash.Click
        SendKeys.Send("/")
    End Sub

    Private Sub KeyCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyCom.Click
        ' Sends the four characters ".com" in one call.
        SendKeys.Send(".com")
    End Sub

    Private Sub KeyDelete_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyDelete.MouseDown
        ' Fires on MouseDown rather than Click. "{backspace}" is the SendKeys code for the
        ' Backspace key.
        SendKeys.Send("{backspace}")
    End Sub

    Private Sub KeyGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyGo.Click
        ' The Enter reaches the focused control: in the address box, TextBox1_KeyUp then
        ' navigates. The keyboard closes after the key is queued.
        SendKeys.Send("{enter}")
        KeyboardOpen = 0
        KeyboardURLPanel.Visible = False
        KeysPanel.Hide()
        KeyboardGOOGLEPanel.Visible = False
        KeyboardNORMALPanel.Visible = False
    End Sub

    Private Sub KeyGoogle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyGoogle.Click
        ' Only presses Enter. TextBox2_KeyPress turns that key into a search.
        SendKeys.Send("{enter}")
    End Sub

    Private Sub KeySpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeySpace.Click
        SendKeys.Send(" ")
    End Sub

    Private Sub KeyReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyReturn.Click
        SendKeys.Send("{enter}")
    End Sub

    Private Sub KeySpace2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeySpace2.Click
        SendKeys.Send(" ")
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Exits the process directly, so FormClosing is not raised and the StillDownloading check
        ' there is not consulted.
        System.Environment.Exit(0)

    End Sub

    Private Sub Close_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseEnter
        ' Hover images swap in on MouseEnter, and the plain images come back on MouseLeave.
        CloseButton.BackgroundImage = My.Resources.CloseHover
    End Sub

    Private Sub Close_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.MouseLeave
        CloseButton.BackgroundImage = My.Resources.Close
    End Sub

    Private Sub Minimize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Minimize.MouseEnter
        Minimize.BackgroundImage = My.Resources.MinimizeHover
    End Sub

    Private Sub Minimize_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Minimize.MouseLeave
        Minimize.BackgroundImage = My.Resources.Minimize
    End Sub

    Private Sub RotateLeft_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateLeft.MouseEnter
        RotateLeft.BackgroundImage = My.Resources.RotateLeftHover
    End Sub

    Private Sub RotateLeft_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateLeft.MouseLeave
        RotateLeft.BackgroundImage = My.Resources.RotateLeft
    End Sub

    Private Sub RotateRight_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateRight.MouseEnter
        RotateRight.BackgroundImage = My.Resources.RotateRightHover
    End Sub

    Private Sub RotateRight_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RotateRight.MouseLeave
        RotateRight.BackgroundImage = My.Resources.RotateRight
    End Sub

    Private Sub Options_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseEnter
        Options.BackgroundImage = My.Resources.OptionsHover
    End Sub

    Private Sub Options_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Options.MouseLeave
        Options.BackgroundImage = My.Resources.Options
    End Sub

    Private Sub Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Options.Click
        ' Sets CurrentlyPortrait to -1, places the Settings form where this form stands, shows it
        ' and hides this one. TickClearCookies is hidden only after Show has run.
        CurrentlyPortrait = -1
        Settings.StartPosition = FormStartPosition.Manual
        Settings.Location = Me.Location
        Settings.Show()
        Me.Hide()
        Settings.TickClearCookies.Hide()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs on every repaint of the bar, so the search box shows the provider name again whenever
    ''' the panel is redrawn, unless the user is typing in it.
    ''' </summary>
    Private Sub AddressBarPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles AddressBarPanel.Paint
        If TextBox2.Focused = False Then TextBox2.Text = My.Settings.SearchProviderName
        ' The settings are written to storage on every repaint of the bar.
        My.Settings.Save()
    End Sub

    Private Sub RotateLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateLeft.Click
        ' The flag is left unchanged here. -1 picks the right-hand landscape image and 0 picks the
        ' plain one, unlike RotateRight_Click, which flips the flag.
        If OppositeOrientation = -1 Then
            Form2.BackgroundImage = My.Resources.BackImageLandscapeRight
            OppositeOrientation = -1
        Else
            Form2.BackgroundImage = My.Resources.BackImageLandscape
            OppositeOrientation = 0
        End If
        ' The current address is kept in CurrentURL, and Form2 reopens it with the header.
        My.Settings.CurrentURL = WebBrowser1.Url.ToString
        Form2.WebBrowser1.Navigate(My.Settings.CurrentURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        Form2.StartPosition = FormStartPosition.Manual
        ' Point takes Integers, so the Double sums are rounded to even. With X = 300, 300 - 145.5
        ' = 154.5 becomes 154; with X = 301, 155.5 becomes 156. With Y = 200, 345.5 becomes 346.
        Form2.Location = New Point(Me.Location.X - 145.5, Me.Location.Y + 145.5)
        Form2.Show()
        Me.Hide()
    End Sub

    Private Sub RotateRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotateRight.Click
        ' Flips the orientation: -1 becomes 0 with the plain landscape image, and 0 becomes -1
        ' with the right-hand image.
        If OppositeOrientation = -1 Then
            Form2.BackgroundImage = My.Resources.BackImageLandscape
            OppositeOrientation = 0
        Else
            Form2.BackgroundImage = My.Resources.BackImageLandscapeRight
            OppositeOrientation = -1
        End If
        My.Settings.CurrentURL = WebBrowser1.Url.ToString
        Form2.WebBrowser1.Navigate(My.Settings.CurrentURL, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
        Form2.StartPosition = FormStartPosition.Manual
        Form2.Location = New Point(Me.Location.X - 145.5, Me.Location.Y + 145.5)
        Form2.Show()
        Me.Hide()
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser1.Navigated

        ' Sets the flag after each navigation, so the next request started inside the page is sent
        ' again with the header.
        userisclickinglink = True

    End Sub

    ''' <summary>
    ''' Rewrites a navigation only while the flag is set: the request is cancelled and sent again,
    ''' to the same frame, with the configured User-Agent header. The flag is cleared first so the
    ''' resent request and later Navigating events pass through until Navigated or
    ''' DocumentCompleted sets it again.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        If userisclickinglink = True Then
            userisclickinglink = False
            e.Cancel = True
            WebBrowser1.Navigate(e.Url, e.TargetFrameName, Nothing, "User-Agent:" & My.Settings.UserAgent)
        End If

    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        WebBrowser1.GoBack()
        ' The flag is set after GoBack has been called.
        userisclickinglink = True
    End Sub

    Private Sub ForwardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        WebBrowser1.GoForward()
        userisclickinglink = True
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        ' Cleared so that this reload, which already carries the header, passes through the
        ' Navigating handler untouched.
        userisclickinglink = False
        WebBrowser1.Navigate(WebBrowser1.Url, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
    End Sub

    Private Sub Bookmark1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bookmark1.Click
        ' CurrentlyPortrait = -1, set by the Bookmarks and Options buttons, keeps the page in this
        ' form. Otherwise the page opens in Form2, with the background picked from
        ' OppositeOrientation as in RotateLeft_Click.
        If CurrentlyPortrait = -1 Then
            WebBrowser1.Navigate(My.Settings.Bookmark1, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            BookmarksPanel.Hide()
        Else
            If OppositeOrientation = -1 Then
                Form2.BackgroundImage = My.Resources.BackImageLandscapeRight
                OppositeOrientation = -1
            Else
                Form2.BackgroundImage = My.Resources.BackImageLandscape
                OppositeOrientation = 0
            End If
            Form2.WebBrowser1.Navigate(My.Settings.Bookmark1, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            Form2.StartPosition = FormStartPosition.Manual
            Form2.Location = New Point(Me.Location.X - 145.5, Me.Location.Y + 145.5)
            Form2.Show()
            Me.Hide()
        End If
        ' Cleared after the Navigate call has already run.
        userisclickinglink = False
    End Sub

    Private Sub Bookmark2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bookmark2.Click
        If CurrentlyPortrait = -1 Then
            WebBrowser1.Navigate(My.Settings.Bookmark2, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            BookmarksPanel.Hide()
        Else
            If OppositeOrientation = -1 Then
                Form2.BackgroundImage = My.Resources.BackImageLandscapeRight
                OppositeOrientation = -1
            Else
                Form2.BackgroundImage = My.Resources.BackImageLandscape
                OppositeOrientation = 0
            End If
            Form2.WebBrowser1.Navigate(My.Settings.Bookmark2, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            Form2.StartPosition = FormStartPosition.Manual
            Form2.Location = New Point(Me.Location.X - 145.5, Me.Location.Y + 145.5)
            Form2.Show()
            Me.Hide()
        End If
        userisclickinglink = False
    End Sub

    Private Sub Bookmark3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bookmark3.Click
        If CurrentlyPortrait = -1 Then
            WebBrowser1.Navigate(My.Settings.Bookmark3, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            BookmarksPanel.Hide()
        Else
            If OppositeOrientation = -1 Then
                Form2.BackgroundImage = My.Resources.BackImageLandscapeRight
                OppositeOrientation = -1
            Else
                Form2.BackgroundImage = My.Resources.BackImageLandscape
                OppositeOrientation = 0
            End If

            Form2.WebBrowser1.Navigate(My.Settings.Bookmark3, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            Form2.StartPosition = FormStartPosition.Manual
            Form2.Location = New Point(Me.Location.X - 145.5, Me.Location.Y + 145.5)
            Form2.Show()
            Me.Hide()
        End If
        userisclickinglink = False
    End Sub

    Private Sub Bookmark4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bookmark4.Click
        If CurrentlyPortrait = -1 Then
            ' In Bookmark4_Click the flag is cleared before Navigate, while the other three
            ' bookmark handlers clear it afterwards.
            userisclickinglink = False
            WebBrowser1.Navigate(My.Settings.Bookmark4, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            BookmarksPanel.Hide()
        Else
            If OppositeOrientation = -1 Then
                Form2.BackgroundImage = My.Resources.BackImageLandscapeRight
                OppositeOrientation = -1
            Else
                Form2.BackgroundImage = My.Resources.BackImageLandscape
                OppositeOrientation = 0
            End If
            userisclickinglink = False
            Form2.WebBrowser1.Navigate(My.Settings.Bookmark4, Nothing, Nothing, "User-Agent:" & My.Settings.UserAgent)
            Form2.StartPosition = FormStartPosition.Manual
            Form2.Location = New Point(Me.Location.X - 145.5, Me.Location.Y + 145.5)
            Form2.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub NewBookmarkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewBookmarkButton.Click
        ' Stores the address box text in the first empty slot. Deletes shift the slots up, so
        ' UsedBookmarks also names the next free slot: 0 fills Bookmark1 and becomes 1, and so on
        ' up to 4. At 4 a message is shown and nothing is stored.
        If My.Settings.UsedBookmarks = 0 Then
            My.Settings.Bookmark1 = TextBox1.Text
            My.Settings.UsedBookmarks = 1
            PanelAddBookmark.Hide()
        Else

            If My.Settings.UsedBookmarks = 1 Then
                My.Settings.Bookmark2 = TextBox1.Text
                My.Settings.UsedBookmarks = 2
                PanelAddBookmark.Hide()
            Else

                If My.Settings.UsedBookmarks = 2 Then
                    My.Settings.Bookmark3 = TextBox1.Text
                    My.Settings.UsedBookmarks = 3
                    PanelAddBookmark.Hide()
                Else

                    If My.Settings.UsedBookmarks = 3 Then
                        My.Settings.Bookmark4 = TextBox1.Text
                        My.Settings.UsedBookmarks = 4
                        PanelAddBookmark.Hide()
                    Else
                        If My.Settings.UsedBookmarks = 4 Then
                            MsgBox("You have used all four of the possible bookmarks, delete one and try again.")
                            PanelAddBookmark.Hide()
                        End If

                    End If

                End If

            End If


        End If

        ' Saves on every path, the full case included.
        My.Settings.Save()

    End Sub

    Private Sub Close1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close1.Click
        ' The count never drops below 0. Slots 2 to 4 then move up one place and slot 4 is
        ' emptied, so the filled slots stay contiguous from Bookmark1 and the labels match the
        ' settings.
        If My.Settings.UsedBookmarks > 0 Then
            My.Settings.UsedBookmarks = My.Settings.UsedBookmarks - 1
        End If
        My.Settings.Bookmark1 = My.Settings.Bookmark2
        Bookmark1.Text = Bookmark2.Text

        My.Settings.Bookmark2 = My.Settings.Bookmark3
        Bookmark2.Text = Bookmark3.Text

        My.Settings.Bookmark3 = My.Settings.Bookmark4
        Bookmark3.Text = Bookmark4.Text

        My.Settings.Bookmark4 = ""
        Bookmark4.Text = ""

        ' Hides the delete buttons past the new count. For example, a count of 3 drops to 2 and
        ' Close3 and Close4 are hidden.
        If My.Settings.UsedBookmarks = 0 Then
            Close4.Hide()
            Close3.Hide()
            Close2.Hide()
            Close1.Hide()
        End If

        If My.Settings.UsedBookmarks = 1 Then
            Close4.Hide()
            Close3.Hide()
            Close2.Hide()
        End If

        If My.Settings.UsedBookmarks = 2 Then
            Close4.Hide()
            Close3.Hide()
        End If

        If My.Settings.UsedBookmarks = 3 Then
            Close4.Hide()
        End If

        My.Settings.Save()
    End Sub

    Private Sub Close2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close2.Click
        ' Same shift as Close1_Click, starting at slot 2. There is no branch for a count of 0, so
        ' Close1 stays as it was in that case.
        If My.Settings.UsedBookmarks > 0 Then
            My.Settings.UsedBookmarks = My.Settings.UsedBookmarks - 1
        End If

        My.Settings.Bookmark2 = My.Settings.Bookmark3
        Bookmark2.Text = Bookmark3.Text

        My.Settings.Bookmark3 = My.Settings.Bookmark4
        Bookmark3.Text = Bookmark4.Text

        My.Settings.Bookmark4 = ""
        Bookmark4.Text = ""

        If My.Settings.UsedBookmarks = 1 Then
            Close4.Hide()
            Close3.Hide()
            Close2.Hide()
        End If

        If My.Settings.UsedBookmarks = 2 Then
            Close4.Hide()
            Close3.Hide()
        End If

        If My.Settings.UsedBookmarks = 3 Then
            Close4.Hide()
        End If

        My.Settings.Save()
    End Sub

    Private Sub Close3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close3.Click
        If My.Settings.UsedBookmarks > 0 Then
            My.Settings.UsedBookmarks = My.Settings.UsedBookmarks - 1
        End If

        My.Settings.Bookmark3 = My.Settings.Bookmark4
        Bookmark3.Text = Bookmark4.Text

        My.Settings.Bookmark4 = ""
        Bookmark4.Text = ""

        If My.Settings.UsedBookmarks = 1 Then
            Close4.Hide()
            Close3.Hide()
            Close2.Hide()
        End If

        If My.Settings.UsedBookmarks = 2 Then
            Close4.Hide()
            Close3.Hide()
        End If

        If My.Settings.UsedBookmarks = 3 Then
            Close4.Hide()
        End If

        My.Settings.Save()
    End Sub

    Private Sub Close4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close4.Click
        ' Slot 4 is the last slot, so it is emptied without shifting anything.
        If My.Settings.UsedBookmarks > 0 Then
            My.Settings.UsedBookmarks = My.Settings.UsedBookmarks - 1
        End If

        My.Settings.Bookmark4 = ""
        Bookmark4.Text = ""

        Close4.Hide()

        My.Settings.Save()
    End Sub

    Private Sub Minimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Minimize.Click

        ' Minimizes only from the Normal state, so a maximized window is left as it is.
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Minimized
        End If

    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so the control's default handling of new windows applies.
    ''' </summary>
    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser1.NewWindow

    End Sub

    ''' <summary>
    ''' The empty body is normal for DllImport: calls go to the user32 export of the same name.
    ''' Passing Nothing as the class name matches windows of any class.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("User32.dll")> _
    Public Shared Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    End Function

    ''' <summary>
    ''' Used by Timer1_Tick to make the dialog the foreground window, so that SendWait reaches it.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("User32.dll")> _
    Public Shared Function SetForegroundWindow(ByVal Hwnd As IntPtr) As Boolean

    End Function

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' "hh:mm tt" gives a 12-hour clock with an AM/PM marker: 2:05 in the afternoon shows as
        ' "02:05 PM".
        Label2.Text = Now.ToString("hh:mm tt")
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Stopped before ShowDialog, because the modal loop keeps processing messages and the
        ' timer would otherwise tick again while the dialog is open.
        Timer3.Stop()

        BingWindow.StartPosition = FormStartPosition.Manual
        ' Places BingWindow 36 pixels right of and 120 below this form's corner, then shows it
        ' modally until it closes.
        BingWindow.Location = New Point(Me.Location.X + 36, Me.Location.Y + 120)
        BingWindow.ShowDialog()

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Resets AlreadyOpened and saves it, so the next Load repeats the first-run registry
        ' check.
        My.Settings.AlreadyOpened = False
        My.Settings.Save()

    End Sub
End Class
