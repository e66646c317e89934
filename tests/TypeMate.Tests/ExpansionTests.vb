''' <summary>Mirror Hotkeys and the clipboard expansion.</summary>
Public Class ExpansionTests

    Private Const Rtf As String = "{\rtf1\ansi{\fonttbl{\f0 Arial;}}\f0\b Best regards\b0\par}"

    ''' <summary>A mirrored program with one shortcut, "sig", after "before" was copied.</summary>
    Private Shared Function Mirrored() As MainForm
        Dim main As MainForm = FreshMainForm()
        acceptedshortcuts.Add(New AppData.shortcut With {.key = "sig", .value = "Best regards", .tag = Rtf})
        AppData.MirrorHotkeys()
        Clipboard.SetText("before")
        CheckClipboard()
        Return main
    End Function

    <Fact>
    Public Sub TheMenuItemsAndTheHotkeyTurnMirroringOnAndOff()
        Dim main As MainForm = FreshMainForm()
        main.ConnectItem.PerformClick()
        Assert.True(AreHotkeysMirrored())
        Assert.False(main.ConnectItem.Enabled)
        Assert.True(main.DisconnectItem.Enabled)
        main.DisconnectItem.PerformClick()
        Assert.False(AreHotkeysMirrored())
        Assert.True(main.ConnectItem.Enabled)
        Assert.False(main.DisconnectItem.Enabled)
        Handle(main, "Hotkey_HotkeyPressed")
        Assert.True(AreHotkeysMirrored())
        Handle(main, "Hotkey_HotkeyPressed")
        Assert.False(AreHotkeysMirrored())
        main.Close()
    End Sub

    <Fact>
    Public Sub OptionsResumesMirroringOnlyIfItWasOn()
        Dim main As MainForm = FreshMainForm()
        For Each wasOn As Boolean In {True, False}
            If wasOn Then AppData.MirrorHotkeys() Else AppData.UnMirrorHotkeys()
            Forms.Options = Nothing
            Forms.Options.Show()
            Assert.False(AreHotkeysMirrored())
            Forms.Options.Cancelbut.PerformClick()
            Assert.Equal(wasOn, AreHotkeysMirrored())
        Next
        main.Close()
    End Sub

    <Fact>
    Public Sub ACopiedShortcutTitleBecomesItsExpansion()
        Dim main As MainForm = Mirrored()
        Clipboard.SetText("sig")
        Handle(main, "PollTimer_Tick")
        Assert.Equal("Best regards", Clipboard.GetText())
        Assert.Equal(Rtf, Clipboard.GetData(DataFormats.Rtf))
        Assert.Equal("before", ClipboardBackup)
        Assert.False(main.ClearTimer.Enabled)
        main.Close()
    End Sub

    <Fact>
    Public Sub WithPlainTextTheNextPollLeavesOnlyText()
        Dim main As MainForm = Mirrored()
        useplaintext = True
        Clipboard.SetText("sig")
        Handle(main, "PollTimer_Tick")
        Assert.True(Clipboard.ContainsData(DataFormats.Rtf))
        Handle(main, "PollTimer_Tick")
        Assert.False(Clipboard.ContainsData(DataFormats.Rtf))
        Assert.Equal("Best regards", Clipboard.GetText())
        main.Close()
    End Sub

    <Fact>
    Public Sub WithRestoreTheClipboardGetsItsTextBackAfterTheDelay()
        Dim main As MainForm = Mirrored()
        clipboardpause = True
        clipboarddelay = "2000"
        Clipboard.SetText("sig")
        Handle(main, "PollTimer_Tick")
        Assert.Equal(2000, main.ClearTimer.Interval)
        Assert.Equal("Best regards", Clipboard.GetText())
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Do While main.ClearTimer.Enabled And waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.InRange(waited.ElapsedMilliseconds, 1500, 5000)
        Assert.Equal("before", Clipboard.GetText())
        main.Close()
    End Sub

    <Fact>
    Public Sub UnmirroredOrWithExpansionOffNothingChanges()
        Dim main As MainForm = Mirrored()
        enableexpansion = False
        Clipboard.SetText("sig")
        CheckClipboard()
        Assert.Equal("sig", Clipboard.GetText())
        enableexpansion = True
        AppData.UnMirrorHotkeys()
        Clipboard.SetText("other")
        CheckClipboard()
        Clipboard.SetText("sig")
        CheckClipboard()
        Assert.Equal("sig", Clipboard.GetText())
        main.Close()
    End Sub

End Class
