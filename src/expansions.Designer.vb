<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class expansions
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.newshortcut = New System.Windows.Forms.Button
        Me.addexpansion = New System.Windows.Forms.Button
        Me.editshortcut = New System.Windows.Forms.Button
        Me.deleteshortcut = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(390, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "&OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(390, 41)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(390, 299)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "&Import file"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(390, 328)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "&Export to file"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(12, 12)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.ShowPlusMinus = False
        Me.TreeView1.ShowRootLines = False
        Me.TreeView1.Size = New System.Drawing.Size(318, 286)
        Me.TreeView1.TabIndex = 1
        '
        'newshortcut
        '
        Me.newshortcut.Image = Global.TypeMate.My.Resources.Resources._28
        Me.newshortcut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.newshortcut.Location = New System.Drawing.Point(12, 304)
        Me.newshortcut.Name = "newshortcut"
        Me.newshortcut.Size = New System.Drawing.Size(91, 47)
        Me.newshortcut.TabIndex = 2
        Me.newshortcut.Text = "New Shortcut"
        Me.newshortcut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.newshortcut.UseVisualStyleBackColor = True
        '
        'addexpansion
        '
        Me.addexpansion.Enabled = False
        Me.addexpansion.Image = Global.TypeMate.My.Resources.Resources._49
        Me.addexpansion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.addexpansion.Location = New System.Drawing.Point(109, 304)
        Me.addexpansion.Name = "addexpansion"
        Me.addexpansion.Size = New System.Drawing.Size(91, 47)
        Me.addexpansion.TabIndex = 3
        Me.addexpansion.Text = "Add Expansion"
        Me.addexpansion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.addexpansion.UseVisualStyleBackColor = True
        '
        'editshortcut
        '
        Me.editshortcut.Enabled = False
        Me.editshortcut.Image = Global.TypeMate.My.Resources.Resources._75
        Me.editshortcut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.editshortcut.Location = New System.Drawing.Point(218, 304)
        Me.editshortcut.Name = "editshortcut"
        Me.editshortcut.Size = New System.Drawing.Size(53, 47)
        Me.editshortcut.TabIndex = 4
        Me.editshortcut.Text = "Edit"
        Me.editshortcut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.editshortcut.UseVisualStyleBackColor = True
        '
        'deleteshortcut
        '
        Me.deleteshortcut.Enabled = False
        Me.deleteshortcut.Image = Global.TypeMate.My.Resources.Resources._9
        Me.deleteshortcut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.deleteshortcut.Location = New System.Drawing.Point(277, 304)
        Me.deleteshortcut.Name = "deleteshortcut"
        Me.deleteshortcut.Size = New System.Drawing.Size(53, 47)
        Me.deleteshortcut.TabIndex = 5
        Me.deleteshortcut.Text = "Delete"
        Me.deleteshortcut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.deleteshortcut.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "All files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Import file of shortcuts"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "All files (*.*)|*.*"
        Me.SaveFileDialog1.Title = "Export shortcuts to file"
        '
        'expansions
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(477, 366)
        Me.ControlBox = False
        Me.Controls.Add(Me.deleteshortcut)
        Me.Controls.Add(Me.editshortcut)
        Me.Controls.Add(Me.addexpansion)
        Me.Controls.Add(Me.newshortcut)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "expansions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shortcuts management"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents newshortcut As System.Windows.Forms.Button
    Friend WithEvents addexpansion As System.Windows.Forms.Button
    Friend WithEvents editshortcut As System.Windows.Forms.Button
    Friend WithEvents deleteshortcut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
