<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrialReminderForm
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
        Me.RegLaterButton = New System.Windows.Forms.Button()
        Me.InfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.BuyButton = New System.Windows.Forms.Button()
        Me.EnterKeyButton = New System.Windows.Forms.Button()
        Me.appexit = New System.Windows.Forms.Button()
        Me.InfoGroupBox.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RegLaterButton
        '
        Me.RegLaterButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RegLaterButton.Location = New System.Drawing.Point(323, 195)
        Me.RegLaterButton.Name = "reglater"
        Me.RegLaterButton.Size = New System.Drawing.Size(100, 23)
        Me.RegLaterButton.TabIndex = 0
        Me.RegLaterButton.Text = "Register Later"
        Me.RegLaterButton.Visible = False
        '
        'InfoGroupBox
        '
        Me.InfoGroupBox.Controls.Add(Me.MessageLabel)
        Me.InfoGroupBox.Controls.Add(Me.TitleLabel)
        Me.InfoGroupBox.Controls.Add(Me.LogoPictureBox)
        Me.InfoGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.InfoGroupBox.Name = "GroupBox1"
        Me.InfoGroupBox.Size = New System.Drawing.Size(411, 177)
        Me.InfoGroupBox.TabIndex = 1
        Me.InfoGroupBox.TabStop = False
        '
        'MessageLabel
        '
        Me.MessageLabel.Location = New System.Drawing.Point(6, 126)
        Me.MessageLabel.Name = "Label2"
        Me.MessageLabel.Size = New System.Drawing.Size(399, 48)
        Me.MessageLabel.TabIndex = 2
        Me.MessageLabel.Text = "Note: While using unregistered version of TypeMate some options might be disabled" & _
    "."
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(6, 101)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(399, 14)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "Thank you for trying TypeMate. Your trial period ends in 14 days."
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = Global.TypeMate.My.Resources.Resources.TypeMateleft
        Me.LogoPictureBox.Location = New System.Drawing.Point(27, 13)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(354, 83)
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'BuyButton
        '
        Me.BuyButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BuyButton.Location = New System.Drawing.Point(12, 195)
        Me.BuyButton.Name = "regnow"
        Me.BuyButton.Size = New System.Drawing.Size(125, 23)
        Me.BuyButton.TabIndex = 2
        Me.BuyButton.Text = "Register Now"
        '
        'EnterKeyButton
        '
        Me.EnterKeyButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EnterKeyButton.Location = New System.Drawing.Point(143, 195)
        Me.EnterKeyButton.Name = "regkey"
        Me.EnterKeyButton.Size = New System.Drawing.Size(125, 23)
        Me.EnterKeyButton.TabIndex = 3
        Me.EnterKeyButton.Text = "Register Key"
        '
        'appexit
        '
        Me.appexit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.appexit.Location = New System.Drawing.Point(323, 195)
        Me.appexit.Name = "appexit"
        Me.appexit.Size = New System.Drawing.Size(100, 23)
        Me.appexit.TabIndex = 4
        Me.appexit.Text = "Exit TypeMate"
        '
        'TrialReminderForm
        '
        Me.AcceptButton = Me.RegLaterButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.appexit)
        Me.Controls.Add(Me.EnterKeyButton)
        Me.Controls.Add(Me.BuyButton)
        Me.Controls.Add(Me.InfoGroupBox)
        Me.Controls.Add(Me.RegLaterButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "nag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register TypeMate"
        Me.InfoGroupBox.ResumeLayout(False)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RegLaterButton As System.Windows.Forms.Button
    Friend WithEvents InfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BuyButton As System.Windows.Forms.Button
    Friend WithEvents EnterKeyButton As System.Windows.Forms.Button
    Friend WithEvents appexit As System.Windows.Forms.Button
End Class
