<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.LabelHomePage = New System.Windows.Forms.Label()
        Me.HomePage = New System.Windows.Forms.TextBox()
        Me.LabelOrientation = New System.Windows.Forms.Label()
        Me.Orientation = New System.Windows.Forms.ComboBox()
        Me.LabelSearchProviderName = New System.Windows.Forms.Label()
        Me.SearchProviderName = New System.Windows.Forms.TextBox()
        Me.LabelSearchProvider = New System.Windows.Forms.Label()
        Me.SearchProvider = New System.Windows.Forms.TextBox()
        Me.LabelSearchProviderEndURL = New System.Windows.Forms.Label()
        Me.SearchProviderEndURL = New System.Windows.Forms.TextBox()
        Me.LabelUserAgent = New System.Windows.Forms.Label()
        Me.UserAgent = New System.Windows.Forms.TextBox()
        Me.ClearCookies = New System.Windows.Forms.Button()
        Me.TickClearCookies = New System.Windows.Forms.PictureBox()
        Me.Finish = New System.Windows.Forms.PictureBox()
        CType(Me.TickClearCookies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Finish, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelHomePage
        '
        Me.LabelHomePage.AutoSize = True
        Me.LabelHomePage.Location = New System.Drawing.Point(20, 20)
        Me.LabelHomePage.Name = "LabelHomePage"
        Me.LabelHomePage.Text = "Home page"
        '
        'HomePage
        '
        Me.HomePage.Location = New System.Drawing.Point(20, 38)
        Me.HomePage.Name = "HomePage"
        Me.HomePage.Size = New System.Drawing.Size(280, 20)
        Me.HomePage.TabIndex = 0
        '
        'LabelOrientation
        '
        Me.LabelOrientation.AutoSize = True
        Me.LabelOrientation.Location = New System.Drawing.Point(20, 68)
        Me.LabelOrientation.Name = "LabelOrientation"
        Me.LabelOrientation.Text = "Start orientation"
        '
        'Orientation
        '
        Me.Orientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Orientation.Items.AddRange(New Object() {"Portrait", "Landscape"})
        Me.Orientation.Location = New System.Drawing.Point(20, 86)
        Me.Orientation.Name = "Orientation"
        Me.Orientation.Size = New System.Drawing.Size(280, 21)
        Me.Orientation.TabIndex = 1
        '
        'LabelSearchProviderName
        '
        Me.LabelSearchProviderName.AutoSize = True
        Me.LabelSearchProviderName.Location = New System.Drawing.Point(20, 116)
        Me.LabelSearchProviderName.Name = "LabelSearchProviderName"
        Me.LabelSearchProviderName.Text = "Search provider name"
        '
        'SearchProviderName
        '
        Me.SearchProviderName.Location = New System.Drawing.Point(20, 134)
        Me.SearchProviderName.Name = "SearchProviderName"
        Me.SearchProviderName.Size = New System.Drawing.Size(280, 20)
        Me.SearchProviderName.TabIndex = 2
        '
        'LabelSearchProvider
        '
        Me.LabelSearchProvider.AutoSize = True
        Me.LabelSearchProvider.Location = New System.Drawing.Point(20, 164)
        Me.LabelSearchProvider.Name = "LabelSearchProvider"
        Me.LabelSearchProvider.Text = "Search address (before the words)"
        '
        'SearchProvider
        '
        Me.SearchProvider.Location = New System.Drawing.Point(20, 182)
        Me.SearchProvider.Name = "SearchProvider"
        Me.SearchProvider.Size = New System.Drawing.Size(280, 20)
        Me.SearchProvider.TabIndex = 3
        '
        'LabelSearchProviderEndURL
        '
        Me.LabelSearchProviderEndURL.AutoSize = True
        Me.LabelSearchProviderEndURL.Location = New System.Drawing.Point(20, 212)
        Me.LabelSearchProviderEndURL.Name = "LabelSearchProviderEndURL"
        Me.LabelSearchProviderEndURL.Text = "Search address (after the words)"
        '
        'SearchProviderEndURL
        '
        Me.SearchProviderEndURL.Location = New System.Drawing.Point(20, 230)
        Me.SearchProviderEndURL.Name = "SearchProviderEndURL"
        Me.SearchProviderEndURL.Size = New System.Drawing.Size(280, 20)
        Me.SearchProviderEndURL.TabIndex = 4
        '
        'LabelUserAgent
        '
        Me.LabelUserAgent.AutoSize = True
        Me.LabelUserAgent.Location = New System.Drawing.Point(20, 260)
        Me.LabelUserAgent.Name = "LabelUserAgent"
        Me.LabelUserAgent.Text = "User agent"
        '
        'UserAgent
        '
        Me.UserAgent.Location = New System.Drawing.Point(20, 278)
        Me.UserAgent.Name = "UserAgent"
        Me.UserAgent.Size = New System.Drawing.Size(280, 20)
        Me.UserAgent.TabIndex = 5
        '
        'ClearCookies
        '
        Me.ClearCookies.Location = New System.Drawing.Point(20, 314)
        Me.ClearCookies.Name = "ClearCookies"
        Me.ClearCookies.Size = New System.Drawing.Size(120, 24)
        Me.ClearCookies.TabIndex = 6
        Me.ClearCookies.Text = "Clear cookies"
        '
        'TickClearCookies
        '
        Me.TickClearCookies.BackColor = System.Drawing.Color.LimeGreen
        Me.TickClearCookies.Location = New System.Drawing.Point(150, 318)
        Me.TickClearCookies.Name = "TickClearCookies"
        Me.TickClearCookies.Size = New System.Drawing.Size(16, 16)
        Me.TickClearCookies.TabStop = False
        '
        'Finish
        '
        Me.Finish.BackgroundImage = My.Resources.Resources.finish
        Me.Finish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Finish.Location = New System.Drawing.Point(100, 400)
        Me.Finish.Name = "Finish"
        Me.Finish.Size = New System.Drawing.Size(120, 40)
        Me.Finish.TabStop = False
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(320, 480)
        Me.Controls.Add(Me.LabelHomePage)
        Me.Controls.Add(Me.HomePage)
        Me.Controls.Add(Me.LabelOrientation)
        Me.Controls.Add(Me.Orientation)
        Me.Controls.Add(Me.LabelSearchProviderName)
        Me.Controls.Add(Me.SearchProviderName)
        Me.Controls.Add(Me.LabelSearchProvider)
        Me.Controls.Add(Me.SearchProvider)
        Me.Controls.Add(Me.LabelSearchProviderEndURL)
        Me.Controls.Add(Me.SearchProviderEndURL)
        Me.Controls.Add(Me.LabelUserAgent)
        Me.Controls.Add(Me.UserAgent)
        Me.Controls.Add(Me.ClearCookies)
        Me.Controls.Add(Me.TickClearCookies)
        Me.Controls.Add(Me.Finish)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Settings"
        Me.Text = "iPhone Drift Options"
        CType(Me.TickClearCookies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Finish, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelHomePage As System.Windows.Forms.Label
    Friend WithEvents HomePage As System.Windows.Forms.TextBox
    Friend WithEvents LabelOrientation As System.Windows.Forms.Label
    Friend WithEvents Orientation As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSearchProviderName As System.Windows.Forms.Label
    Friend WithEvents SearchProviderName As System.Windows.Forms.TextBox
    Friend WithEvents LabelSearchProvider As System.Windows.Forms.Label
    Friend WithEvents SearchProvider As System.Windows.Forms.TextBox
    Friend WithEvents LabelSearchProviderEndURL As System.Windows.Forms.Label
    Friend WithEvents SearchProviderEndURL As System.Windows.Forms.TextBox
    Friend WithEvents LabelUserAgent As System.Windows.Forms.Label
    Friend WithEvents UserAgent As System.Windows.Forms.TextBox
    Friend WithEvents ClearCookies As System.Windows.Forms.Button
    Friend WithEvents TickClearCookies As System.Windows.Forms.PictureBox
    Friend WithEvents Finish As System.Windows.Forms.PictureBox
End Class
