<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class register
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
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.UsernameBox = New System.Windows.Forms.TextBox
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.Pk1Box = New System.Windows.Forms.TextBox
        Me.Pk1Label = New System.Windows.Forms.Label
        Me.Pk2Box = New System.Windows.Forms.TextBox
        Me.Pk3Box = New System.Windows.Forms.TextBox
        Me.Pk4Box = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.Enabled = False
        Me.OkButton.Location = New System.Drawing.Point(136, 136)
        Me.OkButton.Name = "Button1"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 5
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(216, 136)
        Me.CancelButton.Name = "Button2"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'MessageLabel
        '
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(8, 8)
        Me.MessageLabel.Name = "Label1"
        Me.MessageLabel.Size = New System.Drawing.Size(273, 13)
        Me.MessageLabel.TabIndex = 2
        Me.MessageLabel.Text = "Please enter your license code to activate this application!"
        '
        'UsernameBox
        '
        Me.UsernameBox.Location = New System.Drawing.Point(8, 48)
        Me.UsernameBox.Name = "username"
        Me.UsernameBox.Size = New System.Drawing.Size(280, 20)
        Me.UsernameBox.TabIndex = 0
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.Location = New System.Drawing.Point(8, 32)
        Me.UsernameLabel.Name = "Label2"
        Me.UsernameLabel.Size = New System.Drawing.Size(63, 13)
        Me.UsernameLabel.TabIndex = 4
        Me.UsernameLabel.Text = "license key"
        '
        'Pk1Box
        '
        Me.Pk1Box.Location = New System.Drawing.Point(8, 96)
        Me.Pk1Box.MaxLength = 4
        Me.Pk1Box.Name = "pk1"
        Me.Pk1Box.Size = New System.Drawing.Size(48, 20)
        Me.Pk1Box.TabIndex = 1
        '
        'Pk1Label
        '
        Me.Pk1Label.AutoSize = True
        Me.Pk1Label.Location = New System.Drawing.Point(8, 80)
        Me.Pk1Label.Name = "Label3"
        Me.Pk1Label.Size = New System.Drawing.Size(68, 13)
        Me.Pk1Label.TabIndex = 6
        Me.Pk1Label.Text = "Don't include"
        '
        'Pk2Box
        '
        Me.Pk2Box.Location = New System.Drawing.Point(64, 96)
        Me.Pk2Box.MaxLength = 4
        Me.Pk2Box.Name = "pk2"
        Me.Pk2Box.Size = New System.Drawing.Size(48, 20)
        Me.Pk2Box.TabIndex = 2
        '
        'Pk3Box
        '
        Me.Pk3Box.Location = New System.Drawing.Point(120, 96)
        Me.Pk3Box.MaxLength = 4
        Me.Pk3Box.Name = "pk3"
        Me.Pk3Box.Size = New System.Drawing.Size(48, 20)
        Me.Pk3Box.TabIndex = 3
        '
        'Pk4Box
        '
        Me.Pk4Box.Location = New System.Drawing.Point(176, 96)
        Me.Pk4Box.MaxLength = 4
        Me.Pk4Box.Name = "pk4"
        Me.Pk4Box.Size = New System.Drawing.Size(48, 20)
        Me.Pk4Box.TabIndex = 4
        '
        'register
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(296, 166)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pk4Box)
        Me.Controls.Add(Me.Pk3Box)
        Me.Controls.Add(Me.Pk2Box)
        Me.Controls.Add(Me.Pk1Label)
        Me.Controls.Add(Me.Pk1Box)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.UsernameBox)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "register"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameBox As System.Windows.Forms.TextBox
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents Pk1Box As System.Windows.Forms.TextBox
    Friend WithEvents Pk1Label As System.Windows.Forms.Label
    Friend WithEvents Pk2Box As System.Windows.Forms.TextBox
    Friend WithEvents Pk3Box As System.Windows.Forms.TextBox
    Friend WithEvents Pk4Box As System.Windows.Forms.TextBox
End Class
