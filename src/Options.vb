''' <summary>
''' Edits the program's shared option flags, file paths, word separators and clipboard delay through
''' a dialog. On load it copies the globals into the controls, removes the tray icon's context menu,
''' and unmirrors hotkeys if they were mirrored, remembering that in wasmirrored. OK writes every
''' control back both to the globals and through writesetting, then reattaches the tray menu. Cancel
''' closes without saving but also reattaches the menu. Both exits re-mirror hotkeys when
''' wasmirrored is set, so Options_Load must run before either exit.
''' </summary>
Public Class Options
    ''' <summary>
    ''' True when hotkeys were mirrored as the dialog opened; it is set only in Options_Load and
    ''' read by both exit handlers.
    ''' </summary>
    Private wasmirrored As Boolean
    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wasmirrored = AreHotkeysMirrored()
        If wasmirrored Then
            UnMirrorHotkeys()
        End If
        ' The tray menu stays detached while the dialog is open, and OK or Cancel reattach it.
        MainForm.TrayIcon.ContextMenu = Nothing
        ' Setting pausecheck here fires pausecheck_CheckedChanged before autocomplete is read
        ' below, so with timerpause and autocomplete both True the handler clears autocomplete and
        ' autocompletecheck loads unchecked.
        If timerpause Then
            pausecheck.Checked = True
        Else
            pausecheck.Checked = False
        End If
        If autolaunchex Then
            autolaunchcheck.Checked = True
        Else
            autolaunchcheck.Checked = False
        End If
        If autosave Then
            autoloadrulescheck.Checked = True
        Else
            autoloadrulescheck.Checked = False
        End If
        If autoloadac Then
            autoloadautocompletecheck.Checked = True
        Else
            autoloadautocompletecheck.Checked = False
        End If
        If enableexpansion Then
            enablecheck.Checked = True
        Else
            enablecheck.Checked = False
        End If
        If accapitalization Then
            autocorrectcheck.Checked = True
        Else
            autocorrectcheck.Checked = False
        End If
        If autocomplete Then
            autocompletecheck.Checked = True
        Else
            autocompletecheck.Checked = False
        End If
        If clipboardpause Then
            restoreclipboardcheck.Checked = True
        Else
            restoreclipboardcheck.Checked = False
        End If
        If useplaintext Then
            useplaintextcheck.Checked = True
        Else
            useplaintextcheck.Checked = False
        End If
        ' clipboarddelay holds milliseconds as a string while the numeric shows seconds, e.g.
        ' "2500" gives 2.5.
        restoredelaynumeric.Value = CInt(clipboarddelay) / 1000
        wordsep.Text = wordSeparators
        Autoloadfilenametext.Text = rulefile
        autocompletefilenametext.Text = acfile
    End Sub

    Private Sub Cancelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelbut.Click
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        ' Hotkeys are re-mirrored only if they were mirrored on open; otherwise they stay as Load
        ' left them.
        If wasmirrored Then
            MirrorHotkeys()
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The chosen path only fills the text box; rulefile and the stored setting change only
        ' when OK is clicked.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Autoloadfilenametext.Text = OpenFileDialog1.FileName
        End If
    End Sub
    Private Sub OKbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKbut.Click
        ' This mirrors or unmirrors on every OK, whether or not the box changed.
        If autolaunchcheck.Checked = True Then
            autolaunchex = True
            writesetting("AutoLaunchEX", "1")
            MirrorHotkeys()
        Else
            autolaunchex = False
            writesetting("AutoLaunchEX", "0")
            UnMirrorHotkeys()
        End If
        If autoloadrulescheck.Checked = True Then
            autosave = True
            writesetting("AutoSave", "1")
        Else
            autosave = False
            writesetting("AutoSave", "0")
        End If
        If autoloadautocompletecheck.Checked = True Then
            autoloadac = True
            writesetting("AutoLoadAC", "1")
        Else
            autoloadac = False
            writesetting("AutoLoadAC", "0")
        End If
        If pausecheck.Checked = True Then
            timerpause = True
            writesetting("PauseProcessing", "1")
        Else
            timerpause = False
            writesetting("PauseProcessing", "0")
        End If
        If enablecheck.Checked = True Then
            enableexpansion = True
            writesetting("EnableExpansion", "1")
        Else
            enableexpansion = False
            writesetting("EnableExpansion", "0")
        End If
        If autocorrectcheck.Checked = True Then
            accapitalization = True
            writesetting("ACCapitalization", "1")
        Else
            accapitalization = False
            writesetting("ACCapitalization", "0")
        End If
        If autocompletecheck.Checked = True Then
            autocomplete = True
            writesetting("AutoComplete", "1")
        Else
            autocomplete = False
            writesetting("AutoComplete", "0")
        End If
        If restoreclipboardcheck.Checked = True Then
            clipboardpause = True
            writesetting("RestoreClipboard", "1")
        Else
            clipboardpause = False
            writesetting("RestoreClipboard", "0")
        End If
        If useplaintextcheck.Checked = True Then
            useplaintext = True
            writesetting("UsePlaintext", "1")
        Else
            useplaintext = False
            writesetting("UsePlaintext", "0")
        End If
        ' The delay is stored in milliseconds under the AutoLaunchRules key, e.g. 1.5 seconds
        ' becomes "1500", the same string assigned to clipboarddelay below.
        writesetting("AutoLaunchRules", CStr(restoredelaynumeric.Value * 1000))
        writesetting("AutoLoadRulefile", Autoloadfilenametext.Text)
        writesetting("AutoLoadACFile", autocompletefilenametext.Text)
        writesetting("WordSeparators", wordsep.Text)
        clipboarddelay = CStr(restoredelaynumeric.Value * 1000)
        rulefile = Autoloadfilenametext.Text
        acfile = autocompletefilenametext.Text
        wordSeparators = wordsep.Text
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        ' This runs after the autolaunch branch above, so hotkeys end up mirrored if
        ' autolaunchcheck is checked or if they were mirrored when the dialog opened.
        If wasmirrored Then
            MirrorHotkeys()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            autocompletefilenametext.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub pausecheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pausecheck.CheckedChanged
        ' Checking pause clears autocomplete in both the global and the box immediately rather
        ' than on OK, and unchecking pause does not turn it back on.
        If pausecheck.Checked And autocomplete Then
            autocomplete = False
            autocompletecheck.Checked = False
        End If
    End Sub
End Class
