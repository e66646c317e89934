''' <summary>Hotkey Mappings: the shortcuts dialog, its title dialog, the editor and the database.</summary>
Public Class ShortcutTests

    Private Shared Function Answer(ByVal title As String) As Action(Of Form)
        Return Sub(dialog As AddExpansionTitle)
                   dialog.Tag.Text = title
                   dialog.OkButton.PerformClick()
               End Sub
    End Function

    Private Shared Function Write(ByVal text As String) As Action(Of Form)
        Return Sub(editor As richtext)
                   editor.EditorBox.Text = text
                   editor.OkButton.PerformClick()
               End Sub
    End Function

    Private Shared Function OpenDialog(ByVal main As MainForm) As expansions
        AppData.dbfile = TempFile("shortcuts.db")
        Forms.expansions = Nothing
        Forms.expansions.Show()
        Return Forms.expansions
    End Function

    <Fact>
    Public Sub NewAddEditAndDeleteWorkOnTheTreeAndOkKeepsThemInTheDatabase()
        Dim main As MainForm = FreshMainForm()
        main.TrayIcon.ContextMenu = main.TrayMenu
        Dim dialog As expansions = OpenDialog(main)
        Dim tree As TreeView = dialog.TreeView1
        Assert.Null(main.TrayIcon.ContextMenu)

        Answering(Sub() dialog.newshortcut.PerformClick(), Answer("sig"),
                  Sub(editor As richtext)
                      editor.EditorBox.Text = "Best regards"
                      editor.EditorBox.SelectAll()
                      editor.BoldCheck.Checked = True
                      Handle(editor, "BoldCheck_Click")
                      editor.OkButton.PerformClick()
                  End Sub)
        Assert.Equal("sig", tree.Nodes(0).Text)
        Assert.Equal("Best regards", tree.Nodes(0).Nodes(0).Text)

        tree.SelectedNode = tree.Nodes(0)
        Answering(Sub() dialog.addexpansion.PerformClick(), Write("Kind regards"))
        Assert.Equal(2, tree.Nodes(0).Nodes.Count)

        Answering(Sub() dialog.editshortcut.PerformClick(), Answer("sg"))
        Assert.Equal("sg", tree.Nodes(0).Text)

        tree.SelectedNode = tree.Nodes(0).Nodes(1)
        Answering(Sub() dialog.editshortcut.PerformClick(), Write("Warm regards"))
        Assert.Equal("Warm regards", tree.Nodes(0).Nodes(1).Text)

        tree.SelectedNode = tree.Nodes(0).Nodes(1)
        dialog.deleteshortcut.PerformClick()
        Assert.Equal(1, tree.Nodes(0).Nodes.Count)

        dialog.Button1.PerformClick()
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)
        Dim kept As AppData.shortcut = Assert.Single(acceptedshortcuts.Cast(Of AppData.shortcut)())
        Assert.Equal("sg", kept.key)
        Assert.Equal("Best regards", kept.value)
        Assert.Contains("\b", kept.tag)

        acceptedshortcuts.Clear()
        Assert.True(openconnection())
        initdatabase()
        closeconnection()
        Assert.Equal(kept, Assert.Single(acceptedshortcuts.Cast(Of AppData.shortcut)()))
        main.Close()
    End Sub

    <Fact>
    Public Sub CancelDropsTheEditsAndDeletingATitleTakesItsExpansions()
        Dim main As MainForm = FreshMainForm()
        Dim dialog As expansions = OpenDialog(main)
        Answering(Sub() dialog.newshortcut.PerformClick(), Answer("brb"), Write("Be right back"))
        dialog.Button2.PerformClick()
        Assert.Empty(acceptedshortcuts)
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)

        dialog = OpenDialog(main)
        Answering(Sub() dialog.newshortcut.PerformClick(), Answer("brb"), Write("Be right back"))
        dialog.TreeView1.SelectedNode = dialog.TreeView1.Nodes(0)
        Answering(Sub() dialog.addexpansion.PerformClick(), Write("Back soon"))
        dialog.deleteshortcut.PerformClick()
        Assert.Equal(0, dialog.TreeView1.Nodes.Count)
        dialog.Button1.PerformClick()
        Assert.Empty(acceptedshortcuts)
        main.Close()
    End Sub

    <Fact>
    Public Sub WithNothingSelectedEachButtonAsksForASelection()
        Dim main As MainForm = FreshMainForm()
        Dim dialog As expansions = OpenDialog(main)
        For Each handler As String In {"addexpansion_Click", "editshortcut_Click", "deleteshortcut_Click"}
            Dim message As String = Nothing
            Answering(Sub() Handle(dialog, handler),
                      Sub(box As Form)
                          message = MessageText(box)
                          box.DialogResult = DialogResult.OK
                      End Sub)
            Assert.Equal("Please select a shortcut or expansion first", message)
        Next
        dialog.Button2.PerformClick()
        main.Close()
    End Sub

    <Fact>
    Public Sub ExportThenImportGivesBackEveryShortcutWithItsRtf()
        Dim list As New ArrayList
        list.Add(New AppData.shortcut With {.key = "addr", .value = "1 Main St" & vbLf & "Springfield", .tag = "{\rtf1\ansi" & vbCrLf & "1 Main St\par" & vbLf & "Springfield\par" & vbCrLf & "}"})
        list.Add(New AppData.shortcut With {.key = "x y", .value = String.Empty, .tag = "{\rtf1}"})
        Dim path As String = TempFile("shortcuts.txt")
        exportexpansionfile(path, list)
        Dim back As New ArrayList
        importexpansionfile(path, back)
        Assert.Equal(list.ToArray(), back.ToArray())
    End Sub

    <Fact>
    Public Sub TheEditorAppliesFontSizeStyleAndColourToTheSelection()
        Forms.richtext = Nothing
        Dim editor As richtext = Forms.richtext
        editor.Show()
        editor.EditorBox.Text = "hello"
        editor.EditorBox.SelectAll()
        editor.SizeList.SelectedItem = "14"
        editor.ItalicCheck.Checked = True
        Handle(editor, "ItalicCheck_Click")
        editor.UnderlineCheck.Checked = True
        Handle(editor, "UnderlineCheck_Click")
        editor.selectcolor(Color.Red)
        editor.EditorBox.SelectAll()
        Assert.Equal(14.0F, editor.EditorBox.SelectionFont.Size)
        Assert.True(editor.EditorBox.SelectionFont.Italic)
        Assert.True(editor.EditorBox.SelectionFont.Underline)
        Assert.Equal(Color.Red.ToArgb(), editor.EditorBox.SelectionColor.ToArgb())

        ' Clicking into text of another size shows its style and leaves the text as it was.
        editor.EditorBox.Select(3, 2)
        editor.ItalicCheck.Checked = False
        Handle(editor, "ItalicCheck_Click")
        editor.SizeList.SelectedItem = "10"
        editor.EditorBox.Select(0, 3)
        editor.updategui()
        Assert.True(editor.EditorBox.SelectionFont.Italic)
        Assert.Equal(14.0F, editor.EditorBox.SelectionFont.Size)
        Assert.True(editor.ItalicCheck.Checked)
        ' So does text in another font, at a size that the size list lacks.
        editor.selectfont("DejaVu Serif", 13, True, False, False)
        editor.EditorBox.Select(3, 2)
        editor.updategui()
        editor.EditorBox.Select(0, 3)
        editor.updategui()
        Assert.Equal("DejaVu Serif", editor.EditorBox.SelectionFont.Name)
        Assert.Equal(13.0F, editor.EditorBox.SelectionFont.Size)
        editor.CancelButton.PerformClick()
    End Sub

End Class
