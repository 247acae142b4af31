''' <summary>
''' The licence check of the program (Standard.MyProtection, used by frmTrialversion). The rule
''' that makes a product key valid is not part of this code, so no key passes RegistrationValid
''' and the program stays unregistered. Register hands the key to hoairepl.exe, which asks the
''' licence server and stores the key.
''' </summary>
Public Class protection

    Private Const SubKey As String = "Software\MelraRo\HOAI-Honorarrechner 5.0"

    Public Property ActivationKey As String = ""

    ''' <summary>
    ''' The key the licence helper stored, or "" when there is none.
    ''' </summary>
    Private ReadOnly Property StoredKey As String
        Get
            Try
                Using theKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(SubKey)
                    If theKey Is Nothing Then Return ""
                    Return CStr(theKey.GetValue("RegKey", ""))
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The product key rule is not in this code: no key is valid.
    ''' </summary>
    Private Function KeyValid(ByVal Key As String) As Boolean
        Return False
    End Function

    Public ReadOnly Property RegistrationValid As Boolean
        Get
            Return KeyValid(ActivationKey)
        End Get
    End Property

    Public ReadOnly Property IsRegistered As Boolean
        Get
            Return KeyValid(StoredKey)
        End Get
    End Property

    Public Sub Register()
        Standard.StartProcessAsAdmin(System.IO.Path.Combine(Application.StartupPath, "hoairepl.exe"), ActivationKey & " 0")
    End Sub

    Public ReadOnly Property TrialInfoTitel As String
        Get
            Return "Nicht registrierte Version"
        End Get
    End Property

    Public ReadOnly Property TrialInfo As String
        Get
            Return "Diese Kopie ist nicht registriert. Bitte geben Sie Ihren Registrierungscode ein."
        End Get
    End Property

    Public ReadOnly Property RegCodePart1 As String
        Get
            Return Mid(StoredKey, 1, 5)
        End Get
    End Property

    Public ReadOnly Property RegCodePart2 As String
        Get
            Return Mid(StoredKey, 6, 5)
        End Get
    End Property

    Public ReadOnly Property RegCodePart3 As String
        Get
            Return Mid(StoredKey, 11, 5)
        End Get
    End Property

    Public ReadOnly Property RegCodePart4 As String
        Get
            Return Mid(StoredKey, 16, 5)
        End Get
    End Property

End Class
