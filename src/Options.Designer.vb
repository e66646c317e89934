<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.OKbut = New System.Windows.Forms.Button
        Me.Cancelbut = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.GeneralTab = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.wordsep = New System.Windows.Forms.TextBox
        Me.enablecheck = New System.Windows.Forms.CheckBox
        Me.autolaunchcheck = New System.Windows.Forms.CheckBox
        Me.ExpansionTab = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.Autoloadfilenametext = New System.Windows.Forms.TextBox
        Me.autoloadrulescheck = New System.Windows.Forms.CheckBox
        Me.autocorrectcheck = New System.Windows.Forms.CheckBox
        Me.pausecheck = New System.Windows.Forms.CheckBox
        Me.AutocompleteTab = New System.Windows.Forms.TabPage
        Me.autocompletecheck = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.autocompletefilenametext = New System.Windows.Forms.TextBox
        Me.autoloadautocompletecheck = New System.Windows.Forms.CheckBox
        Me.ClipboardTab = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.restoredelaynumeric = New System.Windows.Forms.NumericUpDown
        Me.restoreclipboardcheck = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.useplaintextcheck = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.ExpansionTab.SuspendLayout()
        Me.AutocompleteTab.SuspendLayout()
        Me.ClipboardTab.SuspendLayout()
        CType(Me.restoredelaynumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OKbut
        '
        Me.OKbut.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKbut.Location = New System.Drawing.Point(224, 200)
        Me.OKbut.Name = "OKbut"
        Me.OKbut.Size = New System.Drawing.Size(75, 23)
        Me.OKbut.TabIndex = 12
        Me.OKbut.Text = "&OK"
        Me.OKbut.UseVisualStyleBackColor = True
        '
        'Cancelbut
        '
        Me.Cancelbut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancelbut.Location = New System.Drawing.Point(304, 200)
        Me.Cancelbut.Name = "Cancelbut"
        Me.Cancelbut.Size = New System.Drawing.Size(75, 23)
        Me.Cancelbut.TabIndex = 13
        Me.Cancelbut.Text = "&Cancel"
        Me.Cancelbut.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Extended Rules File (*.dbx)|*.dbx|All Files|*.*"
        Me.OpenFileDialog1.Title = "Browse for Rule File"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.GeneralTab)
        Me.TabControl1.Controls.Add(Me.ExpansionTab)
        Me.TabControl1.Controls.Add(Me.AutocompleteTab)
        Me.TabControl1.Controls.Add(Me.ClipboardTab)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(368, 184)
        Me.TabControl1.TabIndex = 0
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.Label1)
        Me.GeneralTab.Controls.Add(Me.wordsep)
        Me.GeneralTab.Controls.Add(Me.enablecheck)
        Me.GeneralTab.Controls.Add(Me.autolaunchcheck)
        Me.GeneralTab.Location = New System.Drawing.Point(4, 22)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GeneralTab.Size = New System.Drawing.Size(360, 158)
        Me.GeneralTab.TabIndex = 0
        Me.GeneralTab.Text = "General"
        Me.GeneralTab.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Word Separators:"
        '
        'wordsep
        '
        Me.wordsep.Location = New System.Drawing.Point(102, 63)
        Me.wordsep.Name = "wordsep"
        Me.wordsep.Size = New System.Drawing.Size(244, 20)
        Me.wordsep.TabIndex = 3
        '
        'enablecheck
        '
        Me.enablecheck.AutoSize = True
        Me.enablecheck.Location = New System.Drawing.Point(8, 40)
        Me.enablecheck.Name = "enablecheck"
        Me.enablecheck.Size = New System.Drawing.Size(160, 17)
        Me.enablecheck.TabIndex = 2
        Me.enablecheck.Text = "Enable Autoexpansion"
        Me.enablecheck.UseVisualStyleBackColor = True
        '
        'autolaunchcheck
        '
        Me.autolaunchcheck.AutoSize = True
        Me.autolaunchcheck.Location = New System.Drawing.Point(8, 16)
        Me.autolaunchcheck.Name = "autolaunchcheck"
        Me.autolaunchcheck.Size = New System.Drawing.Size(217, 17)
        Me.autolaunchcheck.TabIndex = 1
        Me.autolaunchcheck.Text = "Autolaunch when TypeMate starts in Extended Mode"
        Me.autolaunchcheck.UseVisualStyleBackColor = True
        '
        'ExpansionTab
        '
        Me.ExpansionTab.Controls.Add(Me.useplaintextcheck)
        Me.ExpansionTab.Controls.Add(Me.Button1)
        Me.ExpansionTab.Controls.Add(Me.Autoloadfilenametext)
        Me.ExpansionTab.Controls.Add(Me.autoloadrulescheck)
        Me.ExpansionTab.Controls.Add(Me.autocorrectcheck)
        Me.ExpansionTab.Controls.Add(Me.pausecheck)
        Me.ExpansionTab.Location = New System.Drawing.Point(4, 22)
        Me.ExpansionTab.Name = "ExpansionTab"
        Me.ExpansionTab.Size = New System.Drawing.Size(360, 158)
        Me.ExpansionTab.TabIndex = 2
        Me.ExpansionTab.Text = "Expansion/Rule Sets"
        Me.ExpansionTab.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(272, 107)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 20)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Browse..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Autoloadfilenametext
        '
        Me.Autoloadfilenametext.Location = New System.Drawing.Point(26, 107)
        Me.Autoloadfilenametext.Name = "Autoloadfilenametext"
        Me.Autoloadfilenametext.Size = New System.Drawing.Size(240, 20)
        Me.Autoloadfilenametext.TabIndex = 6
        '
        'autoloadrulescheck
        '
        Me.autoloadrulescheck.AutoSize = True
        Me.autoloadrulescheck.Location = New System.Drawing.Point(8, 86)
        Me.autoloadrulescheck.Name = "autoloadrulescheck"
        Me.autoloadrulescheck.Size = New System.Drawing.Size(169, 17)
        Me.autoloadrulescheck.TabIndex = 5
        Me.autoloadrulescheck.Text = "Load extended rules at startup"
        Me.autoloadrulescheck.UseVisualStyleBackColor = True
        '
        'autocorrectcheck
        '
        Me.autocorrectcheck.AutoSize = True
        Me.autocorrectcheck.Location = New System.Drawing.Point(8, 40)
        Me.autocorrectcheck.Name = "autocorrectcheck"
        Me.autocorrectcheck.Size = New System.Drawing.Size(267, 17)
        Me.autocorrectcheck.TabIndex = 4
        Me.autocorrectcheck.Text = "Autocorrect Capitalization"
        Me.autocorrectcheck.UseVisualStyleBackColor = True
        '
        'pausecheck
        '
        Me.pausecheck.AutoSize = True
        Me.pausecheck.Location = New System.Drawing.Point(8, 16)
        Me.pausecheck.Name = "pausecheck"
        Me.pausecheck.Size = New System.Drawing.Size(249, 17)
        Me.pausecheck.TabIndex = 3
        Me.pausecheck.Text = "Pause Processing While Editing Rules"
        Me.pausecheck.UseVisualStyleBackColor = True
        '
        'AutocompleteTab
        '
        Me.AutocompleteTab.Controls.Add(Me.autocompletecheck)
        Me.AutocompleteTab.Controls.Add(Me.Button2)
        Me.AutocompleteTab.Controls.Add(Me.autocompletefilenametext)
        Me.AutocompleteTab.Controls.Add(Me.autoloadautocompletecheck)
        Me.AutocompleteTab.Location = New System.Drawing.Point(4, 22)
        Me.AutocompleteTab.Name = "AutocompleteTab"
        Me.AutocompleteTab.Size = New System.Drawing.Size(360, 158)
        Me.AutocompleteTab.TabIndex = 3
        Me.AutocompleteTab.Text = "Autocomplete"
        Me.AutocompleteTab.UseVisualStyleBackColor = True
        '
        'autocompletecheck
        '
        Me.autocompletecheck.AutoSize = True
        Me.autocompletecheck.Location = New System.Drawing.Point(8, 16)
        Me.autocompletecheck.Name = "autocompletecheck"
        Me.autocompletecheck.Size = New System.Drawing.Size(127, 17)
        Me.autocompletecheck.TabIndex = 8
        Me.autocompletecheck.Text = "Enable autocomplete"
        Me.autocompletecheck.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(271, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 20)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Browse..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'autocompletefilenametext
        '
        Me.autocompletefilenametext.Location = New System.Drawing.Point(25, 63)
        Me.autocompletefilenametext.Name = "autocompletefilenametext"
        Me.autocompletefilenametext.Size = New System.Drawing.Size(240, 20)
        Me.autocompletefilenametext.TabIndex = 10
        '
        'autoloadautocompletecheck
        '
        Me.autoloadautocompletecheck.AutoSize = True
        Me.autoloadautocompletecheck.Location = New System.Drawing.Point(8, 40)
        Me.autoloadautocompletecheck.Name = "autoloadautocompletecheck"
        Me.autoloadautocompletecheck.Size = New System.Drawing.Size(219, 17)
        Me.autoloadautocompletecheck.TabIndex = 9
        Me.autoloadautocompletecheck.Text = "Load autocomplete suggestions at start"
        Me.autoloadautocompletecheck.UseVisualStyleBackColor = True
        '
        'ClipboardTab
        '
        Me.ClipboardTab.Controls.Add(Me.Label3)
        Me.ClipboardTab.Controls.Add(Me.Label2)
        Me.ClipboardTab.Controls.Add(Me.restoredelaynumeric)
        Me.ClipboardTab.Controls.Add(Me.restoreclipboardcheck)
        Me.ClipboardTab.Location = New System.Drawing.Point(4, 22)
        Me.ClipboardTab.Name = "ClipboardTab"
        Me.ClipboardTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ClipboardTab.Size = New System.Drawing.Size(360, 158)
        Me.ClipboardTab.TabIndex = 4
        Me.ClipboardTab.Text = "Clipboard and Copy/Paste"
        Me.ClipboardTab.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(140, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "seconds."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Wait a period of"
        '
        'restoredelaynumeric
        '
        Me.restoredelaynumeric.Location = New System.Drawing.Point(87, 43)
        Me.restoredelaynumeric.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.restoredelaynumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.restoredelaynumeric.Name = "restoredelaynumeric"
        Me.restoredelaynumeric.ReadOnly = True
        Me.restoredelaynumeric.Size = New System.Drawing.Size(47, 20)
        Me.restoredelaynumeric.TabIndex = 3
        Me.restoredelaynumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'restoreclipboardcheck
        '
        Me.restoreclipboardcheck.AutoSize = True
        Me.restoreclipboardcheck.Location = New System.Drawing.Point(8, 16)
        Me.restoreclipboardcheck.Name = "restoreclipboardcheck"
        Me.restoreclipboardcheck.Size = New System.Drawing.Size(222, 17)
        Me.restoreclipboardcheck.TabIndex = 2
        Me.restoreclipboardcheck.Text = "Try to restore the clipboard's content after"
        Me.restoreclipboardcheck.UseVisualStyleBackColor = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "Autocomplete words file (*.aca)|*.aca|All Files|*.*"
        Me.OpenFileDialog2.Title = "Browse for Rule File"
        '
        'useplaintextcheck
        '
        Me.useplaintextcheck.AutoSize = True
        Me.useplaintextcheck.Location = New System.Drawing.Point(8, 63)
        Me.useplaintextcheck.Name = "useplaintextcheck"
        Me.useplaintextcheck.Size = New System.Drawing.Size(189, 17)
        Me.useplaintextcheck.TabIndex = 8
        Me.useplaintextcheck.Text = "Expand in Copy/Paste as Plain Text"
        Me.useplaintextcheck.UseVisualStyleBackColor = True
        '
        'Options
        '
        Me.AcceptButton = Me.OKbut
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancelbut
        Me.ClientSize = New System.Drawing.Size(384, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Cancelbut)
        Me.Controls.Add(Me.OKbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        Me.ExpansionTab.ResumeLayout(False)
        Me.ExpansionTab.PerformLayout()
        Me.AutocompleteTab.ResumeLayout(False)
        Me.AutocompleteTab.PerformLayout()
        Me.ClipboardTab.ResumeLayout(False)
        Me.ClipboardTab.PerformLayout()
        CType(Me.restoredelaynumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKbut As System.Windows.Forms.Button
    Friend WithEvents Cancelbut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents ExpansionTab As System.Windows.Forms.TabPage
    Friend WithEvents AutocompleteTab As System.Windows.Forms.TabPage
    Friend WithEvents autocorrectcheck As System.Windows.Forms.CheckBox
    Friend WithEvents pausecheck As System.Windows.Forms.CheckBox
    Friend WithEvents enablecheck As System.Windows.Forms.CheckBox
    Friend WithEvents autolaunchcheck As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Autoloadfilenametext As System.Windows.Forms.TextBox
    Friend WithEvents autoloadrulescheck As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents autocompletefilenametext As System.Windows.Forms.TextBox
    Friend WithEvents autoloadautocompletecheck As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents autocompletecheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents wordsep As System.Windows.Forms.TextBox
    Friend WithEvents ClipboardTab As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents restoredelaynumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents restoreclipboardcheck As System.Windows.Forms.CheckBox
    Friend WithEvents useplaintextcheck As System.Windows.Forms.CheckBox
End Class
