''' <summary>Settings: the expansion rules, the autocomplete dictionary and loading both at start.</summary>
Public Class RulesTests

    Private Shared Function OpenRules() As expansionrules
        Forms.expansionrules = Nothing
        Forms.expansionrules.Show()
        Return Forms.expansionrules
    End Function

    Private Shared Sub AddShortcut(ByVal dialog As expansionrules, ByVal shortcut As String, ByVal correction As String)
        dialog.Shortcutlistbox.Text = shortcut
        dialog.Correctionlistbox.Text = correction
        dialog.scaddbutton.PerformClick()
    End Sub

    Private Shared Function Rule(ByVal shortcut As String, ByVal correction As String) As tmprule
        Return New tmprule With {.shortcut = shortcut, .correction = correction}
    End Function

    <Fact>
    Public Sub RulesAreAddedAndDeletedAndOnlyOkCommitsThem()
        Dim main As MainForm = FreshMainForm()
        main.TrayIcon.ContextMenu = main.TrayMenu
        Dim dialog As expansionrules = OpenRules()
        Assert.Null(main.TrayIcon.ContextMenu)
        AddShortcut(dialog, "teh", "the")
        dialog.Shortcutlistbox.SelectedItem = "teh"
        dialog.Correctionlistbox.Text = "tea"
        dialog.craddbutton.PerformClick()
        Assert.Equal({"tea", "the"}, dialog.Correctionlistbox.Items.Cast(Of String)())
        dialog.Correctionlistbox.SelectedItem = "tea"
        dialog.crdeletebutton.PerformClick()
        AddShortcut(dialog, "adn", "and")
        dialog.Shortcutlistbox.Text = "new"
        dialog.Correctionlistbox.Text = "knew"
        Assert.True(dialog.scaddbutton.Enabled)
        dialog.Correctionlistbox.Text = String.Empty
        Assert.False(dialog.scaddbutton.Enabled)
        dialog.Correctionlistbox.Text = "knew"
        dialog.Shortcutlistbox.Text = "adn"
        Assert.False(dialog.scaddbutton.Enabled)
        dialog.Shortcutlistbox.SelectedItem = "adn"
        dialog.scdeletebutton.PerformClick()
        dialog.okbutton.PerformClick()
        Assert.Equal({Rule("teh", "the")}, expansionrulelist.Cast(Of tmprule)())
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)

        dialog = OpenRules()
        Assert.Equal({"teh"}, dialog.Shortcutlistbox.Items.Cast(Of String)())
        Answering(Sub() dialog.clearbutton.PerformClick(), Sub(box As Form) box.DialogResult = DialogResult.OK)
        Assert.Equal(0, dialog.Shortcutlistbox.Items.Count)
        dialog.cancelbut.PerformClick()
        Assert.Equal({Rule("teh", "the")}, expansionrulelist.Cast(Of tmprule)())
        main.Close()
    End Sub

    <Fact>
    Public Sub UnregisteredTheSixthShortcutIsRefused()
        Dim main As MainForm = FreshMainForm()
        Dim dialog As expansionrules = OpenRules()
        For Each word As String In {"a1", "a2", "a3", "a4", "a5"}
            AddShortcut(dialog, word, word & "!")
        Next
        Dim message As String = Nothing
        Answering(Sub() AddShortcut(dialog, "a6", "a6!"),
                  Sub(box As Form)
                      message = MessageText(box)
                      box.DialogResult = DialogResult.OK
                  End Sub)
        Assert.StartsWith("Only rules up to the first five", message)
        Assert.Equal(5, dialog.Shortcutlistbox.Items.Count)
        dialog.cancelbut.PerformClick()
        main.Close()
    End Sub

    <Fact>
    Public Sub RuleAndDictionaryFilesRoundTrip()
        Dim rules As New ArrayList From {Rule("teh", "the"), Rule("teh", "tea"), Rule("adn", "and")}
        Dim path As String = TempFile("rules.tmers")
        writeexrulesfile(path, rules)
        Dim back As New ArrayList
        readexrulesfile(path, back)
        Assert.Equal(rules.ToArray(), back.ToArray())

        Dim words As New ArrayList From {"hello", "world wide"}
        path = TempFile("words.dic")
        savedic(path, words)
        back.Clear()
        loaddic(path, back)
        Assert.Equal(words.ToArray(), back.ToArray())
    End Sub

    <Fact>
    Public Sub WithAutoSaveTheDialogReadsAndWritesTheRuleFile()
        Dim main As MainForm = FreshMainForm()
        rulefile = TempFile("auto.tmers")
        writeexrulesfile(rulefile, New ArrayList From {Rule("teh", "the")})
        autosave = True
        Dim dialog As expansionrules = OpenRules()
        Assert.Equal({"teh"}, dialog.Shortcutlistbox.Items.Cast(Of String)())
        AddShortcut(dialog, "adn", "and")
        dialog.okbutton.PerformClick()
        Assert.Equal({"teh" & vbTab & "the", "adn" & vbTab & "and"}, IO.File.ReadAllLines(rulefile))
        main.Close()
    End Sub

    <Fact>
    Public Sub TheDictionaryDialogEditsAWorkingCopyAndAutoLoadKeepsTheFile()
        Dim main As MainForm = FreshMainForm()
        main.TrayIcon.ContextMenu = main.TrayMenu
        acfile = TempFile("auto.dic")
        IO.File.WriteAllLines(acfile, {"hello"})
        autoloadac = True
        Forms.autocompleterules = Nothing
        Dim dialog As autocompleterules = Forms.autocompleterules
        dialog.Show()
        Assert.Null(main.TrayIcon.ContextMenu)
        Assert.Equal({"hello"}, dialog.EntryListBox.Items.Cast(Of String)())
        dialog.EntryListBox.Text = "world"
        dialog.AddButton.PerformClick()
        dialog.EntryListBox.SelectedItem = "hello"
        dialog.DeleteButton.PerformClick()
        dialog.OkButton.PerformClick()
        Assert.Equal({"world"}, autocompletedictionary.Cast(Of String)())
        Assert.Equal({"world"}, IO.File.ReadAllLines(acfile))
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)

        Forms.autocompleterules = Nothing
        dialog = Forms.autocompleterules
        dialog.Show()
        Answering(Sub() dialog.ClearButton.PerformClick(), Sub(box As Form) box.DialogResult = DialogResult.OK)
        Assert.Equal(0, dialog.EntryListBox.Items.Count)
        dialog.CancelButton.PerformClick()
        Assert.Equal({"world"}, autocompletedictionary.Cast(Of String)())
        main.Close()
    End Sub

    <Fact>
    Public Sub StartLoadsTheRulesAndTheDictionaryWhenAskedAndSkipsMissingFiles()
        Dim rules As String = TempFile("start.tmers")
        writeexrulesfile(rules, New ArrayList From {Rule("teh", "the")})
        Dim words As String = TempFile("start.dic")
        IO.File.WriteAllLines(words, {"hello"})
        writesetting("AutoSave", "1") : writesetting("AutoLoadRulefile", rules)
        writesetting("AutoLoadAC", "1") : writesetting("AutoLoadACFile", words)
        writesetting("AutoLaunchEX", "1")
        Dim main As MainForm = StartedMainForm()
        Assert.Equal({Rule("teh", "the")}, expansionrulelist.Cast(Of tmprule)())
        Assert.Equal({"hello"}, autocompletedictionary.Cast(Of String)())
        Assert.True(AreHotkeysMirrored())
        main.Close()

        writesetting("AutoLoadRulefile", String.Empty)
        writesetting("AutoLoadACFile", TempFile("missing.dic"))
        writesetting("AutoLaunchEX", "0")
        main = StartedMainForm()
        Assert.Empty(expansionrulelist)
        Assert.Empty(autocompletedictionary)
        Assert.False(AreHotkeysMirrored())
        writesetting("AutoSave", "0") : writesetting("AutoLoadAC", "0")
        main.Close()
    End Sub

End Class
