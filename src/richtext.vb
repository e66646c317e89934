''' <summary>
''' Dialog for composing formatted text; currentfont and currentcolor hold the style applied to the
''' next typing or the current selection.
''' </summary>
Public Class richtext
    Public currentfont As Font
    Public currentcolor As Color
    Private Sub richtext_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        currentfont = New Font("Tahoma", 10, FontStyle.Regular, GraphicsUnit.Point)
        currentcolor = Color.Black
        ColorButton.BackColor = Color.Black
        BoldCheck.Checked = False
        ItalicCheck.Checked = False
        UnderlineCheck.Checked = False
        ' Setting Font restyles the whole box, so it is only done while the box holds no text.
        If Me.EditorBox.Text = String.Empty Then
            Me.EditorBox.Font = currentfont
        End If
        Dim installedFonts As System.Drawing.Text.InstalledFontCollection = New System.Drawing.Text.InstalledFontCollection
        Dim fontFamilies As FontFamily() = installedFonts.Families

        Dim font As FontFamily
        For Each font In fontFamilies
            Me.FontList.Items.Add(font.Name)
        Next
        installedFonts.Dispose()

        ' Setting these selections raises the SelectedIndexChanged handlers, which call selectfont
        ' with the same font again.
        Me.FontList.SelectedItem = currentfont.Name
        Me.SizeList.SelectedItem = currentfont.Size.ToString

    End Sub

    Private Sub FontList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontList.SelectedIndexChanged
        selectfont(FontList.SelectedItem, currentfont.Size, Me.BoldCheck.Checked, Me.ItalicCheck.Checked, UnderlineCheck.Checked)
    End Sub

    Private Sub SizeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeList.SelectedIndexChanged
        selectfont(currentfont.Name, SizeList.SelectedItem, Me.BoldCheck.Checked, Me.ItalicCheck.Checked, UnderlineCheck.Checked)
    End Sub

    Private Sub EditorBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EditorBox.MouseDown
        Me.updategui()
    End Sub

    Public Sub selectfont(ByVal fontname As String, ByVal fontsize As Single, ByVal bold As Boolean, ByVal italic As Boolean, ByVal underline As Boolean)

        ' Starts from Regular and adds each chosen flag, e.g. bold and underline give Bold Or
        ' Underline.
        Dim fs As FontStyle
        fs = FontStyle.Regular
        If bold = True Then
            fs = fs Or FontStyle.Bold
        End If

        If italic = True Then
            fs = fs Or FontStyle.Italic
        End If
        If underline = True Then
            fs = fs Or FontStyle.Underline
        End If

        ' Point units keep the size equal to the number shown in the size list. A family that lacks
        ' the chosen style leaves the font as it was.
        Try
            Me.currentfont = New Font(fontname, fontsize, fs, GraphicsUnit.Point)
        Catch ex As ArgumentException
            Exit Sub
        End Try

        Me.EditorBox.SelectionFont = currentfont
    End Sub

    Public Sub selectcolor(ByVal thiscolor As Color)
        Me.currentcolor = thiscolor
        Me.EditorBox.SelectionColor = thiscolor
    End Sub

    Public Sub updategui()
        ' Any failure is swallowed, so controls set before it keep their new values and the rest
        ' keep their old ones. A selection that mixes fonts gives a Nothing SelectionFont and ends
        ' here. The font and the style boxes are set first, because setting the lists restyles the
        ' selection through their handlers with the current font and whatever the boxes hold.
        Try

            If Me.EditorBox.SelectionFont Is Nothing Then
                Me.EditorBox.SelectionLength = Me.EditorBox.SelectionLength
            End If
            Me.BoldCheck.Checked = Me.EditorBox.SelectionFont.Bold
            Me.ItalicCheck.Checked = Me.EditorBox.SelectionFont.Italic
            Me.UnderlineCheck.Checked = Me.EditorBox.SelectionFont.Underline
            Me.currentfont = Me.EditorBox.SelectionFont
            Me.FontList.SelectedItem = Me.EditorBox.SelectionFont.Name
            ' The size list holds whole numbers as strings, so the size is rounded first, e.g.
            ' 9.75 becomes "10".
            Me.SizeList.SelectedItem = CInt(Me.EditorBox.SelectionFont.Size).ToString
            Me.currentcolor = EditorBox.SelectionColor
            Me.ColorButton.BackColor = EditorBox.SelectionColor
        Catch ex As Exception
        End Try

    End Sub

    Private Sub BoldCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldCheck.Click
        Me.selectfont(currentfont.Name, currentfont.Size, Me.BoldCheck.Checked, Me.ItalicCheck.Checked, UnderlineCheck.Checked)
        ' Returns focus to the editor so typing continues with the new style.
        Me.EditorBox.Focus()
    End Sub

    Private Sub ItalicCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicCheck.Click
        Me.selectfont(currentfont.Name, currentfont.Size, Me.BoldCheck.Checked, Me.ItalicCheck.Checked, UnderlineCheck.Checked)
        Me.EditorBox.Focus()
    End Sub

    Private Sub UnderlineCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineCheck.Click
        Me.selectfont(currentfont.Name, currentfont.Size, Me.BoldCheck.Checked, Me.ItalicCheck.Checked, UnderlineCheck.Checked)
        Me.EditorBox.Focus()
    End Sub

    ''' <summary>
    ''' Pastes the image through the clipboard, then puts back whatever the clipboard held before.
    ''' </summary>
    Private Sub CopyImageToClipboard(ByVal fileName As String)

        ' A file that cannot be read as an image throws here, before the clipboard is touched.
        Dim image As Image = Image.FromFile(fileName)

        ' Store the old data object in the ClipBoard
        ' ( with its text and other image, if exists ) 

        Dim old As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()

        ' Copy the image to the ClipBoard 
        ' and paste it to the RichTextBox. 

        Clipboard.SetImage(image)
        Me.EditorBox.Paste()

        ' Restore the old DataObject 
        Clipboard.SetDataObject(old)
        image.Dispose()

    End Sub


    Private Sub InsertImageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertImageButton.Click
        Dim result As DialogResult = FileDialog.ShowDialog()
        If result = DialogResult.OK Then ' Test result.
            Me.CopyImageToClipboard(FileDialog.FileName)
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorButton.Click
        Dim result As DialogResult = ColorPicker.ShowDialog()
        If result = DialogResult.OK Then
            Me.currentcolor = Me.ColorPicker.Color
            Me.selectcolor(Me.ColorPicker.Color)
            ColorButton.BackColor = ColorPicker.Color
        End If
        Me.EditorBox.Focus()

    End Sub
End Class
