Public Class register

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
        Form1.RefreshToolStripMenuItem.Enabled = True
        Form1.NotifyIcon1.ContextMenu = Form1.a
        If registervar Then
            hotkeyenterkey()
        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Each box holds up to 4 characters, so the joined key is at most 19 characters. Empty
        ' boxes give "---".
        Dim pktomb As String = Pk1Box.Text + "-" + Pk2Box.Text + "-" + Pk3Box.Text + "-" + Pk4Box.Text
        If password(UsernameBox.Text, pktomb) = True Then
            setPassword(UsernameBox.Text, pktomb)
            ' The cached values are read back from storage, not taken from the text boxes.
            __regname = getUsername()
            __regkey = getPassword()
            __isreg = True
            Form1.RefreshToolStripMenuItem.Enabled = False
            Form1.NotifyIcon1.Text = My.Application.Info.ProductName
        Else
            Form1.RefreshToolStripMenuItem.Enabled = True
        End If

        Me.Close()
        Form1.NotifyIcon1.ContextMenu = Form1.a
        If registervar Then
            hotkeyenterkey()
        End If
    End Sub

    Private Sub register_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hotkeys are turned off only when registered. The same flag decides whether they are
        ' restored on close, so it must not change in between.
        registervar = registeredyes()
        If registervar Then
            deactivatehotkey()
        End If
        ' Clearing each box raises TextChanged, which runs validation again.
        UsernameBox.Text = String.Empty
        Pk1Box.Text = String.Empty
        Pk2Box.Text = String.Empty
        Pk3Box.Text = String.Empty
        Pk4Box.Text = String.Empty

        ' The tray menu is detached while this dialog is open. Cancel and OK both put Form1.a
        ' back, so any new way of closing must do the same.
        Form1.NotifyIcon1.ContextMenu = Nothing

    End Sub


    Sub validatekey()
        Dim pktomb As String = Pk1Box.Text + "-" + Pk2Box.Text + "-" + Pk3Box.Text + "-" + Pk4Box.Text
        If password(UsernameBox.Text, pktomb) = True Then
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
