''' <summary>
''' The trial: the first-run date is stored once, and the days left of 14 are counted from it.
''' </summary>
Public Module TrialInfo
    Private Const TrialDays As Integer = 14
    ''' <summary>Days left of the trial.</summary>
    Public _InstalledDays As Integer
    Public IsExpired As Boolean

    Public Sub CheckTrial()
        Dim firstrun As String = GetSetting("TypeMate", "Trial", "FirstRun", String.Empty)
        If firstrun = String.Empty Then
            firstrun = Date.Today.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            SaveSetting("TypeMate", "Trial", "FirstRun", firstrun)
        End If
        Dim started As Date = Date.ParseExact(firstrun, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        _InstalledDays = Math.Max(0, TrialDays - CInt((Date.Today - started).TotalDays))
        IsExpired = _InstalledDays <= 0
    End Sub
End Module
