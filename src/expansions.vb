Public Class expansions
    Private shortcutlist As New ArrayList
    Private conn As Boolean

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub newshortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newshortcut.Click
        ' Clear the title so the last entry does not prefill a new shortcut.
        AddExpansionTitle.Tag.Text = String.Empty
        AddExpansionTitle.Text = String.Empty
        AddExpansionTitle.ShowDialog()
        If AddExpansionTitle.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim shorttitle As String = AddExpansionTitle.Tag.Text
        richtext.EditorBox.Text = String.Empty
        Dim dialresult As DialogResult
        dialresult = richtext.ShowDialog
        If dialresult = Windows.Forms.DialogResult.OK Then
            ' The RTF keeps the formatting for the expansion; the plain text is the node label and
            ' the match key for edits and deletes.
            Dim expansionrtf As String = richtext.EditorBox.Rtf
            Dim expansiontext As String
            expansiontext = richtext.EditorBox.Text
            TreeView1.Nodes.Add(shorttitle, shorttitle)
            Dim index As Integer = TreeView1.Nodes.IndexOfKey(shorttitle)
            TreeView1.Nodes(index).Nodes.Add(expansiontext)
            TreeView1.ExpandAll()
            Dim info As New shortcut
            With info
                .key = shorttitle
                .value = expansiontext
                .tag = expansionrtf
            End With
            shortcutlist.Add(info)
        End If
    End Sub

    Private Sub addexpansion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addexpansion.Click
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox("Please select a shortcut or expansion first", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Expansions hang only under top-level titles; with an expansion selected this silently
        ' does nothing.
        If TreeView1.SelectedNode.Level <> 0 Then
            Exit Sub
        End If
        richtext.EditorBox.Text = String.Empty
        Dim res As DialogResult = richtext.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            Dim tag As String = richtext.EditorBox.Rtf
            Dim expansiontext As String = richtext.EditorBox.Text
            TreeView1.SelectedNode.Nodes.Add(expansiontext)
            TreeView1.ExpandAll()
            Dim info As New shortcut
            info.key = TreeView1.SelectedNode.Text
            info.value = expansiontext
            info.tag = tag
            shortcutlist.Add(info)
        End If
    End Sub
    Private Sub deleteshortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteshortcut.Click
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox("Please select a shortcut or expansion first", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Deleting a title removes all of its entries. Deleting an expansion removes every entry
        ' with the same title and plain text.
        If TreeView1.SelectedNode.Level = 0 Then
            Dim shortcutlistcopy As New ArrayList
            shortcutlistcopy.AddRange(shortcutlist)
            Dim tempo As shortcut = Nothing
            ' Removing from shortcutlist while enumerating it would throw, so the loop walks a
            ' snapshot and removes from the live list.
            For Each tempo In shortcutlistcopy
                If tempo.key = TreeView1.SelectedNode.Text Then
                    shortcutlist.Remove(tempo)
                End If
            Next
        Else
            Dim shortcutlistcopy As New ArrayList
            shortcutlistcopy.AddRange(shortcutlist)
            Dim tempo As shortcut = Nothing
            For Each tempo In shortcutlistcopy
                ' Entries are matched by title plus plain text, so the node label must stay equal
                ' to the stored value.
                If tempo.key = TreeView1.SelectedNode.Parent.Text And tempo.value = TreeView1.SelectedNode.Text Then
                    shortcutlist.Remove(tempo)
                End If
            Next
        End If
        TreeView1.SelectedNode.Remove()
        ' Removing the node changes the selection, so the button states are recomputed.
        labelcheck()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Discard the working copy; acceptedshortcuts still holds the last accepted list.
        shortcutlist.Clear()
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        If conn Then
            closeconnection()
        End If
    End Sub
    Private Sub expansions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn = openconnection()
        If conn Then
            initdatabase()
        End If
        ' The main tree's context menu is off while this dialog is open. ControlBox is False, so
        ' OK and Cancel (also Escape) are the only exits, and both restore it and close the
        ' connection.
        MainForm.TrayIcon.ContextMenu = Nothing
        TreeView1.Nodes.Clear()
        shortcutlist.Clear()
        ' The dialog works on a copy of acceptedshortcuts; only OK writes it back, so Cancel leaves the
        ' shared list untouched.
        shortcutlist.AddRange(acceptedshortcuts)
        populatetree()
    End Sub

    Private Sub populatetree()
        Try
            Application.DoEvents()

            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            Me.SuspendLayout()
            ' Hiding the tree avoids a repaint for every node added.
            TreeView1.Visible = False
            TreeView1.Nodes.Clear()

            Dim temp As shortcut
            For Each temp In shortcutlist
                ' The first entry for a title creates its root node, and later entries with the
                ' same title become extra children. TreeView keys ignore case, so titles that
                ' differ only in case share one node.
                If Not (TreeView1.Nodes.ContainsKey(temp.key)) Then
                    TreeView1.Nodes.Add(temp.key, temp.key)
                    Dim index As Integer = TreeView1.Nodes.IndexOfKey(temp.key)
                    TreeView1.Nodes(index).Nodes.Add(temp.value)
                    TreeView1.ExpandAll()
                Else
                    Dim index As Integer = TreeView1.Nodes.IndexOfKey(temp.key)
                    TreeView1.Nodes(index).Nodes.Add(temp.value)
                    TreeView1.ExpandAll()
                End If
            Next
            TreeView1.Visible = True
            Me.ResumeLayout()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MsgBox("There was an error loading your shortcuts, your shortcut file might be corrupted. Please check the database file : - " & Err.Description)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox("If the file you are trying to import uses shortcuts that exist in your current list, they will be overwritten. Are you sure you want to continue ?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Importing  shortcut file") = MsgBoxResult.Ok Then
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Import replaces the whole working list rather than merging into it.
                shortcutlist.Clear()
                importexpansionfile(OpenFileDialog1.FileName, shortcutlist)
                populatetree()
            End If
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.UseWaitCursor = True
            Application.DoEvents()
            exportexpansionfile(SaveFileDialog1.FileName, shortcutlist)
            Me.UseWaitCursor = False
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Replace the shared list's contents in place rather than assigning a new list.
        acceptedshortcuts.Clear()
        acceptedshortcuts.AddRange(shortcutlist)
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        If conn Then
            closeconnection()
        End If
    End Sub
    Private Sub editshortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editshortcut.Click
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox("Please select a shortcut or expansion first", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If TreeView1.SelectedNode.Level = 0 Then
            AddExpansionTitle.Text = "Edit this shortcut"
            AddExpansionTitle.Tag.Text = TreeView1.SelectedNode.Text
            AddExpansionTitle.ShowDialog()
            If AddExpansionTitle.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Dim shorttitle As String = AddExpansionTitle.Tag.Text
            Dim shortcutlistcopy As New ArrayList
            shortcutlistcopy.AddRange(shortcutlist)
            Dim entry As shortcut
            For Each entry In shortcutlistcopy
                Dim temp As shortcut = entry
                ' Remove drops the first equal entry and Add appends, so renamed entries move to
                ' the end of the list and reorder the tree on the next rebuild.
                If temp.key = TreeView1.SelectedNode.Text Then
                    temp.key = shorttitle
                    shortcutlist.Remove(entry)
                    shortcutlist.Add(temp)
                End If
            Next
            TreeView1.SelectedNode.Text = shorttitle
        Else
            Dim shortcuttag As String = String.Empty
            Dim entry As shortcut
            For Each entry In shortcutlist
                If entry.key = TreeView1.SelectedNode.Parent.Text And entry.value = TreeView1.SelectedNode.Text Then
                    shortcuttag = entry.tag
                    Exit For
                End If
            Next
            richtext.EditorBox.Rtf = shortcuttag
            richtext.ShowDialog()
            If richtext.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim tag As String = richtext.EditorBox.Rtf
                Dim expansiontext As String = richtext.EditorBox.Text
                Dim shortcutlistcopy As New ArrayList
                shortcutlistcopy.AddRange(shortcutlist)
                Dim item As shortcut
                For Each item In shortcutlistcopy
                    Dim temp As shortcut = item
                    ' Every entry with the same title and plain text gets the new content, not
                    ' only the first one found.
                    If temp.key = TreeView1.SelectedNode.Parent.Text And temp.value = TreeView1.SelectedNode.Text Then
                        temp.value = expansiontext
                        temp.tag = tag
                        shortcutlist.Remove(item)
                        shortcutlist.Add(temp)
                        TreeView1.SelectedNode.Text = expansiontext
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Add Expansion is enabled only for a top-level title. Edit and Delete work at either level.
    ''' </summary>
    Private Sub labelcheck()
        If TreeView1.SelectedNode Is Nothing Then
            addexpansion.Enabled = False
            deleteshortcut.Enabled = False
            editshortcut.Enabled = False
        Else
            deleteshortcut.Enabled = True
            If TreeView1.SelectedNode.Level = 0 Then
                addexpansion.Enabled = True
                deleteshortcut.Enabled = True
                editshortcut.Enabled = True
            Else
                addexpansion.Enabled = False
                editshortcut.Enabled = True
            End If
        End If
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        labelcheck()
    End Sub
End Class
