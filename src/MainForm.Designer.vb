<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TrayMenu = New System.Windows.Forms.ContextMenu
        Me.ConnectItem = New System.Windows.Forms.MenuItem
        Me.DisconnectItem = New System.Windows.Forms.MenuItem
        Me.SeparatorItem1 = New System.Windows.Forms.MenuItem
        Me.HotkeyMappingsItem = New System.Windows.Forms.MenuItem
        Me.SettingsItem = New System.Windows.Forms.MenuItem
        Me.OptionsItem = New System.Windows.Forms.MenuItem
        Me.SeparatorItem2 = New System.Windows.Forms.MenuItem
        Me.RegisterItem = New System.Windows.Forms.MenuItem
        Me.SeparatorItem3 = New System.Windows.Forms.MenuItem
        Me.AboutItem = New System.Windows.Forms.MenuItem
        Me.ExitItem = New System.Windows.Forms.MenuItem
        Me.PollTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ClearTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Hotkey = New MCLHotkey.SystemWideHotkeyComponent(Me.components)
        Me.TrialTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PingWorker = New System.ComponentModel.BackgroundWorker
        Me.SuspendLayout()
        '
        'TrayIcon
        '
        Me.TrayIcon.Text = "TypeMate"
        Me.TrayIcon.Visible = True
        '
        'TrayMenu
        '
        Me.TrayMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ConnectItem, Me.DisconnectItem, Me.SeparatorItem1, Me.HotkeyMappingsItem, Me.SettingsItem, Me.OptionsItem, Me.SeparatorItem2, Me.RegisterItem, Me.SeparatorItem3, Me.AboutItem, Me.ExitItem})
        '
        'ConnectItem
        '
        Me.ConnectItem.Index = 0
        Me.ConnectItem.Text = "Mirror Hotkeys"
        '
        'DisconnectItem
        '
        Me.DisconnectItem.Enabled = False
        Me.DisconnectItem.Index = 1
        Me.DisconnectItem.Text = "Unmirror Hotkeys"
        '
        'SeparatorItem1
        '
        Me.SeparatorItem1.Index = 2
        Me.SeparatorItem1.Text = "-"
        '
        'HotkeyMappingsItem
        '
        Me.HotkeyMappingsItem.Index = 3
        Me.HotkeyMappingsItem.Text = "Hotkey Mappings"
        '
        'SettingsItem
        '
        Me.SettingsItem.Index = 4
        Me.SettingsItem.Text = "Settings"
        '
        'OptionsItem
        '
        Me.OptionsItem.Index = 5
        Me.OptionsItem.Text = "Options"
        '
        'SeparatorItem2
        '
        Me.SeparatorItem2.Index = 6
        Me.SeparatorItem2.Text = "-"
        '
        'RegisterItem
        '
        Me.RegisterItem.Index = 7
        Me.RegisterItem.Text = "Help / Support"
        '
        'SeparatorItem3
        '
        Me.SeparatorItem3.Index = 8
        Me.SeparatorItem3.Text = "-"
        '
        'AboutItem
        '
        Me.AboutItem.Index = 9
        Me.AboutItem.Text = "About"
        '
        'ExitItem
        '
        Me.ExitItem.Index = 10
        Me.ExitItem.Text = "Exit"
        '
        'PollTimer
        '
        Me.PollTimer.Enabled = True
        '
        'ClearTimer
        '
        Me.ClearTimer.Interval = 1000
        '
        'Hotkey
        '
        Me.Hotkey.Altkey = True
        Me.Hotkey.ControlKey = True
        Me.Hotkey.HotKey = System.Windows.Forms.Keys.T
        Me.Hotkey.ShiftKey = False
        Me.Hotkey.WinKey = False
        '
        'TrialTimer
        '
        Me.TrialTimer.Interval = 10000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents TrayMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents ConnectItem As System.Windows.Forms.MenuItem
    Friend WithEvents DisconnectItem As System.Windows.Forms.MenuItem
    Friend WithEvents SeparatorItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents HotkeyMappingsItem As System.Windows.Forms.MenuItem
    Friend WithEvents OptionsItem As System.Windows.Forms.MenuItem
    Friend WithEvents SeparatorItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents AboutItem As System.Windows.Forms.MenuItem
    Friend WithEvents ExitItem As System.Windows.Forms.MenuItem
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents SettingsItem As System.Windows.Forms.MenuItem
    Friend WithEvents RegisterItem As System.Windows.Forms.MenuItem
    Friend WithEvents SeparatorItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ClearTimer As System.Windows.Forms.Timer
    Friend WithEvents Hotkey As MCLHotkey.SystemWideHotkeyComponent
    Friend WithEvents TrialTimer As System.Windows.Forms.Timer
    Friend WithEvents PingWorker As System.ComponentModel.BackgroundWorker
End Class
