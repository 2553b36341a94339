<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.AddressBarPanel = New System.Windows.Forms.Panel
        Me.RefreshButton = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Mover = New System.Windows.Forms.PictureBox
        Me.Options = New System.Windows.Forms.PictureBox
        Me.RotateRight = New System.Windows.Forms.PictureBox
        Me.RotateLeft = New System.Windows.Forms.PictureBox
        Me.Minimize = New System.Windows.Forms.PictureBox
        Me.CloseButton = New System.Windows.Forms.PictureBox
        Me.BottomBarPanel = New System.Windows.Forms.Panel
        Me.BookmarksButton = New System.Windows.Forms.PictureBox
        Me.PlusButton = New System.Windows.Forms.PictureBox
        Me.ForwardButton = New System.Windows.Forms.PictureBox
        Me.BackButton = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelAddBookmark = New System.Windows.Forms.Panel
        Me.NewBookmarkButton = New System.Windows.Forms.PictureBox
        Me.CancelBookmarkButton = New System.Windows.Forms.PictureBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.AddressBarPanel.SuspendLayout()
        CType(Me.RefreshButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Mover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RotateRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RotateLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Minimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomBarPanel.SuspendLayout()
        CType(Me.BookmarksButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlusButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForwardButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAddBookmark.SuspendLayout()
        CType(Me.NewBookmarkButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelBookmarkButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LavenderBlush
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.AddressBarPanel)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Location = New System.Drawing.Point(120, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 320)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(209, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 18)
        Me.Label2.TabIndex = 38
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.AddressBarPanel.Size = New System.Drawing.Size(480, 60)
        Me.AddressBarPanel.TabIndex = 1
        Me.AddressBarPanel.Visible = False
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.Transparent
        Me.RefreshButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshButton.Location = New System.Drawing.Point(280, 23)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(24, 28)
        Me.RefreshButton.TabIndex = 7
        Me.RefreshButton.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(474, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox2.Location = New System.Drawing.Point(323, 28)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(137, 19)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.TextBox1.Location = New System.Drawing.Point(12, 28)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(266, 19)
        Me.TextBox1.TabIndex = 0
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 20)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(480, 268)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("http://www.bing.com", System.UriKind.Absolute)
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
        Me.Panel2.Location = New System.Drawing.Point(727, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(28, 120)
        Me.Panel2.TabIndex = 35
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
        'BottomBarPanel
        '
        Me.BottomBarPanel.BackgroundImage = CType(resources.GetObject("BottomBarPanel.BackgroundImage"), System.Drawing.Image)
        Me.BottomBarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BottomBarPanel.Controls.Add(Me.BookmarksButton)
        Me.BottomBarPanel.Controls.Add(Me.PlusButton)
        Me.BottomBarPanel.Controls.Add(Me.ForwardButton)
        Me.BottomBarPanel.Controls.Add(Me.BackButton)
        Me.BottomBarPanel.Location = New System.Drawing.Point(120, 321)
        Me.BottomBarPanel.Name = "BottomBarPanel"
        Me.BottomBarPanel.Size = New System.Drawing.Size(480, 32)
        Me.BottomBarPanel.TabIndex = 2
        '
        'BookmarksButton
        '
        Me.BookmarksButton.BackColor = System.Drawing.Color.Transparent
        Me.BookmarksButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BookmarksButton.Location = New System.Drawing.Point(330, 1)
        Me.BookmarksButton.Name = "BookmarksButton"
        Me.BookmarksButton.Size = New System.Drawing.Size(28, 30)
        Me.BookmarksButton.TabIndex = 3
        Me.BookmarksButton.TabStop = False
        '
        'PlusButton
        '
        Me.PlusButton.BackColor = System.Drawing.Color.Transparent
        Me.PlusButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlusButton.Location = New System.Drawing.Point(226, 1)
        Me.PlusButton.Name = "PlusButton"
        Me.PlusButton.Size = New System.Drawing.Size(28, 30)
        Me.PlusButton.TabIndex = 2
        Me.PlusButton.TabStop = False
        '
        'ForwardButton
        '
        Me.ForwardButton.BackColor = System.Drawing.Color.Transparent
        Me.ForwardButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForwardButton.Location = New System.Drawing.Point(124, 1)
        Me.ForwardButton.Name = "ForwardButton"
        Me.ForwardButton.Size = New System.Drawing.Size(28, 30)
        Me.ForwardButton.TabIndex = 1
        Me.ForwardButton.TabStop = False
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Location = New System.Drawing.Point(19, 1)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(28, 30)
        Me.BackButton.TabIndex = 0
        Me.BackButton.TabStop = False
        '
        'PanelAddBookmark
        '
        Me.PanelAddBookmark.BackgroundImage = CType(resources.GetObject("PanelAddBookmark.BackgroundImage"), System.Drawing.Image)
        Me.PanelAddBookmark.Controls.Add(Me.NewBookmarkButton)
        Me.PanelAddBookmark.Controls.Add(Me.CancelBookmarkButton)
        Me.PanelAddBookmark.Location = New System.Drawing.Point(120, 93)
        Me.PanelAddBookmark.Name = "PanelAddBookmark"
        Me.PanelAddBookmark.Size = New System.Drawing.Size(480, 260)
        Me.PanelAddBookmark.TabIndex = 2
        Me.PanelAddBookmark.Visible = False
        '
        'NewBookmarkButton
        '
        Me.NewBookmarkButton.BackColor = System.Drawing.Color.Transparent
        Me.NewBookmarkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewBookmarkButton.Location = New System.Drawing.Point(20, 22)
        Me.NewBookmarkButton.Name = "NewBookmarkButton"
        Me.NewBookmarkButton.Size = New System.Drawing.Size(439, 46)
        Me.NewBookmarkButton.TabIndex = 1
        Me.NewBookmarkButton.TabStop = False
        '
        'CancelBookmarkButton
        '
        Me.CancelBookmarkButton.BackColor = System.Drawing.Color.Transparent
        Me.CancelBookmarkButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelBookmarkButton.Location = New System.Drawing.Point(20, 196)
        Me.CancelBookmarkButton.Name = "CancelBookmarkButton"
        Me.CancelBookmarkButton.Size = New System.Drawing.Size(439, 46)
        Me.CancelBookmarkButton.TabIndex = 0
        Me.CancelBookmarkButton.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.BackgroundImage = My.Resources.Resources.BackImageLandscape
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(756, 389)
        Me.Controls.Add(Me.PanelAddBookmark)
        Me.Controls.Add(Me.BottomBarPanel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iPhone Drift"
        Me.TransparencyKey = System.Drawing.Color.LavenderBlush
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.AddressBarPanel.ResumeLayout(False)
        Me.AddressBarPanel.PerformLayout()
        CType(Me.RefreshButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Mover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RotateRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RotateLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Minimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomBarPanel.ResumeLayout(False)
        CType(Me.BookmarksButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlusButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForwardButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAddBookmark.ResumeLayout(False)
        CType(Me.NewBookmarkButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelBookmarkButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Mover As System.Windows.Forms.PictureBox
    Friend WithEvents Options As System.Windows.Forms.PictureBox
    Friend WithEvents RotateRight As System.Windows.Forms.PictureBox
    Friend WithEvents RotateLeft As System.Windows.Forms.PictureBox
    Friend WithEvents Minimize As System.Windows.Forms.PictureBox
    Friend WithEvents CloseButton As System.Windows.Forms.PictureBox
    Friend WithEvents AddressBarPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomBarPanel As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PanelAddBookmark As System.Windows.Forms.Panel
    Friend WithEvents BookmarksButton As System.Windows.Forms.PictureBox
    Friend WithEvents PlusButton As System.Windows.Forms.PictureBox
    Friend WithEvents ForwardButton As System.Windows.Forms.PictureBox
    Friend WithEvents BackButton As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshButton As System.Windows.Forms.PictureBox
    Friend WithEvents CancelBookmarkButton As System.Windows.Forms.PictureBox
    Friend WithEvents NewBookmarkButton As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
