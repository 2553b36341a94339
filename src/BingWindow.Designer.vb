<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BingWindow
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContinueOffer = New System.Windows.Forms.PictureBox()
        Me.CancelOffer = New System.Windows.Forms.PictureBox()
        CType(Me.ContinueOffer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelOffer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 60)
        Me.Label1.Text = "Get the MSN Toolbar with Bing search. Continue downloads its setup in the background."
        '
        'ContinueOffer
        '
        Me.ContinueOffer.BackgroundImage = My.Resources.Resources._continue
        Me.ContinueOffer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ContinueOffer.Location = New System.Drawing.Point(12, 84)
        Me.ContinueOffer.Name = "ContinueOffer"
        Me.ContinueOffer.Size = New System.Drawing.Size(120, 40)
        Me.ContinueOffer.TabStop = False
        '
        'CancelOffer
        '
        Me.CancelOffer.BackgroundImage = My.Resources.Resources.cancel
        Me.CancelOffer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancelOffer.Location = New System.Drawing.Point(148, 84)
        Me.CancelOffer.Name = "CancelOffer"
        Me.CancelOffer.Size = New System.Drawing.Size(120, 40)
        Me.CancelOffer.TabStop = False
        '
        'BingWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(280, 136)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ContinueOffer)
        Me.Controls.Add(Me.CancelOffer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "BingWindow"
        Me.ShowInTaskbar = False
        Me.Text = "MSN Toolbar"
        CType(Me.ContinueOffer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelOffer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContinueOffer As System.Windows.Forms.PictureBox
    Friend WithEvents CancelOffer As System.Windows.Forms.PictureBox
End Class
