' Loads the 2002 fee tables and gives every table in Honorartafeln the class's three settings. It
' also keeps a short most-recently-used file list, shortens paths for display and writes optional
' debug log lines. SortRecentFiles builds a RecentFile from UserFileName, so that name must be set
' before it runs. Errors are shown in message boxes and are not passed on to the caller.
Option Explicit On
Option Strict On

Imports System.Windows.Forms

Partial Public Class Honorarberechnung

    Public Sub Load_2002()
        ' The rows are German number strings ("25.565" is 25565, "0,5" is 0.5), so they are read
        ' with the German culture whatever the thread's culture is.
        Dim Kultur As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo("de-DE")
        Try
            AddTafel01()
            AddTafel02()
            AddTafel03()
            AddTafel04()
            AddTafel05()
            AddTafel06()
            AddTafel07()
            AddTafel08()
            AddTafel09()
            AddTafel10()
            AddTafel11()
            AddTafel12()
            AddTafel13()
            AddTafel14()
            AddTafel15()
            AddTafel16()
            AddTafel17()
            AddTafel18()
            AddTafel19()
            ' This runs only after all nineteen tables are added, so every table in Honorartafeln
            ' gets the settings, including tables added earlier. Later changes to the class's
            ' settings reach the tables only when this method runs again.
            For Each LVs In Honorartafeln
                LVs.InterPolAufNull = InterPolAufNull
                LVs.EuroStattDM = EuroStattDM
                LVs.AllowAHO = AllowAHO
            Next
        Catch ex As Exception
            ' An exception in any AddTafel step skips the remaining tables and the settings loop.
            MsgBox("Fehler beim Laden der Tafeln 2002, 96, 91")
        Finally
            ' The caller's culture comes back here even after a failure.
            System.Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
    End Sub

    Public Property RecentFiles() As List(Of RecentFile)
        Get
            Return mRecentFiles
        End Get
        Set(ByVal value As List(Of RecentFile))
            Me.mRecentFiles = value
        End Set
    End Property

    ''' <summary>
    ''' The first character is kept as the drive letter and the first three ("C:\") are dropped.
    ''' Leading folders are then removed one at a time until the rest fits or no backslash is left.
    ''' For example, "C:\Daten\Projekte\a.hoa" with size 12 gives "Daten\Projekte\a.hoa", then
    ''' "Projekte\a.hoa", then "a.hoa", and the result is "C:\...\a.hoa".
    ''' </summary>
    Private Function TrimFile(ByVal MyFilePath As String, ByVal MySize As Integer) As Object
        If Len(MyFilePath) > MySize Then
            Dim Anfang As String = Left(MyFilePath, 1)
            Dim Ende As String = Right(MyFilePath, Len(MyFilePath) - 3)
            Do While Len(Ende) > MySize AndAlso InStr(Ende, "\") > 0
                Ende = Right(Ende, Len(Ende) - InStr(Ende, "\"))
            Loop
            TrimFile = Anfang & ":\...\" & Ende
        Else
            TrimFile = MyFilePath
        End If
    End Function

    Private Sub SortRecentFiles()
        Dim toRemove As Integer = -1
        Dim anEntry As New RecentFile
        anEntry.MRU_FileLocation = Me.UserFileName
        Try
            ' Only the first five entries are searched. If there is no match, index 0 is removed
            ' and the new entry is appended at the end. With fewer than five entries and no match,
            ' nothing is removed and the list grows.
            For i As Integer = 0 To Math.Min(4, RecentFiles.Count - 1)
                If RecentFiles.Item(i).MRU_FileLocation = anEntry.MRU_FileLocation Then
                    toRemove = i
                    Exit For
                End If
            Next
            If toRemove >= 0 Then
                ' A match is removed and added again, so the current file moves to the end of the
                ' list and is not stored twice.
                RecentFiles.Remove(RecentFiles(toRemove))
            ElseIf RecentFiles.Count >= 5 Then
                RecentFiles.Remove(RecentFiles(0))
            End If
            RecentFiles.Add(anEntry)
        Catch ex As Exception
            MsgBox("Fehler nach dem speichern beim Aktualisieren der zuletzt geöffneten Dateien!", MsgBoxStyle.Critical, "HOAI-Honorarrechner")
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is written unless DebugProtokoll is set. On first use the file gets a header line.
    ''' Each call then opens the file, writes one line stamped with the current culture's form of
    ''' Now, and closes it again.
    ''' </summary>
    Private Sub LogEntry(ByVal entry As String)
        If Me.DebugProtokoll Then
            Dim LogFile As String = Application.StartupPath & "\hoailib.log"
            If Not System.IO.File.Exists(LogFile) Then
                Dim LogCreate As System.IO.StreamWriter
                LogCreate = System.IO.File.CreateText(LogFile)
                LogCreate.WriteLine(CStr(Now) & ": Logfile hoailib.dll")
                LogCreate.Flush()
                LogCreate.Close()
            End If
            Dim LogAppend As System.IO.StreamWriter
            LogAppend = System.IO.File.AppendText(LogFile)
            LogAppend.WriteLine(CStr(Now) & ": " & entry)
            LogAppend.Flush()
            LogAppend.Close()
        End If
    End Sub


End Class


''' <summary>
''' Holds a single path for the recent-files list.
''' </summary>
Public Class RecentFile
    Private mMRU_FileLocation As String
    Public Property MRU_FileLocation() As String
        Get
            Return mMRU_FileLocation
        End Get
        Set(ByVal value As String)
            mMRU_FileLocation = value
        End Set
    End Property
End Class
