' Stand-in for the vendor's licence check, which is not to be had here. It keeps the registration
' name and key that setPassword stores and gives them back, and it refuses every name and key:
' no key exists.
Public Module LicenseValidator
    Public Function CheckAppLicensed(ByVal user As String, ByVal uid As String) As Boolean
        Return False
    End Function

    Public Function GetAppUser() As String
        Return GetSetting("TypeMate", "Registration", "User", String.Empty)
    End Function

    Public Function GetAppUID() As String
        Return GetSetting("TypeMate", "Registration", "UID", String.Empty)
    End Function

    Public Sub setPassword(ByVal user As String, ByVal uid As String)
        SaveSetting("TypeMate", "Registration", "User", user)
        SaveSetting("TypeMate", "Registration", "UID", uid)
    End Sub
End Module
