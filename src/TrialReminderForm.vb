''' <summary>
''' Reminder dialog with four buttons: continuing closes it with OK, entering a key closes it and
''' opens the registration dialog, buying opens a web page in the default browser, and exiting
''' removes hotkeys and the tray icon before ending the process.
''' </summary>
Public Class TrialReminderForm

    Private Sub reglater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegLaterButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub regkey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterKeyButton.Click
        Me.Close()
        ' Disabled before the registration dialog is shown; nothing here re-enables it.
        MainForm.RegisterItem.Enabled = False
        register.ShowDialog()
    End Sub

    Private Sub regtypemate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyButton.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/TypeMate")
    End Sub

    Private Sub nag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The day count is read from _InstalledDays once, when the form loads.
        TitleLabel.Text = "Thank you for trying TypeMate. Your trial period ends in " & _InstalledDays.ToString() & " days."
    End Sub

    Private Sub appexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles appexit.Click
        'remove system tray icon
        UnMirrorHotkeys()
        ' End stops the process without normal form cleanup, so the icon is hidden first to avoid
        ' leaving a stale tray icon.
        MainForm.TrayIcon.Visible = False

        End
    End Sub

End Class
