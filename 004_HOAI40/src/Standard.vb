' Holds the shared state used across the calculator: the current fee table, zone, phase,
' calculation, calculator form and protection objects. RechnerTeilform reads these objects
' directly. It also has helpers to parse formatted amounts, check for or request administrator
' rights, and choose the number format for percentage values.
Option Explicit On
Imports System.Text
Imports System.Security.Principal

Module Standard

    Public MyHonorartafel As HoaiLib.Honorartafel
    Public MyHonorarzone As HoaiLib.Honorarzone
    Public MyLeistungsphase As HoaiLib.Leistungsphase
    ''' <summary>
    ''' Created once when the module is first used, from the HOAIAusgabe setting value at that
    ''' moment.
    ''' </summary>
    Public MyHonorarberechnung As New HoaiLib.Honorarberechnung(My.Settings.HOAIAusgabe)
    Public MyRechnerForm As New RechnerForm()
    Public MyProtection As New protection()

    Public Declare Auto Function GetLongPathName Lib "kernel32.dll" (ByVal ShortPath As String, ByVal LongPath As System.Text.StringBuilder, ByVal Bufflen As Integer) As Integer

#Region "Privat befehle"

    '# Wandelt String in Double -> inklusive Entfernen von Sonderzeichen
    Public Function GetValFromString(ByVal MyString As String) As Double
        ' Strips currency, percent and unit suffixes, drops '.' thousands separators and turns the
        ' ',' decimal separator into '.', because Val only reads the invariant format: "1.234,56
        ' €" becomes "1234.56 " and yields 1234.56.
        MyString = Replace(MyString, "€", "")
        MyString = Replace(MyString, "DM", "")
        MyString = Replace(MyString, "%", "")
        MyString = Replace(MyString, "ha", "")
        MyString = Replace(MyString, "VE", "")
        MyString = Replace(MyString, ".", "")
        MyString = Replace(MyString, ",", ".")

        ' Val stops at the first character it cannot read and returns 0 for text with no leading
        ' number.
        GetValFromString = Val(MyString)

    End Function

#End Region

#Region "Windows Verwaltung"

    Public Function UserIsAdmin() As Boolean

        Dim myIdentity As WindowsPrincipal = CType(My.User.CurrentPrincipal, WindowsPrincipal)

        With myIdentity
            If Not (.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)) Then
                Return False
            Else
                Return True
            End If
        End With

    End Function

    Public Function StartProcessAsAdmin(ByVal fileName As String, ByVal arguments As String) As Process

        Try
            Dim psi As ProcessStartInfo = New ProcessStartInfo(fileName, arguments)

            ' From Windows major version 6 on, the "runas" verb asks the shell to start the
            ' process elevated.
            If Environment.OSVersion.Version.Major >= 6 Then psi.Verb = "runas"

            Dim prc As Process = Process.Start(psi)

            Return prc

        Catch ex As Exception

            MsgBox("Fehler StartProcessAsAdmin")

        End Try

        ' Reached only after a failed start, so callers get Nothing and must check for it.
        Return Nothing

    End Function

    Public Function IsAdmin() As Boolean
        Dim InRoleAdmin As Boolean = My.User.IsInRole(Microsoft.VisualBasic.ApplicationServices.BuiltInRole.Administrator)

        Return InRoleAdmin

    End Function
#End Region

#Region "Zahlenformat"

    Public Function vhFormat() As String

        ' NKvH gives the number of decimal places for percentage values; values other than 0, 1
        ' and 2 fall back to one decimal.
        Select Case MyHonorarberechnung.NKvH
            Case 0
                vhFormat = "#,##0"
            Case 1
                vhFormat = "#,##0.0"
            Case 2
                vhFormat = "#,##0.00"
            Case Else
                vhFormat = "#,##0.0"
        End Select

    End Function

#End Region
    Public Class Win32

        Friend Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As UInt32, ByVal sparam As UInt32, ByVal lparam As UInt32) As UInt32


        Friend Const BCM_SETSHIELD As Integer = &H160C

    End Class

End Module
