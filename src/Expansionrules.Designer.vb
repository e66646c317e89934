<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class expansionrules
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
        Me.okbutton = New System.Windows.Forms.Button
        Me.cancelbut = New System.Windows.Forms.Button
        Me.loadbutton = New System.Windows.Forms.Button
        Me.craddbutton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.savebutton = New System.Windows.Forms.Button
        Me.Correctionlistbox = New System.Windows.Forms.ComboBox
        Me.crdeletebutton = New System.Windows.Forms.Button
        Me.Shortcutlistbox = New System.Windows.Forms.ComboBox
        Me.clearbutton = New System.Windows.Forms.Button
        Me.scdeletebutton = New System.Windows.Forms.Button
        Me.scaddbutton = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'okbutton
        '
        Me.okbutton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.okbutton.Location = New System.Drawing.Point(398, 315)
        Me.okbutton.Name = "okbutton"
        Me.okbutton.Size = New System.Drawing.Size(75, 23)
        Me.okbutton.TabIndex = 15
        Me.okbutton.Text = "OK"
        Me.okbutton.UseVisualStyleBackColor = True
        '
        'cancelbut
        '
        Me.cancelbut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelbut.Location = New System.Drawing.Point(478, 315)
        Me.cancelbut.Name = "cancelbut"
        Me.cancelbut.Size = New System.Drawing.Size(75, 23)
        Me.cancelbut.TabIndex = 16
        Me.cancelbut.Text = "Cancel"
        Me.cancelbut.UseVisualStyleBackColor = True
        '
        'loadbutton
        '
        Me.loadbutton.Location = New System.Drawing.Point(480, 16)
        Me.loadbutton.Name = "loadbutton"
        Me.loadbutton.Size = New System.Drawing.Size(75, 23)
        Me.loadbutton.TabIndex = 13
        Me.loadbutton.Text = "Load..."
        Me.loadbutton.UseVisualStyleBackColor = True
        '
        'craddbutton
        '
        Me.craddbutton.Enabled = False
        Me.craddbutton.Location = New System.Drawing.Point(400, 208)
        Me.craddbutton.Name = "craddbutton"
        Me.craddbutton.Size = New System.Drawing.Size(24, 20)
        Me.craddbutton.TabIndex = 4
        Me.craddbutton.Text = "<"
        Me.craddbutton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(192, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Correction:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Shortcut:"
        '
        'savebutton
        '
        Me.savebutton.Location = New System.Drawing.Point(480, 48)
        Me.savebutton.Name = "savebutton"
        Me.savebutton.Size = New System.Drawing.Size(75, 23)
        Me.savebutton.TabIndex = 14
        Me.savebutton.Text = "Save..."
        Me.savebutton.UseVisualStyleBackColor = True
        '
        'Correctionlistbox
        '
        Me.Correctionlistbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.Correctionlistbox.Enabled = False
        Me.Correctionlistbox.FormattingEnabled = True
        Me.Correctionlistbox.Location = New System.Drawing.Point(192, 40)
        Me.Correctionlistbox.Name = "Correctionlistbox"
        Me.Correctionlistbox.Size = New System.Drawing.Size(256, 176)
        Me.Correctionlistbox.Sorted = True
        Me.Correctionlistbox.TabIndex = 3
        '
        'crdeletebutton
        '
        Me.crdeletebutton.Enabled = False
        Me.crdeletebutton.Location = New System.Drawing.Point(424, 208)
        Me.crdeletebutton.Name = "crdeletebutton"
        Me.crdeletebutton.Size = New System.Drawing.Size(24, 20)
        Me.crdeletebutton.TabIndex = 5
        Me.crdeletebutton.Text = "X"
        Me.crdeletebutton.UseVisualStyleBackColor = True
        '
        'Shortcutlistbox
        '
        Me.Shortcutlistbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.Shortcutlistbox.FormattingEnabled = True
        Me.Shortcutlistbox.Location = New System.Drawing.Point(16, 40)
        Me.Shortcutlistbox.Name = "Shortcutlistbox"
        Me.Shortcutlistbox.Size = New System.Drawing.Size(168, 176)
        Me.Shortcutlistbox.Sorted = True
        Me.Shortcutlistbox.TabIndex = 0
        '
        'clearbutton
        '
        Me.clearbutton.Location = New System.Drawing.Point(16, 248)
        Me.clearbutton.Name = "clearbutton"
        Me.clearbutton.Size = New System.Drawing.Size(120, 23)
        Me.clearbutton.TabIndex = 6
        Me.clearbutton.Text = "Clear every shortcut..."
        Me.clearbutton.UseVisualStyleBackColor = True
        '
        'scdeletebutton
        '
        Me.scdeletebutton.Enabled = False
        Me.scdeletebutton.Location = New System.Drawing.Point(160, 208)
        Me.scdeletebutton.Name = "scdeletebutton"
        Me.scdeletebutton.Size = New System.Drawing.Size(24, 20)
        Me.scdeletebutton.TabIndex = 2
        Me.scdeletebutton.Text = "X"
        Me.scdeletebutton.UseVisualStyleBackColor = True
        '
        'scaddbutton
        '
        Me.scaddbutton.Enabled = False
        Me.scaddbutton.Location = New System.Drawing.Point(136, 208)
        Me.scaddbutton.Name = "scaddbutton"
        Me.scaddbutton.Size = New System.Drawing.Size(24, 20)
        Me.scaddbutton.TabIndex = 1
        Me.scaddbutton.Text = "<"
        Me.scaddbutton.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "TypeMate Expansion Rules|*.tmers"
        Me.SaveFileDialog1.Title = "Save Expansion Rules Config File"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "TypeMate Expansion Rules|*.tmers"
        Me.OpenFileDialog1.Title = "Open Expansion Rules Configuration File"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.clearbutton)
        Me.GroupBox2.Controls.Add(Me.scaddbutton)
        Me.GroupBox2.Controls.Add(Me.scdeletebutton)
        Me.GroupBox2.Controls.Add(Me.crdeletebutton)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.craddbutton)
        Me.GroupBox2.Controls.Add(Me.Shortcutlistbox)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Correctionlistbox)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(464, 288)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Expansion Rules"
        '
        'expansionrules
        '
        Me.AcceptButton = Me.okbutton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cancelbut
        Me.ClientSize = New System.Drawing.Size(565, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.loadbutton)
        Me.Controls.Add(Me.savebutton)
        Me.Controls.Add(Me.cancelbut)
        Me.Controls.Add(Me.okbutton)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "expansionrules"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expansion Rules"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents okbutton As System.Windows.Forms.Button
    Friend WithEvents cancelbut As System.Windows.Forms.Button
    Friend WithEvents loadbutton As System.Windows.Forms.Button
    Friend WithEvents craddbutton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents savebutton As System.Windows.Forms.Button
    Friend WithEvents Correctionlistbox As System.Windows.Forms.ComboBox
    Friend WithEvents crdeletebutton As System.Windows.Forms.Button
    Friend WithEvents Shortcutlistbox As System.Windows.Forms.ComboBox
    Friend WithEvents clearbutton As System.Windows.Forms.Button
    Friend WithEvents scdeletebutton As System.Windows.Forms.Button
    Friend WithEvents scaddbutton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
