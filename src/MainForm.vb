' Runs a tray-only main form that checks the licence or trial state, shows the tray icon and its
' menu, and applies the saved auto-load settings. Menu items open dialogs or turn hotkey mirroring
' on and off, and a global hotkey toggles mirroring too. Timers poll the clipboard, restore a
' backed-up clipboard once, and bring back the trial reminder. A background worker sends a request
' and discards the reply.
Imports System.Threading
Imports MCLHotkey
Imports System.Security.Cryptography
Imports System.IO


Public Class MainForm
    ''' <summary>
    ''' A named system mutex, created without taking ownership; the Global prefix makes the name
    ''' visible across sessions.
    ''' </summary>
    Public tmmutex As New Mutex(False, "Global\TypeMate")

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form stays hidden, so the tray icon is the only visible interface.
        Me.Visible = False

        AppUser = CStr(LicenseValidator.GetAppUser())
        AppUID = CStr(LicenseValidator.GetAppUID())

        ' The operator is And rather than AndAlso, so CheckAppLicensed runs even when the user or
        ' UID is empty; registration also needs both values to be non-empty.
        If LicenseValidator.CheckAppLicensed(AppUser, AppUID) And AppUser <> String.Empty And AppUID <> String.Empty Then
            RegStatus = True
        Else
            RegStatus = False
            TrialInfo.CheckTrial()
            If Not TrialInfo.IsExpired Then
                ' Only an unexpired trial gets Register Later in place of Exit TypeMate.
                TrialReminderForm.appexit.Visible = False
                TrialReminderForm.RegLaterButton.Visible = True
            End If
            ' ShowDialog blocks Load until the reminder closes, so the trial timer starts only
            ' after that.
            TrialReminderForm.ShowDialog()
            TrialTimer.Enabled = True
        End If


        TrayIcon.Visible = True
        TrayIcon.Icon = My.Resources.TypeMateIcon
        TrayIcon.Text = My.Application.Info.ProductName

        If Not RegStatus Then
            TrayIcon.Text = TrayIcon.Text & " - UNREGISTERED"
        End If

        TrayIcon.ContextMenu = TrayMenu

        ' Settings are read before the three auto-load flags below are tested.
        ReadSettings()

        If autoloadac Then
            loadlanguage()
        End If

        If autosave Then
            loadexpansionrules()
        End If

        If autolaunchex Then
            AppData.MirrorHotkeys()
        End If


    End Sub




    Private Sub ConnectItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ConnectItem.Click
        AppData.MirrorHotkeys()
    End Sub

    Private Sub DisconnectItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles DisconnectItem.Click
        AppData.UnMirrorHotkeys()
    End Sub

    Private Sub HotkeyMappingsItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles HotkeyMappingsItem.Click
        expansions.ShowDialog()
    End Sub

    Private Sub OptionsItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles OptionsItem.Click
        Options.ShowDialog()
    End Sub


    Private Sub AboutItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AboutItem.Click
        about.ShowDialog()
    End Sub

    Private Sub ExitItem_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ExitItem.Click


        ' Mirroring is undone before the form closes, so no mirrored hotkeys stay active after
        ' exit.
        UnMirrorHotkeys()
        TrayIcon.Visible = False
        ' Closing the main form ends the program; under Mono, Application.Exit left the message
        ' loop running.
        Me.Close()

    End Sub


    Private Sub PollTimer_Tick(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles PollTimer.Tick
        ' Stop polling while this tick runs, so a slow CheckClipboard is not entered again by the
        ' next tick. Polling resumes at the end.
        PollTimer.Enabled = False
        If MakeReadable Then
            ' The flag is cleared before the revert, so each request is handled on one tick only.
            MakeReadable = False
            RevertClipToText(LastClipboardText)
        End If
        CheckClipboard()

        PollTimer.Enabled = True
    End Sub

    Private Sub SettingsItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsItem.Click
        expansionrules.ShowDialog()
    End Sub

    Private Sub RegisterItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegisterItem.Click
        If Not RegStatus Then
            ' Stopping the trial timer keeps the reminder from opening over the registration
            ' dialog.
            TrialTimer.Enabled = False
            register.ShowDialog()
        Else
            MsgBox("This is a registered feature only, please purchase a number to gain access to registered features", MsgBoxStyle.Information)

        End If
    End Sub


    Private Sub ClearTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearTimer.Tick
        ' One-shot timer. It turns itself off, so the restore runs once, the Options delay after the
        ' timer is started.
        ClearTimer.Enabled = False
        RestoreClipboard(ClipboardBackup)
    End Sub

    Private Sub Hotkey_HotkeyPressed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hotkey.HotkeyPressed
        ' The same hotkey toggles mirroring: it removes it when active and applies it otherwise.
        If AreHotkeysMirrored() Then
            UnMirrorHotkeys()
        Else
            MirrorHotkeys()
        End If

    End Sub
    Private Sub trialtimer_Tick(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles TrialTimer.Tick
        TrialInfo.CheckTrial()
        ' When the trial has expired, nothing happens and the timer keeps running. Otherwise the
        ' timer is switched off before the dialog opens, so one enabling shows the reminder only
        ' once.
        If Not TrialInfo.IsExpired Then

            If Not TrialInfo.IsExpired Then
                TrialReminderForm.appexit.Visible = False
                TrialReminderForm.RegLaterButton.Visible = True
            End If
            TrialTimer.Enabled = False
            TrialReminderForm.ShowDialog()
        End If

    End Sub
    Private Sub PingBackground_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PingWorker.DoWork
        Try
            Dim client As System.Net.WebClient
            Dim stream As System.IO.Stream
            Dim reader As System.IO.StreamReader
            Dim htmlstring As String
            ' Every exception is swallowed, so a failed request is silently ignored and the reply
            ' is read and then discarded.
            Dim testaddress As String = "http://www.typemate.example/typemate/ping.php"

            client = New System.Net.WebClient
            client.Headers.Add("User-Agent", "TypeMate" & My.Application.Info.Title & Microsoft.VisualBasic.Left(My.Application.Info.Version.ToString(), 5) & ") IE 7.0 (Windows NT 6.0)")
            stream = client.OpenRead(testaddress)
            reader = New System.IO.StreamReader(stream)
            htmlstring = reader.ReadToEnd

            ' The reader is closed before its stream, and the client is disposed last.
            reader.Close()
            stream.Close()
            client.Dispose()
        Catch ex As Exception
        End Try
    End Sub
End Class
