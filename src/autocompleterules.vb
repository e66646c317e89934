Option Explicit On

Public Class autocompleterules
    ''' <summary>
    ''' Working copy of autocompletedictionary. Every edit goes here, and only the OK button copies
    ''' it back, so Cancel discards the changes.
    ''' </summary>
    Dim workingdictionary As New ArrayList
    Private reloadlanguagesettings As Boolean
    Sub New()
        InitializeComponent()
    End Sub
    Private Sub autocompleterules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        reloadlanguagesettings = autoloadac
        If reloadlanguagesettings Then loadlanguage()
        ' The context menu stays removed while the dialog is open. Both OK and Cancel put
        ' TrayMenu back.
        MainForm.TrayIcon.ContextMenu = Nothing

        EntryListBox.Items.Clear()
        workingdictionary.Clear()

        ' The entries are copied into the working list, so edits leave autocompletedictionary
        ' untouched until OK.
        workingdictionary.AddRange(autocompletedictionary)

        updateentrylistbox()
    End Sub
    Private Sub cancelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        workingdictionary.Clear()
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        If reloadlanguagesettings Then savelanguage()


    End Sub
    Private Sub okbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

        ' Clear and AddRange refill the same list object rather than replacing it, so other
        ' holders of autocompletedictionary see the new entries.
        autocompletedictionary.Clear()
        autocompletedictionary.AddRange(workingdictionary)
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        If reloadlanguagesettings Then savelanguage()
    End Sub
    Private Sub clearbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click

        If MsgBox("Are you sure you want to empty your autocomplete dictionary?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "Empty dictionary") = MsgBoxResult.Ok Then
            workingdictionary.Clear()
            updateentrylistbox()
        End If

    End Sub
    Private Sub loadbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadButton.Click
        If MsgBox("This will replace your current dictionary. Do you want to proceed?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, "Replace dictionary") = MsgBoxResult.Ok Then
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Clearing first makes the file replace the list instead of appending to it.
                workingdictionary.Clear()
                loaddic(OpenFileDialog.FileName, workingdictionary)
                updateentrylistbox()
            End If
        End If

    End Sub
    Private Sub savebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            savedic(SaveFileDialog.FileName, workingdictionary)
        End If
    End Sub
    Public Sub updateentrylistbox()
        Try
            Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()

            SuspendLayout()
            ' Hiding the list while it refills avoids a redraw for every added item.
            EntryListBox.Visible = False
            EntryListBox.Items.Clear()
            ' With empty text and no selection after the refill, checkrequirements disables both
            ' Add and Delete until the user types or picks an entry.
            EntryListBox.Text = String.Empty
            For Each line In workingdictionary
                EntryListBox.Items.Add(line)

            Next

            EntryListBox.Visible = True
            ResumeLayout()

            EntryListBox.Enabled = True

            checkrequirements()
            Cursor.Current = Cursors.Default
        Catch ex As Exception

            MsgBox("There was an error loading the autocomplete dictionary: " & Err.Description)

        End Try
    End Sub
    Sub checkrequirements()

        If EntryListBox.Text = String.Empty Then
            AddButton.Enabled = False
        ElseIf Not entryalreadyexists(EntryListBox.Text) Then
            AddButton.Enabled = True

        End If

        'If no entry is selected...
        If EntryListBox.SelectedIndex = -1 Then

            '...disable the delete button
            DeleteButton.Enabled = False
        Else
            'Otherwise, enable the delete button
            DeleteButton.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Returns False for an empty list.
    ''' </summary>
    Function entryalreadyexists(ByVal theentry)

        'Define the function result
        entryalreadyexists = False

        'Check if entry is listed

        For Each ALine In workingdictionary
            If ALine = theentry Then entryalreadyexists = True
        Next
    End Function

    Private Sub acaddbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        workingdictionary.Add(EntryListBox.Text)
        updateentrylistbox()
    End Sub
    Private Sub acdeletebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        ' Removes only the first entry equal to the text. Text that matches no entry changes
        ' nothing.
        workingdictionary.Remove(EntryListBox.Text)
        updateentrylistbox()
    End Sub
    Private Sub Autocompletelistbox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryListBox.SelectedIndexChanged
        checkrequirements()
    End Sub

    Private Sub Autocompletelistbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EntryListBox.TextChanged
        checkrequirements()
    End Sub
End Class
