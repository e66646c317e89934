Imports Mono.Data.Sqlite

''' <summary>
''' The program's shared state and work: registration, the options, the shortcuts and their
''' database, the expansion rules, the autocomplete dictionary and the clipboard expansion that
''' MainForm's timers drive.
''' </summary>
Public Module AppData
    Public AppUser As String = String.Empty
    Public AppUID As String = String.Empty
    Public RegStatus As Boolean

    Public autolaunchex As Boolean
    Public autosave As Boolean
    Public autoloadac As Boolean
    Public timerpause As Boolean
    Public enableexpansion As Boolean
    Public accapitalization As Boolean
    Public autocomplete As Boolean
    Public clipboardpause As Boolean
    Public useplaintext As Boolean
    ''' <summary>Milliseconds as text, from 1000 to 30000.</summary>
    Public clipboarddelay As String = "1000"
    Public wordSeparators As String = String.Empty
    Public rulefile As String = String.Empty
    Public acfile As String = String.Empty

    Public Sub writesetting(ByVal key As String, ByVal value As String)
        SaveSetting("TypeMate", "Settings", key, value)
    End Sub

    Private Function readsetting(ByVal key As String, ByVal defaultvalue As String) As String
        Return GetSetting("TypeMate", "Settings", key, defaultvalue)
    End Function

    ''' <summary>
    ''' Reads back every setting that Options writes, then the shortcut list from the database.
    ''' </summary>
    Public Sub ReadSettings()
        autolaunchex = readsetting("AutoLaunchEX", "0") = "1"
        autosave = readsetting("AutoSave", "0") = "1"
        autoloadac = readsetting("AutoLoadAC", "0") = "1"
        timerpause = readsetting("PauseProcessing", "0") = "1"
        enableexpansion = readsetting("EnableExpansion", "1") = "1"
        accapitalization = readsetting("ACCapitalization", "0") = "1"
        autocomplete = readsetting("AutoComplete", "0") = "1"
        clipboardpause = readsetting("RestoreClipboard", "0") = "1"
        useplaintext = readsetting("UsePlaintext", "0") = "1"
        clipboarddelay = readsetting("AutoLaunchRules", "1000")
        rulefile = readsetting("AutoLoadRulefile", String.Empty)
        acfile = readsetting("AutoLoadACFile", String.Empty)
        wordSeparators = readsetting("WordSeparators", " .,;:!?")
        If openconnection() Then
            initdatabase()
            closeconnection()
        End If
    End Sub

#Region " Mirroring "

    Private mirrored As Boolean

    ''' <summary>Turns expansion on.</summary>
    Public Sub MirrorHotkeys()
        mirrored = True
        MainForm.ConnectItem.Enabled = False
        MainForm.DisconnectItem.Enabled = True
    End Sub

    ''' <summary>Turns expansion off.</summary>
    Public Sub UnMirrorHotkeys()
        mirrored = False
        MainForm.ConnectItem.Enabled = True
        MainForm.DisconnectItem.Enabled = False
    End Sub

    Public Function AreHotkeysMirrored() As Boolean
        Return mirrored
    End Function

#End Region

#Region " Shortcuts "

    ''' <summary>A shortcut title (key) with one expansion: its plain text (value) and RTF (tag).</summary>
    Public Structure shortcut
        Public key As String
        Public value As String
        Public tag As String
    End Structure

    ''' <summary>The accepted list of shortcuts.</summary>
    Public acceptedshortcuts As New ArrayList

    ''' <summary>
    ''' Each shortcut is a line with the lengths of its three fields, then the fields themselves,
    ''' so expansions and RTF that span lines come back unchanged.
    ''' </summary>
    Public Sub exportexpansionfile(ByVal path As String, ByVal list As ArrayList)
        Using writer As New IO.StreamWriter(path)
            For Each item As shortcut In list
                writer.WriteLine(item.key.Length & " " & item.value.Length & " " & item.tag.Length)
                writer.WriteLine(item.key & item.value & item.tag)
            Next
        End Using
    End Sub

    Public Sub importexpansionfile(ByVal path As String, ByVal list As ArrayList)
        Using reader As New IO.StreamReader(path)
            Do While reader.Peek() >= 0
                Dim lengths() As String = reader.ReadLine().Split(" "c)
                Dim item As New shortcut
                item.key = readfield(reader, CInt(lengths(0)))
                item.value = readfield(reader, CInt(lengths(1)))
                item.tag = readfield(reader, CInt(lengths(2)))
                reader.ReadLine()
                list.Add(item)
            Loop
        End Using
    End Sub

    Private Function readfield(ByVal reader As IO.StreamReader, ByVal length As Integer) As String
        Dim buffer(length - 1) As Char
        reader.ReadBlock(buffer, 0, length)
        Return New String(buffer)
    End Function

#End Region

#Region " Database "

    Public dbfile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TypeMate", "typemate.db")
    ''' <summary>True once a connection to the database opened.</summary>
    Public sqlite As Boolean
    Public dbsize As String = String.Empty
    Private connection As SqliteConnection

    Public Function openconnection() As Boolean
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(dbfile))
            connection = New SqliteConnection("Data Source=" & dbfile)
            connection.Open()
        Catch ex As Exception
            Return False
        End Try
        sqlite = True
        Return True
    End Function

    ''' <summary>Creates the table if it is missing and fills acceptedshortcuts from it.</summary>
    Public Sub initdatabase()
        Using command As New SqliteCommand("CREATE TABLE IF NOT EXISTS shortcuts (title TEXT, expansion TEXT, rtf TEXT)", connection)
            command.ExecuteNonQuery()
        End Using
        acceptedshortcuts.Clear()
        Using command As New SqliteCommand("SELECT title, expansion, rtf FROM shortcuts ORDER BY rowid", connection)
            Using reader As SqliteDataReader = command.ExecuteReader()
                Do While reader.Read()
                    Dim item As New shortcut
                    item.key = reader.GetString(0)
                    item.value = reader.GetString(1)
                    item.tag = reader.GetString(2)
                    acceptedshortcuts.Add(item)
                Loop
            End Using
        End Using
    End Sub

    ''' <summary>Writes acceptedshortcuts back to the database and closes it.</summary>
    Public Sub closeconnection()
        Using transaction As SqliteTransaction = connection.BeginTransaction()
            Using command As New SqliteCommand("DELETE FROM shortcuts", connection, transaction)
                command.ExecuteNonQuery()
            End Using
            Using command As New SqliteCommand("INSERT INTO shortcuts (title, expansion, rtf) VALUES (@title, @expansion, @rtf)", connection, transaction)
                For Each item As shortcut In acceptedshortcuts
                    command.Parameters.Clear()
                    command.Parameters.AddWithValue("@title", item.key)
                    command.Parameters.AddWithValue("@expansion", item.value)
                    command.Parameters.AddWithValue("@rtf", item.tag)
                    command.ExecuteNonQuery()
                Next
            End Using
            transaction.Commit()
        End Using
        connection.Close()
        dbsize = "Size: " & New IO.FileInfo(dbfile).Length & " bytes"
    End Sub

