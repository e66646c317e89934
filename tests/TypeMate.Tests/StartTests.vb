''' <summary>Start-up, the trial reminder, registration, Options, About and Exit.</summary>
Public Class StartTests

    Private Shared Sub SetFirstRun(ByVal value As String)
        SaveSetting("TypeMate", "Trial", "FirstRun", value)
    End Sub

    Private Shared Function DaysAgo(ByVal days As Integer) As String
        Return Date.Today.AddDays(-days).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub StartShowsTheTrialReminderThenAnUnregisteredTray()
        SetFirstRun(String.Empty)
        Dim main As MainForm = FreshMainForm()
        Dim title As String = Nothing
        Dim laterShown, exitShown As Boolean
        Answering(Sub() main.Show(),
                  Sub(reminder As TrialReminderForm)
                      title = reminder.TitleLabel.Text
                      laterShown = reminder.RegLaterButton.Visible
                      exitShown = reminder.appexit.Visible
                      reminder.RegLaterButton.PerformClick()
                  End Sub)
        Assert.Equal("Thank you for trying TypeMate. Your trial period ends in 14 days.", title)
        Assert.True(laterShown)
        Assert.False(exitShown)
        Assert.EndsWith(" - UNREGISTERED", main.TrayIcon.Text)
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)
        Assert.True(main.TrialTimer.Enabled)
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture), GetSetting("TypeMate", "Trial", "FirstRun"))
        main.Close()
    End Sub

    <Fact>
    Public Sub AnExpiredTrialOffersOnlyExit()
        SetFirstRun(DaysAgo(20))
        Dim main As MainForm = FreshMainForm()
        Dim laterShown, exitShown As Boolean
        Answering(Sub() main.Show(),
                  Sub(reminder As TrialReminderForm)
                      laterShown = reminder.RegLaterButton.Visible
                      exitShown = reminder.appexit.Visible
                      reminder.DialogResult = DialogResult.Cancel
                  End Sub)
        Assert.False(laterShown)
        Assert.True(exitShown)
        main.Close()
    End Sub

    <Fact>
    Public Sub TheTrialCountsFourteenDaysFromTheFirstRun()
        SetFirstRun(DaysAgo(13))
        TrialInfo.CheckTrial()
        Assert.Equal(1, TrialInfo._InstalledDays)
        Assert.False(TrialInfo.IsExpired)
        SetFirstRun(DaysAgo(14))
        TrialInfo.CheckTrial()
        Assert.Equal(0, TrialInfo._InstalledDays)
        Assert.True(TrialInfo.IsExpired)
        Assert.Equal(DaysAgo(14), GetSetting("TypeMate", "Trial", "FirstRun"))
        SetFirstRun(DaysAgo(30))
        TrialInfo.CheckTrial()
        Assert.Equal(0, TrialInfo._InstalledDays)
    End Sub

    <Fact>
    Public Sub RegisterKeyOpensTheRegisterDialogWhichRefusesEveryKey()
        Dim main As MainForm = FreshMainForm()
        Forms.TrialReminderForm = Nothing
        Dim supportEnabled As Boolean = True
        Dim okEnabled As Boolean = True
        Answering(Sub() Forms.TrialReminderForm.ShowDialog(),
                  Sub(reminder As TrialReminderForm) reminder.EnterKeyButton.PerformClick(),
                  Sub(dialog As register)
                      supportEnabled = main.RegisterItem.Enabled
                      dialog.UsernameBox.Text = "Sam"
                      dialog.Pk1Box.Text = "ABCD" : dialog.Pk2Box.Text = "EFGH"
                      dialog.Pk3Box.Text = "IJKL" : dialog.Pk4Box.Text = "MNOP"
                      okEnabled = dialog.OkButton.Enabled
                      dialog.CancelButton.PerformClick()
                  End Sub)
        Assert.False(supportEnabled)
        Assert.False(okEnabled)
        Assert.True(main.RegisterItem.Enabled)
        Assert.False(RegStatus)
        main.Close()
    End Sub

    <Fact>
    Public Sub HelpSupportPausesMirroringAndDetachesTheMenuWhileOpen()
        Dim main As MainForm = FreshMainForm()
        main.TrayIcon.ContextMenu = main.TrayMenu
        AppData.MirrorHotkeys()
        main.TrialTimer.Enabled = True
        Dim mirroredWhileOpen As Boolean = True
        Dim menuWhileOpen As ContextMenu = main.TrayMenu
        Answering(Sub() main.RegisterItem.PerformClick(),
                  Sub(dialog As register)
                      mirroredWhileOpen = AreHotkeysMirrored()
                      menuWhileOpen = main.TrayIcon.ContextMenu
                      dialog.CancelButton.PerformClick()
                  End Sub)
        Assert.False(mirroredWhileOpen)
        Assert.Null(menuWhileOpen)
        Assert.True(AreHotkeysMirrored())
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)
        Assert.False(main.TrialTimer.Enabled)
        main.Close()
    End Sub

    <Fact>
    Public Sub OptionsOkStoresEveryValueAndReadSettingsReadsThemBack()
        Dim main As MainForm = FreshMainForm()
        clipboarddelay = "3000"
        rulefile = "rules.tmers"
        wordSeparators = " ."
        Forms.Options = Nothing
        Dim options As Options = Forms.Options
        options.Show()
        Assert.Equal(3D, options.restoredelaynumeric.Value)
        Assert.Equal("rules.tmers", options.Autoloadfilenametext.Text)
        Assert.Equal(" .", options.wordsep.Text)
        Assert.True(options.enablecheck.Checked)
        Assert.Null(main.TrayIcon.ContextMenu)
        options.enablecheck.Checked = False
        options.useplaintextcheck.Checked = True
        options.autolaunchcheck.Checked = True
        options.restoredelaynumeric.Value = 5
        options.wordsep.Text = ";"
        options.autocompletefilenametext.Text = "words.dic"
        options.OKbut.PerformClick()
        Assert.False(enableexpansion)
        Assert.True(useplaintext)
        Assert.True(AreHotkeysMirrored())
        Assert.Equal("5000", clipboarddelay)
        Assert.Equal(";", wordSeparators)
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)

        enableexpansion = True : useplaintext = False : autolaunchex = False
        clipboarddelay = "1000" : wordSeparators = String.Empty : acfile = String.Empty
        ReadSettings()
        Assert.False(enableexpansion)
        Assert.True(useplaintext)
        Assert.True(autolaunchex)
        Assert.Equal("5000", clipboarddelay)
        Assert.Equal(";", wordSeparators)
        Assert.Equal("words.dic", acfile)
        options.Close()
        main.Close()
    End Sub

    <Fact>
    Public Sub OptionsCancelStoresNothing()
        Dim main As MainForm = FreshMainForm()
        writesetting("UsePlaintext", "0")
        Forms.Options = Nothing
        Dim options As Options = Forms.Options
        options.Show()
        options.useplaintextcheck.Checked = True
        options.Cancelbut.PerformClick()
        Assert.False(useplaintext)
        Assert.Equal("0", GetSetting("TypeMate", "Settings", "UsePlaintext"))
        Assert.Same(main.TrayMenu, main.TrayIcon.ContextMenu)
        main.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndTheDatabaseOrThatSqliteIsMissing()
        Dim main As MainForm = FreshMainForm()
        AppData.sqlite = False
        Forms.about = Nothing
        Forms.about.Show()
        Assert.Equal(TypeMate.My.Resources.about_Load_SqliteInstalled, Forms.about.TextBoxDescription.Text)
        Assert.StartsWith("Version ", Forms.about.LabelVersion.Text)
        Forms.about.Close()

        ReadSettings()
        Forms.about.Show()
        Assert.Contains(AppData.dbfile, Forms.about.TextBoxDescription.Text)
        Assert.EndsWith(AppData.dbsize, Forms.about.TextBoxDescription.Text)
        Assert.StartsWith("Size: ", AppData.dbsize)
        Forms.about.Close()
        main.Close()
    End Sub

    <Fact>
    Public Sub ExitUnmirrorsHidesTheTrayIconAndClosesTheProgram()
        Dim main As MainForm = StartedMainForm()
        AppData.MirrorHotkeys()
        main.ExitItem.PerformClick()
        Assert.False(AreHotkeysMirrored())
        Assert.False(main.TrayIcon.Visible)
        Assert.True(main.IsDisposed)
    End Sub

End Class
