<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BookmarksPanel = New System.Windows.Forms.Panel()
        Me.Close4 = New System.Windows.Forms.PictureBox()
        Me.Close3 = New System.Windows.Forms.PictureBox()
        Me.Close2 = New System.Windows.Forms.PictureBox()
        Me.Close1 = New System.Windows.Forms.PictureBox()
        Me.Bookmark4 = New System.Windows.Forms.Label()
        Me.Bookmark3 = New System.Windows.Forms.Label()
        Me.Bookmark2 = New System.Windows.Forms.Label()
        Me.Bookmark1 = New System.Windows.Forms.Label()
        Me.EditBookmarks = New System.Windows.Forms.PictureBox()
        Me.DoneBookmarks = New System.Windows.Forms.PictureBox()
        Me.BottomBarPanel = New System.Windows.Forms.Panel()
        Me.BookmarksButton = New System.Windows.Forms.Panel()
        Me.BackButton = New System.Windows.Forms.PictureBox()
        Me.ForwardButton = New System.Windows.Forms.PictureBox()
        Me.AddBookmarkButton = New System.Windows.Forms.Panel()
        Me.PanelAddBookmark = New System.Windows.Forms.Panel()
        Me.NewBookmarkButton = New System.Windows.Forms.PictureBox()
        Me.CancelAddBookmark = New System.Windows.Forms.PictureBox()
        Me.AddressBarPanel = New System.Windows.Forms.Panel()
        Me.RefreshButton = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.KeyboardGOOGLEPanel = New System.Windows.Forms.Panel()
        Me.KeySpace = New System.Windows.Forms.PictureBox()
        Me.KeyGoogle = New System.Windows.Forms.PictureBox()
        Me.KeyboardURLPanel = New System.Windows.Forms.Panel()
        Me.KeyGo = New System.Windows.Forms.PictureBox()
        Me.KeyCom = New System.Windows.Forms.PictureBox()
        Me.KeySlash = New System.Windows.Forms.PictureBox()
        Me.KeyDot = New System.Windows.Forms.PictureBox()
        Me.KeysPanel = New System.Windows.Forms.Panel()
        Me.KeyT = New System.Windows.Forms.PictureBox()
        Me.KeyDelete = New System.Windows.Forms.PictureBox()
        Me.KeyK = New System.Windows.Forms.PictureBox()
        Me.KeyQ = New System.Windows.Forms.PictureBox()
        Me.KeyW = New System.Windows.Forms.PictureBox()
        Me.KeyE = New System.Windows.Forms.PictureBox()
        Me.KeyM = New System.Windows.Forms.PictureBox()
        Me.KeyR = New System.Windows.Forms.PictureBox()
        Me.KeyN = New System.Windows.Forms.PictureBox()
        Me.KeyY = New System.Windows.Forms.PictureBox()
        Me.KeyB = New System.Windows.Forms.PictureBox()
        Me.KeyU = New System.Windows.Forms.PictureBox()
        Me.KeyV = New System.Windows.Forms.PictureBox()
        Me.KeyI = New System.Windows.Forms.PictureBox()
        Me.KeyC = New System.Windows.Forms.PictureBox()
        Me.KeyO = New System.Windows.Forms.PictureBox()
        Me.KeyX = New System.Windows.Forms.PictureBox()
        Me.KeyP = New System.Windows.Forms.PictureBox()
        Me.KeyZ = New System.Windows.Forms.PictureBox()
        Me.KeyA = New System.Windows.Forms.PictureBox()
        Me.KeyL = New System.Windows.Forms.PictureBox()
        Me.KeyS = New System.Windows.Forms.PictureBox()
        Me.KeyJ = New System.Windows.Forms.PictureBox()
        Me.KeyD = New System.Windows.Forms.PictureBox()
        Me.KeyH = New System.Windows.Forms.PictureBox()
        Me.KeyF = New System.Windows.Forms.PictureBox()
        Me.KeyG = New System.Windows.Forms.PictureBox()
        Me.KeyboardNORMALPanel = New System.Windows.Forms.Panel()
        Me.KeySpace2 = New System.Windows.Forms.PictureBox()
        Me.KeyReturn = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Mover = New System.Windows.Forms.PictureBox()
        Me.Options = New System.Windows.Forms.PictureBox()
        Me.RotateRight = New System.Windows.Forms.PictureBox()
        Me.RotateLeft = New System.Windows.Forms.PictureBox()
        Me.Minimize = New System.Windows.Forms.PictureBox()
        Me.CloseButton = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.BookmarksPanel.SuspendLayout()
        CType(Me.Close4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Close3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Close2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Close1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditBookmarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DoneBookmarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomBarPanel.SuspendLayout()
        CType(Me.BackButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForwardButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAddBookmark.SuspendLayout()
        CType(Me.NewBookmarkButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelAddBookmark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddressBarPanel.SuspendLayout()
        CType(Me.RefreshButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeyboardGOOGLEPanel.SuspendLayout()
        CType(Me.KeySpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyGoogle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeyboardURLPanel.SuspendLayout()
        CType(Me.KeyGo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeySlash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyDot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeysPanel.SuspendLayout()
        CType(Me.KeyT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeyboardNORMALPanel.SuspendLayout()
        CType(Me.KeySpace2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Mover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RotateRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RotateLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Minimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.BookmarksPanel)
        Me.Panel1.Controls.Add(Me.BottomBarPanel)
        Me.Panel1.Controls.Add(Me.PanelAddBookmark)
        Me.Panel1.Controls.Add(Me.AddressBarPanel)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Location = New System.Drawing.Point(36, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 480)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(130, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 18)
        Me.Label2.TabIndex = 37
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BookmarksPanel
        '
        Me.BookmarksPanel.BackgroundImage = CType(resources.GetObject("BookmarksPanel.BackgroundImage"), System.Drawing.Image)
        Me.BookmarksPanel.Controls.Add(Me.Close4)
        Me.BookmarksPanel.Controls.Add(Me.Close3)
        Me.BookmarksPanel.Controls.Add(Me.Close2)
        Me.BookmarksPanel.Controls.Add(Me.Close1)
        Me.BookmarksPanel.Controls.Add(Me.Bookmark4)
        Me.BookmarksPanel.Controls.Add(Me.Bookmark3)
        Me.BookmarksPanel.Controls.Add(Me.Bookmark2)
        Me.BookmarksPanel.Controls.Add(Me.Bookmark1)
        Me.BookmarksPanel.Controls.Add(Me.EditBookmarks)
        Me.BookmarksPanel.Controls.Add(Me.DoneBookmarks)
        Me.BookmarksPanel.Location = New System.Drawing.Point(0, 20)
        Me.BookmarksPanel.Name = "BookmarksPanel"
        Me.BookmarksPanel.Size = New System.Drawing.Size(320, 460)
        Me.BookmarksPanel.TabIndex = 5
        Me.BookmarksPanel.Visible = False
        '
        'Close4
        '
        Me.Close4.BackColor = System.Drawing.Color.Transparent
        Me.Close4.BackgroundImage = CType(resources.GetObject("Close4.BackgroundImage"), System.Drawing.Image)
        Me.Close4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Close4.Location = New System.Drawing.Point(12, 184)
        Me.Close4.Name = "Close4"
        Me.Close4.Size = New System.Drawing.Size(30, 30)
        Me.Close4.TabIndex = 41
        Me.Close4.TabStop = False
        Me.Close4.Visible = False
        '
        'Close3
        '
        Me.Close3.BackColor = System.Drawing.Color.Transparent
        Me.Close3.BackgroundImage = CType(resources.GetObject("Close3.BackgroundImage"), System.Drawing.Image)
        Me.Close3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Close3.Location = New System.Drawing.Point(12, 139)
        Me.Close3.Name = "Close3"
        Me.Close3.Size = New System.Drawing.Size(30, 30)
        Me.Close3.TabIndex = 40
        Me.Close3.TabStop = False
        Me.Close3.Visible = False
        '
        'Close2
        '
        Me.Close2.BackColor = System.Drawing.Color.Transparent
        Me.Close2.BackgroundImage = CType(resources.GetObject("Close2.BackgroundImage"), System.Drawing.Image)
        Me.Close2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Close2.Location = New System.Drawing.Point(12, 94)
        Me.Close2.Name = "Close2"
        Me.Close2.Size = New System.Drawing.Size(30, 30)
        Me.Close2.TabIndex = 39
        Me.Close2.TabStop = False
        Me.Close2.Visible = False
        '
        'Close1
        '
        Me.Close1.BackColor = System.Drawing.Color.Transparent
        Me.Close1.BackgroundImage = CType(resources.GetObject("Close1.BackgroundImage"), System.Drawing.Image)
        Me.Close1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Close1.Location = New System.Drawing.Point(11, 51)
        Me.Close1.Name = "Close1"
        Me.Close1.Size = New System.Drawing.Size(30, 30)
        Me.Close1.TabIndex = 38
        Me.Close1.TabStop = False
        Me.Close1.Visible = False
        '
        'Bookmark4
        '
        Me.Bookmark4.AutoSize = True
        Me.Bookmark4.BackColor = System.Drawing.Color.White
        Me.Bookmark4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bookmark4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bookmark4.ForeColor = System.Drawing.Color.Black
        Me.Bookmark4.Location = New System.Drawing.Point(45, 188)
        Me.Bookmark4.Name = "Bookmark4"
        Me.Bookmark4.Size = New System.Drawing.Size(0, 22)
        Me.Bookmark4.TabIndex = 37
        '
        'Bookmark3
        '
        Me.Bookmark3.AutoSize = True
        Me.Bookmark3.BackColor = System.Drawing.Color.White
        Me.Bookmark3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bookmark3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bookmark3.ForeColor = System.Drawing.Color.Black
        Me.Bookmark3.Location = New System.Drawing.Point(45, 143)
        Me.Bookmark3.Name = "Bookmark3"
        Me.Bookmark3.Size = New System.Drawing.Size(0, 22)
        Me.Bookmark3.TabIndex = 36
        '
        'Bookmark2
        '
        Me.Bookmark2.AutoSize = True
        Me.Bookmark2.BackColor = System.Drawing.Color.White
        Me.Bookmark2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bookmark2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bookmark2.ForeColor = System.Drawing.Color.Black
        Me.Bookmark2.Location = New System.Drawing.Point(45, 100)
        Me.Bookmark2.Name = "Bookmark2"
        Me.Bookmark2.Size = New System.Drawing.Size(0, 22)
        Me.Bookmark2.TabIndex = 35
        '
        'Bookmark1
        '
        Me.Bookmark1.AutoSize = True
        Me.Bookmark1.BackColor = System.Drawing.Color.White
        Me.Bookmark1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bookmark1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bookmark1.ForeColor = System.Drawing.Color.Black
        Me.Bookmark1.Location = New System.Drawing.Point(45, 55)
        Me.Bookmark1.Name = "Bookmark1"
        Me.Bookmark1.Size = New System.Drawing.Size(88, 22)
        Me.Bookmark1.TabIndex = 2
        Me.Bookmark1.Text = "Nortavio"
        '
        'EditBookmarks
        '
        Me.EditBookmarks.BackColor = System.Drawing.Color.Transparent
        Me.EditBookmarks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EditBookmarks.Location = New System.Drawing.Point(3, 422)
        Me.EditBookmarks.Name = "EditBookmarks"
        Me.EditBookmarks.Size = New System.Drawing.Size(58, 32)
        Me.EditBookmarks.TabIndex = 1
        Me.EditBookmarks.TabStop = False
        '
        'DoneBookmarks
        '
        Me.DoneBookmarks.BackColor = System.Drawing.Color.Transparent
        Me.DoneBookmarks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoneBookmarks.Location = New System.Drawing.Point(261, 7)
        Me.DoneBookmarks.Name = "DoneBookmarks"
        Me.DoneBookmarks.Size = New System.Drawing.Size(58, 32)
        Me.DoneBookmarks.TabIndex = 0
        Me.DoneBookmarks.TabStop = False
        '
        'BottomBarPanel
        '
        Me.BottomBarPanel.BackColor = System.Drawing.Color.Transparent
        Me.BottomBarPanel.BackgroundImage = CType(resources.GetObject("BottomBarPanel.BackgroundImage"), System.Drawing.Image)
        Me.BottomBarPanel.Controls.Add(Me.BookmarksButton)
        Me.BottomBarPanel.Controls.Add(Me.BackButton)
        Me.BottomBarPanel.Controls.Add(Me.ForwardButton)
        Me.BottomBarPanel.Controls.Add(Me.AddBookmarkButton)
        Me.BottomBarPanel.Location = New System.Drawing.Point(0, 436)
        Me.BottomBarPanel.Name = "BottomBarPanel"
        Me.BottomBarPanel.Size = New System.Drawing.Size(320, 44)
        Me.BottomBarPanel.TabIndex = 2
        '
        'BookmarksButton
        '
        Me.BookmarksButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BookmarksButton.Location = New System.Drawing.Point(203, 4)
        Me.BookmarksButton.Name = "BookmarksButton"
        Me.BookmarksButton.Size = New System.Drawing.Size(40, 37)
        Me.BookmarksButton.TabIndex = 2
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Location = New System.Drawing.Point(11, 3)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(43, 40)
        Me.BackButton.TabIndex = 36
        Me.BackButton.TabStop = False
        '
        'ForwardButton
        '
        Me.ForwardButton.BackColor = System.Drawing.Color.Transparent
        Me.ForwardButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForwardButton.Location = New System.Drawing.Point(74, 4)
        Me.ForwardButton.Name = "ForwardButton"
        Me.ForwardButton.Size = New System.Drawing.Size(43, 40)
        Me.ForwardButton.TabIndex = 35
        Me.ForwardButton.TabStop = False
        '
        'AddBookmarkButton
        '
        Me.AddBookmarkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddBookmarkButton.Location = New System.Drawing.Point(141, 3)
        Me.AddBookmarkButton.Name = "AddBookmarkButton"
        Me.AddBookmarkButton.Size = New System.Drawing.Size(40, 37)
        Me.AddBookmarkButton.TabIndex = 1
        '
        'PanelAddBookmark
        '
        Me.PanelAddBookmark.BackgroundImage = CType(resources.GetObject("PanelAddBookmark.BackgroundImage"), System.Drawing.Image)
        Me.PanelAddBookmark.Controls.Add(Me.NewBookmarkButton)
        Me.PanelAddBookmark.Controls.Add(Me.CancelAddBookmark)
        Me.PanelAddBookmark.Location = New System.Drawing.Point(0, 176)
        Me.PanelAddBookmark.Name = "PanelAddBookmark"
        Me.PanelAddBookmark.Size = New System.Drawing.Size(320, 260)
        Me.PanelAddBookmark.TabIndex = 4
        Me.PanelAddBookmark.Visible = False
        '
        'NewBookmarkButton
        '
        Me.NewBookmarkButton.BackColor = System.Drawing.Color.Transparent
        Me.NewBookmarkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewBookmarkButton.Location = New System.Drawing.Point(23, 21)
        Me.NewBookmarkButton.Name = "NewBookmarkButton"
        Me.NewBookmarkButton.Size = New System.Drawing.Size(275, 41)
        Me.NewBookmarkButton.TabIndex = 2
        Me.NewBookmarkButton.TabStop = False
        '
        'CancelAddBookmark
        '
        Me.CancelAddBookmark.BackColor = System.Drawing.Color.Transparent
        Me.CancelAddBookmark.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelAddBookmark.Location = New System.Drawing.Point(15, 190)
        Me.CancelAddBookmark.Name = "CancelAddBookmark"
        Me.CancelAddBookmark.Size = New System.Drawing.Size(286, 52)
        Me.CancelAddBookmark.TabIndex = 0
        Me.CancelAddBookmark.TabStop = False
        '
        'AddressBarPanel
        '
        Me.AddressBarPanel.BackgroundImage = CType(resources.GetObject("AddressBarPanel.BackgroundImage"), System.Drawing.Image)
        Me.AddressBarPanel.Controls.Add(Me.RefreshButton)
        Me.AddressBarPanel.Controls.Add(Me.Label1)
        Me.AddressBarPanel.Controls.Add(Me.TextBox2)
        Me.AddressBarPanel.Controls.Add(Me.TextBox1)
        Me.AddressBarPanel.Location = New System.Drawing.Point(0, 20)
        Me.AddressBarPanel.Name = "AddressBarPanel"
        Me.AddressBarPanel.Size = New System.Drawing.Size(320, 60)
        Me.AddressBarPanel.TabIndex = 1
        Me.AddressBarPanel.Visible = False
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.Transparent
        Me.RefreshButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshButton.Location = New System.Drawing.Point(178, 22)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(25, 28)
        Me.RefreshButton.TabIndex = 6
        Me.RefreshButton.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(319, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.DarkGray
        Me.TextBox2.Location = New System.Drawing.Point(224, 28)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(84, 19)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "Google"
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(12, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(164, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "http://www.google.com"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 20)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(320, 416)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.Url = New System.Uri("http://www.bing.com", System.UriKind.Absolute)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'KeyboardGOOGLEPanel
        '
        Me.KeyboardGOOGLEPanel.BackColor = System.Drawing.Color.Transparent
        Me.KeyboardGOOGLEPanel.BackgroundImage = CType(resources.GetObject("KeyboardGOOGLEPanel.BackgroundImage"), System.Drawing.Image)
        Me.KeyboardGOOGLEPanel.Controls.Add(Me.KeySpace)
        Me.KeyboardGOOGLEPanel.Controls.Add(Me.KeyGoogle)
        Me.KeyboardGOOGLEPanel.Location = New System.Drawing.Point(36, 340)
        Me.KeyboardGOOGLEPanel.Name = "KeyboardGOOGLEPanel"
        Me.KeyboardGOOGLEPanel.Size = New System.Drawing.Size(320, 216)
        Me.KeyboardGOOGLEPanel.TabIndex = 31
        Me.KeyboardGOOGLEPanel.Visible = False
        '
        'KeySpace
        '
        Me.KeySpace.BackColor = System.Drawing.Color.Transparent
        Me.KeySpace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeySpace.Location = New System.Drawing.Point(81, 174)
        Me.KeySpace.Name = "KeySpace"
        Me.KeySpace.Size = New System.Drawing.Size(156, 38)
        Me.KeySpace.TabIndex = 31
        Me.KeySpace.TabStop = False
        '
        'KeyGoogle
        '
        Me.KeyGoogle.BackColor = System.Drawing.Color.Transparent
        Me.KeyGoogle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyGoogle.Location = New System.Drawing.Point(243, 174)
        Me.KeyGoogle.Name = "KeyGoogle"
        Me.KeyGoogle.Size = New System.Drawing.Size(74, 38)
        Me.KeyGoogle.TabIndex = 30
        Me.KeyGoogle.TabStop = False
        '
        'KeyboardURLPanel
        '
        Me.KeyboardURLPanel.BackColor = System.Drawing.Color.Transparent
        Me.KeyboardURLPanel.BackgroundImage = CType(resources.GetObject("KeyboardURLPanel.BackgroundImage"), System.Drawing.Image)
        Me.KeyboardURLPanel.Controls.Add(Me.KeyGo)
        Me.KeyboardURLPanel.Controls.Add(Me.KeyCom)
        Me.KeyboardURLPanel.Controls.Add(Me.KeySlash)
        Me.KeyboardURLPanel.Controls.Add(Me.KeyDot)
        Me.KeyboardURLPanel.Location = New System.Drawing.Point(36, 340)
        Me.KeyboardURLPanel.Name = "KeyboardURLPanel"
        Me.KeyboardURLPanel.Size = New System.Drawing.Size(320, 216)
        Me.KeyboardURLPanel.TabIndex = 3
        Me.KeyboardURLPanel.Visible = False
        '
        'KeyGo
        '
        Me.KeyGo.BackColor = System.Drawing.Color.Transparent
        Me.KeyGo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyGo.Location = New System.Drawing.Point(243, 174)
        Me.KeyGo.Name = "KeyGo"
        Me.KeyGo.Size = New System.Drawing.Size(74, 38)
        Me.KeyGo.TabIndex = 30
        Me.KeyGo.TabStop = False
        '
        'KeyCom
        '
        Me.KeyCom.BackColor = System.Drawing.Color.Transparent
        Me.KeyCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyCom.Location = New System.Drawing.Point(189, 174)
        Me.KeyCom.Name = "KeyCom"
        Me.KeyCom.Size = New System.Drawing.Size(50, 38)
        Me.KeyCom.TabIndex = 28
        Me.KeyCom.TabStop = False
        '
        'KeySlash
        '
        Me.KeySlash.BackColor = System.Drawing.Color.Transparent
        Me.KeySlash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeySlash.Location = New System.Drawing.Point(135, 174)
        Me.KeySlash.Name = "KeySlash"
        Me.KeySlash.Size = New System.Drawing.Size(50, 38)
        Me.KeySlash.TabIndex = 27
        Me.KeySlash.TabStop = False
        '
        'KeyDot
        '
        Me.KeyDot.BackColor = System.Drawing.Color.Transparent
        Me.KeyDot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyDot.Location = New System.Drawing.Point(83, 174)
        Me.KeyDot.Name = "KeyDot"
        Me.KeyDot.Size = New System.Drawing.Size(50, 38)
        Me.KeyDot.TabIndex = 26
        Me.KeyDot.TabStop = False
        '
        'KeysPanel
        '
        Me.KeysPanel.BackColor = System.Drawing.Color.Transparent
        Me.KeysPanel.BackgroundImage = CType(resources.GetObject("KeysPanel.BackgroundImage"), System.Drawing.Image)
        Me.KeysPanel.Controls.Add(Me.KeyT)
        Me.KeysPanel.Controls.Add(Me.KeyDelete)
        Me.KeysPanel.Controls.Add(Me.KeyK)
        Me.KeysPanel.Controls.Add(Me.KeyQ)
        Me.KeysPanel.Controls.Add(Me.KeyW)
        Me.KeysPanel.Controls.Add(Me.KeyE)
        Me.KeysPanel.Controls.Add(Me.KeyM)
        Me.KeysPanel.Controls.Add(Me.KeyR)
        Me.KeysPanel.Controls.Add(Me.KeyN)
        Me.KeysPanel.Controls.Add(Me.KeyY)
        Me.KeysPanel.Controls.Add(Me.KeyB)
        Me.KeysPanel.Controls.Add(Me.KeyU)
        Me.KeysPanel.Controls.Add(Me.KeyV)
        Me.KeysPanel.Controls.Add(Me.KeyI)
        Me.KeysPanel.Controls.Add(Me.KeyC)
        Me.KeysPanel.Controls.Add(Me.KeyO)
        Me.KeysPanel.Controls.Add(Me.KeyX)
        Me.KeysPanel.Controls.Add(Me.KeyP)
        Me.KeysPanel.Controls.Add(Me.KeyZ)
        Me.KeysPanel.Controls.Add(Me.KeyA)
        Me.KeysPanel.Controls.Add(Me.KeyL)
        Me.KeysPanel.Controls.Add(Me.KeyS)
        Me.KeysPanel.Controls.Add(Me.KeyJ)
        Me.KeysPanel.Controls.Add(Me.KeyD)
        Me.KeysPanel.Controls.Add(Me.KeyH)
        Me.KeysPanel.Controls.Add(Me.KeyF)
        Me.KeysPanel.Controls.Add(Me.KeyG)
        Me.KeysPanel.Location = New System.Drawing.Point(36, 340)
        Me.KeysPanel.Name = "KeysPanel"
        Me.KeysPanel.Size = New System.Drawing.Size(320, 168)
        Me.KeysPanel.TabIndex = 33
        Me.KeysPanel.Visible = False
        '
        'KeyT
        '
        Me.KeyT.BackColor = System.Drawing.Color.Transparent
        Me.KeyT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyT.Location = New System.Drawing.Point(131, 12)
        Me.KeyT.Name = "KeyT"
        Me.KeyT.Size = New System.Drawing.Size(27, 38)
        Me.KeyT.TabIndex = 5
        Me.KeyT.TabStop = False
        '
        'KeyDelete
        '
        Me.KeyDelete.BackColor = System.Drawing.Color.Transparent
        Me.KeyDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyDelete.Location = New System.Drawing.Point(279, 120)
        Me.KeyDelete.Name = "KeyDelete"
        Me.KeyDelete.Size = New System.Drawing.Size(38, 38)
        Me.KeyDelete.TabIndex = 29
        Me.KeyDelete.TabStop = False
        '
        'KeyK
        '
        Me.KeyK.BackColor = System.Drawing.Color.Transparent
        Me.KeyK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyK.Location = New System.Drawing.Point(243, 66)
        Me.KeyK.Name = "KeyK"
        Me.KeyK.Size = New System.Drawing.Size(27, 38)
        Me.KeyK.TabIndex = 0
        Me.KeyK.TabStop = False
        '
        'KeyQ
        '
        Me.KeyQ.BackColor = System.Drawing.Color.Transparent
        Me.KeyQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyQ.Location = New System.Drawing.Point(3, 12)
        Me.KeyQ.Name = "KeyQ"
        Me.KeyQ.Size = New System.Drawing.Size(27, 38)
        Me.KeyQ.TabIndex = 1
        Me.KeyQ.TabStop = False
        '
        'KeyW
        '
        Me.KeyW.BackColor = System.Drawing.Color.Transparent
        Me.KeyW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyW.Location = New System.Drawing.Point(34, 12)
        Me.KeyW.Name = "KeyW"
        Me.KeyW.Size = New System.Drawing.Size(27, 38)
        Me.KeyW.TabIndex = 2
        Me.KeyW.TabStop = False
        '
        'KeyE
        '
        Me.KeyE.BackColor = System.Drawing.Color.Transparent
        Me.KeyE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyE.Location = New System.Drawing.Point(67, 12)
        Me.KeyE.Name = "KeyE"
        Me.KeyE.Size = New System.Drawing.Size(27, 38)
        Me.KeyE.TabIndex = 3
        Me.KeyE.TabStop = False
        '
        'KeyM
        '
        Me.KeyM.BackColor = System.Drawing.Color.Transparent
        Me.KeyM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyM.Location = New System.Drawing.Point(243, 120)
        Me.KeyM.Name = "KeyM"
        Me.KeyM.Size = New System.Drawing.Size(27, 38)
        Me.KeyM.TabIndex = 25
        Me.KeyM.TabStop = False
        '
        'KeyR
        '
        Me.KeyR.BackColor = System.Drawing.Color.Transparent
        Me.KeyR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyR.Location = New System.Drawing.Point(99, 12)
        Me.KeyR.Name = "KeyR"
        Me.KeyR.Size = New System.Drawing.Size(27, 38)
        Me.KeyR.TabIndex = 4
        Me.KeyR.TabStop = False
        '
        'KeyN
        '
        Me.KeyN.BackColor = System.Drawing.Color.Transparent
        Me.KeyN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyN.Location = New System.Drawing.Point(210, 120)
        Me.KeyN.Name = "KeyN"
        Me.KeyN.Size = New System.Drawing.Size(27, 38)
        Me.KeyN.TabIndex = 24
        Me.KeyN.TabStop = False
        '
        'KeyY
        '
        Me.KeyY.BackColor = System.Drawing.Color.Transparent
        Me.KeyY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyY.Location = New System.Drawing.Point(163, 12)
        Me.KeyY.Name = "KeyY"
        Me.KeyY.Size = New System.Drawing.Size(27, 38)
        Me.KeyY.TabIndex = 6
        Me.KeyY.TabStop = False
        '
        'KeyB
        '
        Me.KeyB.BackColor = System.Drawing.Color.Transparent
        Me.KeyB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyB.Location = New System.Drawing.Point(179, 120)
        Me.KeyB.Name = "KeyB"
        Me.KeyB.Size = New System.Drawing.Size(27, 38)
        Me.KeyB.TabIndex = 23
        Me.KeyB.TabStop = False
        '
        'KeyU
        '
        Me.KeyU.BackColor = System.Drawing.Color.Transparent
        Me.KeyU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyU.Location = New System.Drawing.Point(195, 12)
        Me.KeyU.Name = "KeyU"
        Me.KeyU.Size = New System.Drawing.Size(27, 38)
        Me.KeyU.TabIndex = 7
        Me.KeyU.TabStop = False
        '
        'KeyV
        '
        Me.KeyV.BackColor = System.Drawing.Color.Transparent
        Me.KeyV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyV.Location = New System.Drawing.Point(146, 120)
        Me.KeyV.Name = "KeyV"
        Me.KeyV.Size = New System.Drawing.Size(27, 38)
        Me.KeyV.TabIndex = 22
        Me.KeyV.TabStop = False
        '
        'KeyI
        '
        Me.KeyI.BackColor = System.Drawing.Color.Transparent
        Me.KeyI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyI.Location = New System.Drawing.Point(226, 12)
        Me.KeyI.Name = "KeyI"
        Me.KeyI.Size = New System.Drawing.Size(27, 38)
        Me.KeyI.TabIndex = 8
        Me.KeyI.TabStop = False
        '
        'KeyC
        '
        Me.KeyC.BackColor = System.Drawing.Color.Transparent
        Me.KeyC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyC.Location = New System.Drawing.Point(115, 120)
        Me.KeyC.Name = "KeyC"
        Me.KeyC.Size = New System.Drawing.Size(27, 38)
        Me.KeyC.TabIndex = 21
        Me.KeyC.TabStop = False
        '
        'KeyO
        '
        Me.KeyO.BackColor = System.Drawing.Color.Transparent
        Me.KeyO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyO.Location = New System.Drawing.Point(259, 12)
        Me.KeyO.Name = "KeyO"
        Me.KeyO.Size = New System.Drawing.Size(27, 38)
        Me.KeyO.TabIndex = 9
        Me.KeyO.TabStop = False
        '
        'KeyX
        '
        Me.KeyX.BackColor = System.Drawing.Color.Transparent
        Me.KeyX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyX.Location = New System.Drawing.Point(83, 120)
        Me.KeyX.Name = "KeyX"
        Me.KeyX.Size = New System.Drawing.Size(27, 38)
        Me.KeyX.TabIndex = 20
        Me.KeyX.TabStop = False
        '
        'KeyP
        '
        Me.KeyP.BackColor = System.Drawing.Color.Transparent
        Me.KeyP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyP.Location = New System.Drawing.Point(290, 12)
        Me.KeyP.Name = "KeyP"
        Me.KeyP.Size = New System.Drawing.Size(27, 38)
        Me.KeyP.TabIndex = 10
        Me.KeyP.TabStop = False
        '
        'KeyZ
        '
        Me.KeyZ.BackColor = System.Drawing.Color.Transparent
        Me.KeyZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyZ.Location = New System.Drawing.Point(51, 120)
        Me.KeyZ.Name = "KeyZ"
        Me.KeyZ.Size = New System.Drawing.Size(27, 38)
        Me.KeyZ.TabIndex = 19
        Me.KeyZ.TabStop = False
        '
        'KeyA
        '
        Me.KeyA.BackColor = System.Drawing.Color.Transparent
        Me.KeyA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyA.Location = New System.Drawing.Point(18, 66)
        Me.KeyA.Name = "KeyA"
        Me.KeyA.Size = New System.Drawing.Size(27, 38)
        Me.KeyA.TabIndex = 11
        Me.KeyA.TabStop = False
        '
        'KeyL
        '
        Me.KeyL.BackColor = System.Drawing.Color.Transparent
        Me.KeyL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyL.Location = New System.Drawing.Point(275, 66)
        Me.KeyL.Name = "KeyL"
        Me.KeyL.Size = New System.Drawing.Size(27, 38)
        Me.KeyL.TabIndex = 18
        Me.KeyL.TabStop = False
        '
        'KeyS
        '
        Me.KeyS.BackColor = System.Drawing.Color.Transparent
        Me.KeyS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyS.Location = New System.Drawing.Point(51, 66)
        Me.KeyS.Name = "KeyS"
        Me.KeyS.Size = New System.Drawing.Size(27, 38)
        Me.KeyS.TabIndex = 12
        Me.KeyS.TabStop = False
        '
        'KeyJ
        '
        Me.KeyJ.BackColor = System.Drawing.Color.Transparent
        Me.KeyJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyJ.Location = New System.Drawing.Point(210, 66)
        Me.KeyJ.Name = "KeyJ"
        Me.KeyJ.Size = New System.Drawing.Size(27, 38)
        Me.KeyJ.TabIndex = 17
        Me.KeyJ.TabStop = False
        '
        'KeyD
        '
        Me.KeyD.BackColor = System.Drawing.Color.Transparent
        Me.KeyD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyD.Location = New System.Drawing.Point(83, 66)
        Me.KeyD.Name = "KeyD"
        Me.KeyD.Size = New System.Drawing.Size(27, 38)
        Me.KeyD.TabIndex = 13
        Me.KeyD.TabStop = False
        '
        'KeyH
        '
        Me.KeyH.BackColor = System.Drawing.Color.Transparent
        Me.KeyH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyH.Location = New System.Drawing.Point(179, 66)
        Me.KeyH.Name = "KeyH"
        Me.KeyH.Size = New System.Drawing.Size(27, 38)
        Me.KeyH.TabIndex = 16
        Me.KeyH.TabStop = False
        '
        'KeyF
        '
        Me.KeyF.BackColor = System.Drawing.Color.Transparent
        Me.KeyF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyF.Location = New System.Drawing.Point(115, 66)
        Me.KeyF.Name = "KeyF"
        Me.KeyF.Size = New System.Drawing.Size(27, 38)
        Me.KeyF.TabIndex = 14
        Me.KeyF.TabStop = False
        '
        'KeyG
        '
        Me.KeyG.BackColor = System.Drawing.Color.Transparent
        Me.KeyG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyG.Location = New System.Drawing.Point(146, 66)
        Me.KeyG.Name = "KeyG"
        Me.KeyG.Size = New System.Drawing.Size(27, 38)
        Me.KeyG.TabIndex = 15
        Me.KeyG.TabStop = False
        '
        'KeyboardNORMALPanel
        '
        Me.KeyboardNORMALPanel.BackColor = System.Drawing.Color.Black
        Me.KeyboardNORMALPanel.BackgroundImage = CType(resources.GetObject("KeyboardNORMALPanel.BackgroundImage"), System.Drawing.Image)
        Me.KeyboardNORMALPanel.Controls.Add(Me.KeySpace2)
        Me.KeyboardNORMALPanel.Controls.Add(Me.KeyReturn)
        Me.KeyboardNORMALPanel.Location = New System.Drawing.Point(36, 340)
        Me.KeyboardNORMALPanel.Name = "KeyboardNORMALPanel"
        Me.KeyboardNORMALPanel.Size = New System.Drawing.Size(320, 216)
        Me.KeyboardNORMALPanel.TabIndex = 32
        Me.KeyboardNORMALPanel.Visible = False
        '
        'KeySpace2
        '
        Me.KeySpace2.BackColor = System.Drawing.Color.Transparent
        Me.KeySpace2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeySpace2.Location = New System.Drawing.Point(83, 174)
        Me.KeySpace2.Name = "KeySpace2"
        Me.KeySpace2.Size = New System.Drawing.Size(154, 38)
        Me.KeySpace2.TabIndex = 32
        Me.KeySpace2.TabStop = False
        '
        'KeyReturn
        '
        Me.KeyReturn.BackColor = System.Drawing.Color.Transparent
        Me.KeyReturn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KeyReturn.Location = New System.Drawing.Point(243, 174)
        Me.KeyReturn.Name = "KeyReturn"
        Me.KeyReturn.Size = New System.Drawing.Size(74, 38)
        Me.KeyReturn.TabIndex = 31
        Me.KeyReturn.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Mover)
        Me.Panel2.Controls.Add(Me.Options)
        Me.Panel2.Controls.Add(Me.RotateRight)
        Me.Panel2.Controls.Add(Me.RotateLeft)
        Me.Panel2.Controls.Add(Me.Minimize)
        Me.Panel2.Controls.Add(Me.CloseButton)
        Me.Panel2.Location = New System.Drawing.Point(395, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(28, 120)
        Me.Panel2.TabIndex = 34
        '
        'Mover
        '
        Me.Mover.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Mover.BackgroundImage = CType(resources.GetObject("Mover.BackgroundImage"), System.Drawing.Image)
        Me.Mover.Location = New System.Drawing.Point(0, 106)
        Me.Mover.Name = "Mover"
        Me.Mover.Size = New System.Drawing.Size(27, 13)
        Me.Mover.TabIndex = 5
        Me.Mover.TabStop = False
        '
        'Options
        '
        Me.Options.BackgroundImage = My.Resources.Resources.Options
        Me.Options.Location = New System.Drawing.Point(3, 82)
        Me.Options.Name = "Options"
        Me.Options.Size = New System.Drawing.Size(22, 22)
        Me.Options.TabIndex = 4
        Me.Options.TabStop = False
        '
        'RotateRight
        '
        Me.RotateRight.BackgroundImage = My.Resources.Resources.RotateRight
        Me.RotateRight.Location = New System.Drawing.Point(3, 60)
        Me.RotateRight.Name = "RotateRight"
        Me.RotateRight.Size = New System.Drawing.Size(22, 22)
        Me.RotateRight.TabIndex = 3
        Me.RotateRight.TabStop = False
        '
        'RotateLeft
        '
        Me.RotateLeft.BackgroundImage = CType(resources.GetObject("RotateLeft.BackgroundImage"), System.Drawing.Image)
        Me.RotateLeft.Location = New System.Drawing.Point(3, 39)
        Me.RotateLeft.Name = "RotateLeft"
        Me.RotateLeft.Size = New System.Drawing.Size(22, 22)
        Me.RotateLeft.TabIndex = 2
        Me.RotateLeft.TabStop = False
        '
        'Minimize
        '
        Me.Minimize.BackgroundImage = My.Resources.Resources.Minimize
        Me.Minimize.Location = New System.Drawing.Point(3, 20)
        Me.Minimize.Name = "Minimize"
        Me.Minimize.Size = New System.Drawing.Size(22, 22)
        Me.Minimize.TabIndex = 1
        Me.Minimize.TabStop = False
        '
        'CloseButton
        '
        Me.CloseButton.BackgroundImage = My.Resources.Resources.Close
        Me.CloseButton.Location = New System.Drawing.Point(3, 1)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(22, 22)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.BackgroundImage = My.Resources.Resources.BackImage
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(427, 718)
        Me.Controls.Add(Me.KeyboardURLPanel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.KeysPanel)
        Me.Controls.Add(Me.KeyboardGOOGLEPanel)
        Me.Controls.Add(Me.KeyboardNORMALPanel)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.LavenderBlush
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iPhone Drift"
        Me.TransparencyKey = System.Drawing.Color.LavenderBlush
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.BookmarksPanel.ResumeLayout(False)
        Me.BookmarksPanel.PerformLayout()
        CType(Me.Close4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Close3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Close2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Close1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditBookmarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoneBookmarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomBarPanel.ResumeLayout(False)
        CType(Me.BackButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForwardButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAddBookmark.ResumeLayout(False)
        CType(Me.NewBookmarkButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelAddBookmark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddressBarPanel.ResumeLayout(False)
        Me.AddressBarPanel.PerformLayout()
        CType(Me.RefreshButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeyboardGOOGLEPanel.ResumeLayout(False)
        CType(Me.KeySpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyGoogle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeyboardURLPanel.ResumeLayout(False)
        CType(Me.KeyGo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeySlash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyDot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeysPanel.ResumeLayout(False)
        CType(Me.KeyT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeyboardNORMALPanel.ResumeLayout(False)
        CType(Me.KeySpace2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyReturn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Mover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RotateRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RotateLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Minimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents AddressBarPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomBarPanel As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PanelAddBookmark As System.Windows.Forms.Panel
    Friend WithEvents AddBookmarkButton As System.Windows.Forms.Panel
    Friend WithEvents CancelAddBookmark As System.Windows.Forms.PictureBox
    Friend WithEvents BookmarksButton As System.Windows.Forms.Panel
    Friend WithEvents KeyboardURLPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BookmarksPanel As System.Windows.Forms.Panel
    Friend WithEvents EditBookmarks As System.Windows.Forms.PictureBox
    Friend WithEvents DoneBookmarks As System.Windows.Forms.PictureBox
    Friend WithEvents KeyDot As System.Windows.Forms.PictureBox
    Friend WithEvents KeySlash As System.Windows.Forms.PictureBox
    Friend WithEvents KeyCom As System.Windows.Forms.PictureBox
    Friend WithEvents KeyGo As System.Windows.Forms.PictureBox
    Friend WithEvents KeyboardGOOGLEPanel As System.Windows.Forms.Panel
    Friend WithEvents KeyGoogle As System.Windows.Forms.PictureBox
    Friend WithEvents KeySpace As System.Windows.Forms.PictureBox
    Friend WithEvents KeyboardNORMALPanel As System.Windows.Forms.Panel
    Friend WithEvents KeyReturn As System.Windows.Forms.PictureBox
    Friend WithEvents KeySpace2 As System.Windows.Forms.PictureBox
    Friend WithEvents KeysPanel As System.Windows.Forms.Panel
    Friend WithEvents KeyT As System.Windows.Forms.PictureBox
    Friend WithEvents KeyDelete As System.Windows.Forms.PictureBox
    Friend WithEvents KeyK As System.Windows.Forms.PictureBox
    Friend WithEvents KeyQ As System.Windows.Forms.PictureBox
    Friend WithEvents KeyW As System.Windows.Forms.PictureBox
    Friend WithEvents KeyE As System.Windows.Forms.PictureBox
    Friend WithEvents KeyM As System.Windows.Forms.PictureBox
    Friend WithEvents KeyR As System.Windows.Forms.PictureBox
    Friend WithEvents KeyN As System.Windows.Forms.PictureBox
    Friend WithEvents KeyY As System.Windows.Forms.PictureBox
    Friend WithEvents KeyB As System.Windows.Forms.PictureBox
    Friend WithEvents KeyU As System.Windows.Forms.PictureBox
    Friend WithEvents KeyV As System.Windows.Forms.PictureBox
    Friend WithEvents KeyI As System.Windows.Forms.PictureBox
    Friend WithEvents KeyC As System.Windows.Forms.PictureBox
    Friend WithEvents KeyO As System.Windows.Forms.PictureBox
    Friend WithEvents KeyX As System.Windows.Forms.PictureBox
    Friend WithEvents KeyP As System.Windows.Forms.PictureBox
    Friend WithEvents KeyZ As System.Windows.Forms.PictureBox
    Friend WithEvents KeyA As System.Windows.Forms.PictureBox
    Friend WithEvents KeyL As System.Windows.Forms.PictureBox
    Friend WithEvents KeyS As System.Windows.Forms.PictureBox
    Friend WithEvents KeyJ As System.Windows.Forms.PictureBox
    Friend WithEvents KeyD As System.Windows.Forms.PictureBox
    Friend WithEvents KeyH As System.Windows.Forms.PictureBox
    Friend WithEvents KeyF As System.Windows.Forms.PictureBox
    Friend WithEvents KeyG As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As System.Windows.Forms.PictureBox
    Friend WithEvents Options As System.Windows.Forms.PictureBox
    Friend WithEvents RotateRight As System.Windows.Forms.PictureBox
    Friend WithEvents RotateLeft As System.Windows.Forms.PictureBox
    Friend WithEvents Minimize As System.Windows.Forms.PictureBox
    Friend WithEvents Mover As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BackButton As System.Windows.Forms.PictureBox
    Friend WithEvents ForwardButton As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshButton As System.Windows.Forms.PictureBox
    Friend WithEvents Bookmark1 As System.Windows.Forms.Label
    Friend WithEvents Bookmark2 As System.Windows.Forms.Label
    Friend WithEvents Bookmark3 As System.Windows.Forms.Label
    Friend WithEvents Bookmark4 As System.Windows.Forms.Label
    Friend WithEvents NewBookmarkButton As System.Windows.Forms.PictureBox
    Friend WithEvents Close1 As System.Windows.Forms.PictureBox
    Friend WithEvents Close4 As System.Windows.Forms.PictureBox
    Friend WithEvents Close3 As System.Windows.Forms.PictureBox
    Friend WithEvents Close2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer

End Class
