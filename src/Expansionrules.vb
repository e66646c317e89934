''' <summary>
''' Lets the user edit rules, each pairing a shortcut with one correction, through a working copy
''' that is filled from expansionrulelist when the dialog opens and written back only by OK. One
''' list shows each distinct shortcut once, and selecting a shortcut fills the second list with all
''' its corrections. Every selection or text change reruns configurebuttons so that only the add and
''' delete buttons fitting the current pair are enabled. The add, delete, load, save and clear
''' handlers change tmrulecoll and then rebuild the lists from it. While the dialog is open the tray
''' icon has no context menu, and both closing paths restore it and, when autosave was on at load,
''' save the rules.
''' </summary>
Public Class expansionrules

    ''' <summary>
    ''' Working copy of the rules that the dialog edits. It reaches expansionrulelist only when OK is
    ''' pressed, so Cancel leaves the committed rules untouched.
    ''' </summary>
    Dim tmrulecoll As New ArrayList
    ''' <summary>
    ''' Snapshot of autosave taken at load that decides both whether rules are loaded on open and
    ''' whether saveexpansionrules runs on close, so a change to autosave while the dialog is open
    ''' takes effect only on the next opening.
    ''' </summary>
    Private expsave As Boolean


    Private Sub cancelbutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelbut.Click
        ' Emptying the working copy is what discards the edits; expansionrulelist is never touched on
        ' this path.
        tmrulecoll.Clear()
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        ' With autosave on this saves the committed rules as they were, since nothing was copied
        ' back on this path.
        If expsave Then
            saveexpansionrules()
        End If

    End Sub

    Private Sub okbutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbutton.Click
        ' Commit: the working copy replaces expansionrulelist wholesale, so deletions made here carry
        ' over as well as additions.
        expansionrulelist.Clear()
        expansionrulelist.AddRange(tmrulecoll)
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        ' Saving after the commit means the saved rules include this dialog's edits.
        If expsave Then
            saveexpansionrules()
        End If
    End Sub

    Private Sub loadrules(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        expsave = autosave
        If expsave Then
            ' Done before the copy into tmrulecoll so that the copy sees expansionrulelist as it
            ' stands after loading.
            loadexpansionrules()
        End If

        ' The tray menu is detached while the dialog is open, and both OK and Cancel put
        ' MainForm.TrayMenu back.
        MainForm.TrayIcon.ContextMenu = Nothing
        Shortcutlistbox.Items.Clear()
        Correctionlistbox.Items.Clear()

        tmrulecoll.Clear()
        ' A separate list is filled rather than aliasing expansionrulelist, so adds and removes
        ' here don't reach it before OK.
        tmrulecoll.AddRange(expansionrulelist)

        Call updateshortcutlistbox()
    End Sub

    ''' <summary>
    ''' Rebuilds the shortcut list from tmrulecoll with one entry per distinct shortcut, so the
    ''' rules (btw, by the way) and (btw, between) give a single btw entry. Hiding the control and
    ''' suspending layout during the refill avoids redrawing for each item, and clearing Text drops
    ''' any typed shortcut.
    ''' </summary>
    Private Sub updateshortcutlistbox()
        Dim thetemprule As tmprule
        Try
            System.Windows.Forms.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            Me.SuspendLayout()

            Shortcutlistbox.Visible = False
            Shortcutlistbox.Items.Clear()
            Shortcutlistbox.Text = String.Empty

            For Each thetemprule In tmrulecoll

                If Not Shortcutlistbox.Items.Contains(thetemprule.shortcut) Then
                    Shortcutlistbox.Items.Add(thetemprule.shortcut)
                End If

            Next

            Shortcutlistbox.Visible = True

            Me.ResumeLayout()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            MsgBox("Error updating Shortcutlistbox: " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Refills the correction list with every correction whose rule has the selected shortcut,
    ''' clears the typed correction, and then re-evaluates the buttons.
    ''' </summary>
    Private Sub updatecorrectionlistbox()
        Dim thetemprule As tmprule

        Try
            System.Windows.Forms.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            Correctionlistbox.Items.Clear()
            Correctionlistbox.Text = String.Empty

            For Each thetemprule In tmrulecoll

                If thetemprule.shortcut = Shortcutlistbox.SelectedItem Then Correctionlistbox.Items.Add(thetemprule.correction)

            Next

            Correctionlistbox.Enabled = True
            Call configurebuttons()

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            MsgBox("Error updating Correctionlistbox: " & Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Derives each button's enabled state from the current shortcut text, the correction text and
    ''' tmrulecoll. The blocks run in order and later ones override earlier ones, so with an empty
    ''' shortcut craddbutton ends disabled even if the correction text had enabled it.
    ''' </summary>
    Private Sub configurebuttons()

        If Shortcutlistbox.Text = String.Empty Then
            scaddbutton.Enabled = False
        ElseIf Not shortcutalreadyexists(Shortcutlistbox.Text) And Correctionlistbox.Text <> String.Empty Then
            ' A shortcut with no rules has no corrections, so entries left over from another
            ' shortcut are removed.
            If Correctionlistbox.Items.Count > 0 Then Correctionlistbox.Items.Clear()
            scaddbutton.Enabled = True
        Else
            scaddbutton.Enabled = False
        End If

        If Correctionlistbox.Text <> String.Empty Then
            ' The pair is compared as a whole, so the same correction under a different shortcut
            ' does not block the add.
            If Not correctionalreadyexists(Shortcutlistbox.Text, Correctionlistbox.Text) Then
                craddbutton.Enabled = True
            Else
                craddbutton.Enabled = False
            End If
        Else
            craddbutton.Enabled = False
        End If

        If Shortcutlistbox.Text <> String.Empty Then
            Correctionlistbox.Enabled = True
        End If

        If Shortcutlistbox.Text = String.Empty Then
            scdeletebutton.Enabled = False
            craddbutton.Enabled = False
            crdeletebutton.Enabled = False
            Correctionlistbox.Items.Clear()
            Correctionlistbox.Enabled = False
        End If

        ' SelectedIndex stays -1 when the shortcut was typed rather than picked, so only a listed
        ' shortcut can be deleted.
        If Shortcutlistbox.SelectedIndex = -1 Then
            scdeletebutton.Enabled = False
        Else
            scdeletebutton.Enabled = True
        End If

        If Correctionlistbox.SelectedIndex = -1 Then
            crdeletebutton.Enabled = False
        Else
            crdeletebutton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Lists the corrections for the newly selected shortcut, then updates the buttons for it.
    ''' </summary>
    Private Sub Shortcutlistboxindexchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shortcutlistbox.SelectedIndexChanged
        Dim thetemprule As tmprule = New tmprule
        Correctionlistbox.Items.Clear()
        For Each thetemprule In tmrulecoll
            If thetemprule.shortcut = Shortcutlistbox.SelectedItem Then Correctionlistbox.Items.Add(thetemprule.correction)
        Next
        Call configurebuttons()

    End Sub

    Private Sub Shortcutlistboxtextch(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shortcutlistbox.TextChanged
        Call configurebuttons()
    End Sub
    Private Sub Correctionlistboxindexchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Correctionlistbox.SelectedIndexChanged
        Call configurebuttons()
    End Sub

    Private Sub Correctionlistboxtextchanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Correctionlistbox.TextChanged
        Call configurebuttons()
    End Sub

    Private Sub craddbutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles craddbutton.Click
        ' Checked before the Add, because afterwards the shortcut would always exist; only a new
        ' shortcut needs the shortcut list rebuilt.
        Dim shortcutisnew As Boolean = Not shortcutalreadyexists(Shortcutlistbox.Text)
        Dim thetemprule As tmprule = New tmprule
        thetemprule.shortcut = Shortcutlistbox.Text
        thetemprule.correction = Correctionlistbox.Text
        tmrulecoll.Add(thetemprule)
        If shortcutisnew Then
            updateshortcutlistbox()
        End If
        updatecorrectionlistbox()
    End Sub

    Private Sub scaddbutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scaddbutton.Click
        ' When RegStatus is False and exactly five shortcuts are listed, the rule is refused and
        ' nothing is added.
        If Not RegStatus And Shortcutlistbox.Items.Count = 5 Then
            MsgBox("Only rules up to the first five alphanumerically will be enabled for the unregistered version of TypeMate. The fully functional version can be unlocked by going to www.vendor.example", MsgBoxStyle.Exclamation, Nothing)
        Else
            Dim thetemprule As New tmprule
            thetemprule.shortcut = Shortcutlistbox.Text
            thetemprule.correction = Correctionlistbox.Text
            tmrulecoll.Add(thetemprule)
            updateshortcutlistbox()
            updatecorrectionlistbox()
        End If
    End Sub

    Private Sub scdeletebutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scdeletebutton.Click
        ' Enumerating a copy lets matching rules be removed from tmrulecoll without invalidating
        ' the enumerator, which would make For Each throw.
        Dim tmrulecollcopy As New ArrayList
        tmrulecollcopy.AddRange(tmrulecoll)
        Dim thetemprule As tmprule
        For Each thetemprule In tmrulecollcopy
            ' Every rule with this shortcut goes, so a shortcut with three corrections loses all
            ' three.
            If thetemprule.shortcut = Shortcutlistbox.Text Then tmrulecoll.Remove(thetemprule)

        Next
        updateshortcutlistbox()
        Correctionlistbox.Items.Clear()
        Correctionlistbox.Text = String.Empty

    End Sub

    Private Sub crdeletebutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crdeletebutton.Click
        Dim thetemprule As New tmprule
        thetemprule.shortcut = Shortcutlistbox.Text
        thetemprule.correction = Correctionlistbox.Text
        ' Remove finds the rule through tmprule's Equals, using a value built from the current
        ' shortcut and correction, and removes only the first match.
        tmrulecoll.Remove(thetemprule)
        updatecorrectionlistbox()
    End Sub

    Function shortcutalreadyexists(ByVal theshortcut As String)
        Dim thereturnvalue = False
        Dim thetemprule As tmprule
        ' Scans every rule and returns True if any shortcut matches exactly, and False when
        ' tmrulecoll is empty.
        For Each thetemprule In tmrulecoll
            If thetemprule.shortcut = theshortcut Then
                thereturnvalue = True
            End If
        Next
        Return thereturnvalue
    End Function

    Function correctionalreadyexists(ByVal shortcut As String, ByVal correction As String)
        Dim thereturnvalue
        Dim thetemprule As tmprule
        thetemprule.shortcut = shortcut
        thetemprule.correction = correction
        ' Contains matches through tmprule's Equals, the same way crdeletebutclick finds the rule
        ' to remove.
        If tmrulecoll.Contains(thetemprule) Then
            thereturnvalue = True
        Else
            thereturnvalue = False
        End If
        Return thereturnvalue
    End Function

    Private Sub scdeletebuthover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scdeletebutton.MouseHover
        ToolTip1.SetToolTip(scdeletebutton, "Delete expansion rule for selected shortcut")

    End Sub

    Private Sub craddbuthover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles craddbutton.MouseHover
        ' The tooltip tells adding to an existing shortcut apart from starting a new one, using
        ' the same existence test as configurebuttons.
        If (Not Shortcutlistbox.Text = String.Empty) And Me.shortcutalreadyexists(Shortcutlistbox.Text) Then
            ToolTip1.SetToolTip(craddbutton, "Add correction to selected shortcut")
        Else
            ToolTip1.SetToolTip(craddbutton, "Create new rule with selected shortcut")
        End If
    End Sub

    Private Sub crdeletebuthover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crdeletebutton.MouseHover
        ToolTip1.SetToolTip(crdeletebutton, "Delete selected correction")
    End Sub
    Private Sub scaddbuthover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scaddbutton.MouseHover
        ToolTip1.SetToolTip(scaddbutton, "Create new rule with selected shortcut")
    End Sub

    Private Sub loadbutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadbutton.Click

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If MsgBox("Are you sure you want to delete every existing rule e and load a new rule file?", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, "Load Expansion Rules") = MsgBoxResult.Ok Then
                ' Only the working copy is replaced, so the loaded rules reach expansionrulelist
                ' only if OK is pressed afterwards.
                tmrulecoll.Clear()
                readexrulesfile(OpenFileDialog1.FileName, tmrulecoll)
                updateshortcutlistbox()
            End If
        End If
    End Sub

    Private Sub savebutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebutton.Click

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.UseWaitCursor = True
            System.Windows.Forms.Application.DoEvents()
            ' The working copy is written, so uncommitted edits end up in the file even if the
            ' dialog is later cancelled.
            writeexrulesfile(SaveFileDialog1.FileName, tmrulecoll)
            Me.UseWaitCursor = False
        End If
    End Sub

    Private Sub clearbutclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearbutton.Click
        If MsgBox("Are you sure you want to reset all rules to their factory settings?", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, "Reset Expansion Rules") = MsgBoxResult.Ok Then
            ' Empties only the working copy, so Cancel still leaves the committed rules as they
            ' were.
            tmrulecoll.Clear()
            updateshortcutlistbox()
        End If
    End Sub
End Class
