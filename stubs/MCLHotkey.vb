' Stand-in for the MCLHotkey system-wide hotkey library, which is not to be had here. It keeps
' the key settings that MainForm's designer gives it and declares the HotkeyPressed event, but it
' cannot grab a key of the desktop, so nothing raises the event.
Namespace Global.MCLHotkey
    Public Class SystemWideHotkeyComponent
        Inherits System.ComponentModel.Component

        Public Event HotkeyPressed As EventHandler

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property Altkey As Boolean
        Public Property ControlKey As Boolean
        Public Property ShiftKey As Boolean
        Public Property WinKey As Boolean
        Public Property HotKey As Keys
    End Class
End Namespace
