<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class autocompleterules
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
        Me.LoadButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OkButton = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.AddButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.EntryListBox = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'LoadButton
        '
        Me.LoadButton.Location = New System.Drawing.Point(390, 253)
        Me.LoadButton.Name = "loadbutton"
        Me.LoadButton.Size = New System.Drawing.Size(75, 23)
        Me.LoadButton.TabIndex = 6
        Me.LoadButton.Text = "Load"
        Me.LoadButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(390, 285)
        Me.SaveButton.Name = "savebutton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.TabIndex = 7
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(390, 38)
        Me.CancelButton.Name = "cancelbut"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(390, 9)
        Me.OkButton.Name = "okbutton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 4
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(390, 314)
        Me.ClearButton.Name = "clearbutton"
        Me.ClearButton.Size = New System.Drawing.Size(75, 23)
        Me.ClearButton.TabIndex = 8
        Me.ClearButton.Text = "Clear"
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Dictionary files (*.dic)|*.dic"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Dictionary files (*.dic)|*.dic"
        '
        'AddButton
        '
        Me.AddButton.Enabled = False
        Me.AddButton.Image = Global.TypeMate.My.Resources.Resources.acadd
        Me.AddButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AddButton.Location = New System.Drawing.Point(12, 289)
        Me.AddButton.Name = "acaddbutton"
        Me.AddButton.Size = New System.Drawing.Size(91, 47)
        Me.AddButton.TabIndex = 2
        Me.AddButton.Text = "Add entry"
        Me.AddButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Enabled = False
        Me.DeleteButton.Image = Global.TypeMate.My.Resources.Resources.acremove
        Me.DeleteButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DeleteButton.Location = New System.Drawing.Point(109, 289)
        Me.DeleteButton.Name = "acdeletebutton"
        Me.DeleteButton.Size = New System.Drawing.Size(91, 47)
        Me.DeleteButton.TabIndex = 3
        Me.DeleteButton.Text = "Delete entry"
        Me.DeleteButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(12, 9)
        Me.StatusLabel.Name = "Label1"
        Me.StatusLabel.Size = New System.Drawing.Size(43, 13)
        Me.StatusLabel.TabIndex = 27
        Me.StatusLabel.Text = "Label1"
        '
        'EntryListBox
        '
        Me.EntryListBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.EntryListBox.FormattingEnabled = True
        Me.EntryListBox.Location = New System.Drawing.Point(12, 25)
        Me.EntryListBox.Name = "Autocompletelistbox"
        Me.EntryListBox.Size = New System.Drawing.Size(316, 267)
        Me.EntryListBox.TabIndex = 1
        '
        'autocompleterules
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(477, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.EntryListBox)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.LoadButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "autocompleterules"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoComplete Dictionary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LoadButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents EntryListBox As System.Windows.Forms.ComboBox
End Class