#End Region

#Region " Expansion rules "

    ''' <summary>A Structure, so Remove and Contains compare rules by their fields.</summary>
    Public Structure tmprule
        Public shortcut As String
        Public correction As String
    End Structure

    Public expansionrulelist As New ArrayList

    ''' <summary>One rule a line: shortcut, a tab, correction.</summary>
    Public Sub readexrulesfile(ByVal path As String, ByVal list As ArrayList)
        For Each line As String In IO.File.ReadAllLines(path)
            Dim fields() As String = line.Split(ControlChars.Tab)
            Dim rule As New tmprule
            rule.shortcut = fields(0)
            rule.correction = fields(1)
            list.Add(rule)
        Next
    End Sub

    Public Sub writeexrulesfile(ByVal path As String, ByVal list As ArrayList)
        Using writer As New IO.StreamWriter(path)
            For Each rule As tmprule In list
                writer.WriteLine(rule.shortcut & ControlChars.Tab & rule.correction)
            Next
        End Using
    End Sub

    Public Sub loadexpansionrules()
        expansionrulelist.Clear()
        If IO.File.Exists(rulefile) Then readexrulesfile(rulefile, expansionrulelist)
    End Sub

    Public Sub saveexpansionrules()
        If rulefile <> String.Empty Then writeexrulesfile(rulefile, expansionrulelist)
    End Sub

#End Region

#Region " Autocomplete dictionary "

    Public autocompletedictionary As New ArrayList

    ''' <summary>One entry a line.</summary>
    Public Sub loaddic(ByVal path As String, ByVal list As ArrayList)
        list.AddRange(IO.File.ReadAllLines(path))
    End Sub

    Public Sub savedic(ByVal path As String, ByVal list As ArrayList)
        IO.File.WriteAllLines(path, CType(list.ToArray(GetType(String)), String()))
    End Sub

    Public Sub loadlanguage()
        autocompletedictionary.Clear()
        If IO.File.Exists(acfile) Then loaddic(acfile, autocompletedictionary)
    End Sub

    Public Sub savelanguage()
        If acfile <> String.Empty Then savedic(acfile, autocompletedictionary)
    End Sub

#End Region

#Region " Clipboard expansion "

    ''' <summary>The clipboard text seen at the last poll.</summary>
    Public LastClipboardText As String = String.Empty
    Public MakeReadable As Boolean
    Public ClipboardBackup As String = String.Empty

    ''' <summary>
    ''' While mirrored and expansion is enabled, a newly copied shortcut title is replaced on the
    ''' clipboard by its expansion, as RTF with its plain text.
    ''' </summary>
    Public Sub CheckClipboard()
        Dim text As String = Clipboard.GetText()
        If text = LastClipboardText Then Exit Sub
        If AreHotkeysMirrored() And enableexpansion Then
            For Each item As shortcut In acceptedshortcuts
                If item.key = text Then
                    ClipboardBackup = LastClipboardText
                    Dim data As New DataObject()
                    data.SetData(DataFormats.Rtf, item.tag)
                    data.SetText(item.value)
                    Clipboard.SetDataObject(data, True)
                    LastClipboardText = item.value
                    If useplaintext Then MakeReadable = True
                    If clipboardpause Then
                        MainForm.ClearTimer.Interval = CInt(clipboarddelay)
                        MainForm.ClearTimer.Enabled = True
                    End If
                    Exit Sub
                End If
            Next
        End If
        LastClipboardText = text
    End Sub

    ''' <summary>Leaves only plain text on the clipboard.</summary>
    Public Sub RevertClipToText(ByVal text As String)
        If text = String.Empty Then
            Clipboard.Clear()
        Else
            Clipboard.SetText(text)
        End If
    End Sub

    ''' <summary>Puts the kept text back.</summary>
    Public Sub RestoreClipboard(ByVal text As String)
        RevertClipToText(text)
    End Sub

#End Region

End Module
