''' <summary>
''' A registration dialog checks a username and a four-part key with LicenseValidator and, on
''' success, stores them through setPassword and marks the app registered. On load it clears every
''' field, detaches the tray context menu and unmirrors hotkeys if they were mirrored. Both OK and
''' Cancel close it, put MainForm.TrayMenu back and mirror the hotkeys again when wasmirrored is
''' set. Each edit to any box re-runs the check and switches OK on or off to match.
''' </summary>
Public Class register
    Private wasmirrored As Boolean

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
        MainForm.RegisterItem.Enabled = True
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        If wasmirrored Then
            MirrorHotkeys()
        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The boxes are joined with hyphens, so "AB", "CD", "EF", "GH" give "AB-CD-EF-GH". This
        ' must match the format in validatekey, or OK could be enabled for a key this check then
        ' rejects.
        Dim pktomb As String = Pk1Box.Text + "-" + Pk2Box.Text + "-" + Pk3Box.Text + "-" + Pk4Box.Text
        If LicenseValidator.CheckAppLicensed(UsernameBox.Text, pktomb) = True Then
            setPassword(UsernameBox.Text, pktomb)
            AppUser = LicenseValidator.GetAppUser()
            AppUID = LicenseValidator.GetAppUID()
            RegStatus = True
            MainForm.RegisterItem.Enabled = False
            MainForm.TrayIcon.Text = My.Application.Info.ProductName
        Else
            ' A failed check leaves RegStatus and the stored user data unchanged and keeps the
            ' Register menu item usable.
            MainForm.RegisterItem.Enabled = True
        End If

        ' The restore steps after Close still run, and they rely on wasmirrored as captured at
        ' load.
        Me.Close()
        MainForm.TrayIcon.ContextMenu = MainForm.TrayMenu
        If wasmirrored Then
            MirrorHotkeys()
        End If
    End Sub

    Private Sub register_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hotkeys are turned off only when mirrored. The same flag decides whether they are
        ' restored on close, so it must not change in between.
        wasmirrored = AreHotkeysMirrored()
        If wasmirrored Then
            UnMirrorHotkeys()
        End If
        UsernameBox.Text = String.Empty
        Pk1Box.Text = String.Empty
        Pk2Box.Text = String.Empty
        Pk3Box.Text = String.Empty
        Pk4Box.Text = String.Empty

        ' The tray menu is detached while this dialog is open. Cancel and OK both put MainForm.TrayMenu
        ' back, so any new way of closing must do the same.
        MainForm.TrayIcon.ContextMenu = Nothing

    End Sub


    Sub validatekey()
        ' An empty box still adds its hyphen, so an all-empty entry becomes "---".
        Dim pktomb As String = Pk1Box.Text + "-" + Pk2Box.Text + "-" + Pk3Box.Text + "-" + Pk4Box.Text
        If LicenseValidator.CheckAppLicensed(UsernameBox.Text, pktomb) = True Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If
    End Sub
    Private Sub Pk1Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pk1Box.TextChanged
        Call validatekey()
    End Sub

    Private Sub Pk2Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pk2Box.TextChanged
        Call validatekey()
    End Sub

    Private Sub Pk3Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pk3Box.TextChanged
        Call validatekey()
    End Sub

    Private Sub Pk4Box_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pk4Box.TextChanged
        Call validatekey()
    End Sub

    Private Sub UsernameBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsernameBox.TextChanged
        Call validatekey()
    End Sub
End Class
