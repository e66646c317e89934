Imports System.Reflection

''' <summary>
''' Runs the program's forms as a user would: answers the modal dialogs they open and reads the
''' message boxes they show.
''' </summary>
Friend Module Ui

    Friend ReadOnly Property Forms As TypeMate.My.MyProject.MyForms
        Get
            Return TypeMate.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The default MainForm, made anew, with the global state back at its defaults.</summary>
    Friend Function FreshMainForm() As MainForm
        Forms.MainForm = Nothing
        Forms.TrialReminderForm = Nothing
        RegStatus = False
        AppData.UnMirrorHotkeys()
        enableexpansion = True
        autolaunchex = False : autosave = False : autoloadac = False
        useplaintext = False : clipboardpause = False : clipboarddelay = "1000"
        rulefile = String.Empty : acfile = String.Empty
        acceptedshortcuts.Clear() : expansionrulelist.Clear() : autocompletedictionary.Clear()
        Return Forms.MainForm
    End Function

    ''' <summary>A fresh MainForm, started as a user starts it, past the trial reminder.</summary>
    Friend Function StartedMainForm() As MainForm
        SaveSetting("TypeMate", "Trial", "FirstRun", String.Empty)
        Dim main As MainForm = FreshMainForm()
        Answering(Sub() main.Show(), Sub(reminder As TrialReminderForm) reminder.RegLaterButton.PerformClick())
        main.TrialTimer.Enabled = False
        Return main
    End Function

    ''' <summary>
    ''' Runs action while the modal dialogs that it opens are answered, in the order given; a
    ''' dialog beyond the answers is closed and fails the test.
    ''' </summary>
    Friend Sub Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim answered As New List(Of Form)
        Dim unexpected As New List(Of String)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                answered.RemoveAll(Function(f) Not f.Visible)
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If dialog.Modal AndAlso dialog.Visible AndAlso Not answered.Contains(dialog) Then
                        answered.Add(dialog)
                        If pending.Count = 0 Then
                            unexpected.Add(dialog.Text & " " & MessageText(dialog))
                            dialog.DialogResult = DialogResult.Cancel
                        Else
                            Dim answer As Action(Of Form) = pending.Dequeue()
                            dialog.BeginInvoke(Sub() answer(dialog))
                        End If
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Assert.Empty(unexpected)
        Assert.Empty(pending)
    End Sub

    ''' <summary>The text of a message box.</summary>
    Friend Function MessageText(ByVal box As Form) As String
        Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, String.Empty, CStr(field.GetValue(box)))
    End Function

    ''' <summary>Calls a form's own event handler, as its event would.</summary>
    Friend Sub Handle(ByVal target As Object, ByVal handler As String)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    Friend Function TempFile(ByVal name As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "typemate-" & Guid.NewGuid().ToString("N") & "-" & name)
    End Function

End Module
