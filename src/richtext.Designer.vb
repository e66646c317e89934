<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class richtext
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
        Me.EditorBox = New System.Windows.Forms.RichTextBox
        Me.SizeList = New System.Windows.Forms.ComboBox
        Me.BoldCheck = New System.Windows.Forms.CheckBox
        Me.ItalicCheck = New System.Windows.Forms.CheckBox
        Me.UnderlineCheck = New System.Windows.Forms.CheckBox
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog
        Me.InsertImageButton = New System.Windows.Forms.Button
        Me.FontList = New System.Windows.Forms.ComboBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorButton = New System.Windows.Forms.Button
        Me.ColorPicker = New System.Windows.Forms.ColorDialog
        Me.SuspendLayout()
        '
        'EditorBox
        '
        Me.EditorBox.HideSelection = False
        Me.EditorBox.Location = New System.Drawing.Point(12, 52)
        Me.EditorBox.Name = "EditorBox"
        Me.EditorBox.Size = New System.Drawing.Size(455, 256)
        Me.EditorBox.TabIndex = 0
        Me.EditorBox.Text = String.Empty
        '
        'SizeList
        '
        Me.SizeList.FormattingEnabled = True
        Me.SizeList.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "32", "40", "64"})
        Me.SizeList.Location = New System.Drawing.Point(216, 24)
        Me.SizeList.Name = "SizeList"
        Me.SizeList.Size = New System.Drawing.Size(60, 21)
        Me.SizeList.TabIndex = 2
        '
        'BoldCheck
        '
        Me.BoldCheck.Appearance = System.Windows.Forms.Appearance.Button
        Me.BoldCheck.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoldCheck.Location = New System.Drawing.Point(379, 22)
        Me.BoldCheck.Name = "BoldCheck"
        Me.BoldCheck.Size = New System.Drawing.Size(25, 25)
        Me.BoldCheck.TabIndex = 4
        Me.BoldCheck.Text = "B"
        Me.BoldCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HelpToolTip.SetToolTip(Me.BoldCheck, "Bold")
        Me.BoldCheck.UseVisualStyleBackColor = True
        '
        'ItalicCheck
        '
        Me.ItalicCheck.Appearance = System.Windows.Forms.Appearance.Button
        Me.ItalicCheck.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItalicCheck.Location = New System.Drawing.Point(410, 22)
        Me.ItalicCheck.Name = "ItalicCheck"
        Me.ItalicCheck.Size = New System.Drawing.Size(25, 25)
        Me.ItalicCheck.TabIndex = 5
        Me.ItalicCheck.Text = "i"
        Me.ItalicCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HelpToolTip.SetToolTip(Me.ItalicCheck, "Italic")
        Me.ItalicCheck.UseVisualStyleBackColor = True
        '
        'UnderlineCheck
        '
        Me.UnderlineCheck.Appearance = System.Windows.Forms.Appearance.Button
        Me.UnderlineCheck.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderlineCheck.Location = New System.Drawing.Point(442, 22)
        Me.UnderlineCheck.Name = "UnderlineCheck"
        Me.UnderlineCheck.Size = New System.Drawing.Size(25, 25)
        Me.UnderlineCheck.TabIndex = 6
        Me.UnderlineCheck.Text = "U"
        Me.UnderlineCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HelpToolTip.SetToolTip(Me.UnderlineCheck, "Underline")
        Me.UnderlineCheck.UseVisualStyleBackColor = True
        '
        'FileDialog
        '
        Me.FileDialog.Filter = "All Image Files|*.gif;*.bmp;*.jpeg;*.jpg;*.tif;*.tiff;*.png|GIF|*.gif|JPG|*.jpg;*." & _
            "jpeg|BMP|*.bmp|Tiff|*.tif;*.tiff|PNG|*.png"
        Me.FileDialog.FilterIndex = 6
        Me.FileDialog.Title = "Select image file"
        '
        'InsertImageButton
        '
        Me.InsertImageButton.Image = Global.TypeMate.My.Resources.Resources.picture
        Me.InsertImageButton.Location = New System.Drawing.Point(317, 22)
        Me.InsertImageButton.Name = "InsertImageButton"
        Me.InsertImageButton.Size = New System.Drawing.Size(25, 25)
        Me.InsertImageButton.TabIndex = 3
        Me.HelpToolTip.SetToolTip(Me.InsertImageButton, "Select image file")
        Me.InsertImageButton.UseVisualStyleBackColor = True
        '
        'FontList
        '
        Me.FontList.FormattingEnabled = True
        Me.FontList.Location = New System.Drawing.Point(12, 24)
        Me.FontList.Name = "FontList"
        Me.FontList.Size = New System.Drawing.Size(198, 21)
        Me.FontList.TabIndex = 1
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(494, 12)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "Ok"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(494, 41)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'ColorButton
        '
        Me.ColorButton.BackColor = System.Drawing.Color.Black
        Me.ColorButton.Location = New System.Drawing.Point(348, 22)
        Me.ColorButton.Name = "ColorButton"
        Me.ColorButton.Size = New System.Drawing.Size(25, 25)
        Me.ColorButton.TabIndex = 9
        Me.HelpToolTip.SetToolTip(Me.ColorButton, "Change foreground color")
        Me.ColorButton.UseVisualStyleBackColor = False
        '
        'richtext
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.ColorButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.FontList)
        Me.Controls.Add(Me.InsertImageButton)
        Me.Controls.Add(Me.UnderlineCheck)
        Me.Controls.Add(Me.ItalicCheck)
        Me.Controls.Add(Me.BoldCheck)
        Me.Controls.Add(Me.SizeList)
        Me.Controls.Add(Me.EditorBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "richtext"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text Editor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EditorBox As System.Windows.Forms.RichTextBox
    Friend WithEvents SizeList As System.Windows.Forms.ComboBox
    Friend WithEvents BoldCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ItalicCheck As System.Windows.Forms.CheckBox
    Friend WithEvents UnderlineCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents InsertImageButton As System.Windows.Forms.Button
    Friend WithEvents FontList As System.Windows.Forms.ComboBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ColorPicker As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorButton As System.Windows.Forms.Button
End Class
