''' <summary>
''' Runs an update check and, if the user agrees, an update, in three stages that each have a status
''' image and a progress bar: connection test, version comparison and file download. All work runs
''' synchronously on the UI thread inside the Shown handler. That handler calls DoPruefenInternet,
''' then DoPruefenNeueVersion, then the DownloadItem sequence and DoUpdate, each only after the step
''' before it succeeded. The HoaiWreq instance in MyHOAIWebUpdate carries the connection, version
''' and message state across these calls. The time of the last check is stored as the Updatecheck
''' value under a per-user registry key, which the constructor reads and DoPruefenNeueVersion
''' writes.
''' </summary>
Public Class FrmWebUpdate
    ''' <summary>
    ''' Shared by every stage below; DoUpdate sets it to Nothing once the update has finished.
    ''' </summary>
    Public MyHOAIWebUpdate As New HoaiWreq
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Opened writable; this is Nothing when the key does not exist yet, and the branch below
        ' handles that case.
        Dim RegistryInstalled As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MelraRo\HOAI-Honorarrechner 5.0", True)
        ' The installed version is shown as Major.Minor with the build number on its own label;
        ' the available version stays n.a. until DoPruefenNeueVersion fills it in.
        lblVersionI.Text = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
        lblBuildI.Text = My.Application.Info.Version.Build.ToString
        lblVersionV.Text = "n.a."
        lblBuildV.Text = "n.a."
        If RegistryInstalled Is Nothing Then
            lblDatumGeprueft.Text = "n.n"
        Else
            ' CStr turns a missing Updatecheck value (Nothing) into an empty string, so the label
            ' goes blank instead of throwing when the key exists without the value.
            lblDatumGeprueft.Text = CStr(RegistryInstalled.GetValue("Updatecheck"))
            RegistryInstalled.Close()
        End If
        ' All three stages start empty with the idle image; each stage shows Compile_Run while it
        ' works and checkok or failed when it ends.
        ProgressBar1.Value = 0
        ProgressBar2.Value = 0
        ProgressBar3.Value = 0
        pcbInternetverbindung.Image = My.Resources.Compile
        pcbVersionPruefen.Image = My.Resources.Compile
        pcbUpdateDownloaden.Image = My.Resources.Compile
    End Sub
    Private Sub FrmWebUpdate_Shown(ByVal sender As Object,
                               ByVal e As System.EventArgs) _
                               Handles Me.Shown
        ' Shown fires after the form is first displayed; the refresh paints the form fully before
        ' the blocking network calls below hold up the UI thread.
        Me.Refresh()
        ' The nesting sets the order: versions are compared only after both connections succeed,
        ' and downloads start only after a newer version is reported and the user answers Yes.
        If DoPruefenInternet() Then
            If DoPruefenNeueVersion() Then
                'neue Version vorhanden - Installation durchführen?
                Dim zww As MsgBoxResult = MsgBox(
                    "Es liegt eine neue Version vor. Möchten Sie das Update jetzt durchführen?",
                    MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                    My.Resources.MsgText
                    )
                If zww = MsgBoxResult.Yes Then
                    ' An exception from any download or from DoUpdate lands in this one Catch,
                    ' which shows the write-rights hint for every kind of exception; files
                    ' downloaded before the exception stay in place.
                    Try
                        pcbUpdateDownloaden.Image = My.Resources.Compile_Run
                        Me.Refresh()
                        With MyHOAIWebUpdate
                            .DownloadItem("hoai50.ch_")
                            ' Each of the 14 downloads moves the bar forward by Maximum/14. With a
                            ' Maximum of 100, the first step gives about 7 and the seventh gives
                            ' 50, and the Double result is converted to the Integer Value.
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 1
                            Me.Refresh()
                            .DownloadItem("hoai2021.ch_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 2
                            Me.Refresh()
                            .DownloadItem("hoai2013.ch_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 3
                            Me.Refresh()
                            .DownloadItem("hoai2009.ch_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 4
                            Me.Refresh()
                            .DownloadItem("hoai2002.ch_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 5
                            Me.Refresh()
                            .DownloadItem("hoailib.dl_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 6
                            Me.Refresh()
                            .DownloadItem("hoaiwreq.dl_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 7
                            Me.Refresh()
                            .DownloadItem("Microsoft.Office.Interop.Excel.dl_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 8
                            Me.Refresh()
                            .DownloadItem("Microsoft.Office.Interop.Word.dl_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 9
                            Me.Refresh()
                            .DownloadItem("Microsoft.Vbe.Interop.dl_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 10
                            Me.Refresh()
                            .DownloadItem("office.dl_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 11
                            Me.Refresh()
                            .DownloadItem("hoai50.ex_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 12
                            Me.Refresh()
                            .DownloadItem("hoairepl.ex_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 13
                            Me.Refresh()
                            .DownloadItem("hoaifile.ic_")
                            ProgressBar3.Value = ProgressBar3.Maximum / 14 * 14
                            Me.Refresh()
                            ' Runs only after all 14 items have downloaded, because it swaps in
                            ' the downloaded hoairepl.ex_.
                            DoUpdate()
                        End With
                    Catch ex As Exception
                        MsgBox("Bitte stellen Sie sicher, dass Sie über ausreichende Schreibrechte verfügen und wiederholen Sie den Vorgang." & vbCrLf &
                               "Starten Sie die Software ggf. als Administrator",
                               MsgBoxStyle.Information,
                               My.Resources.MsgText
                               )
                    End Try
                Else
                    ' The caption change only marks that no update ran; the button still just
                    ' closes the form.
                    OK_Button.Text = "Abruch"
                End If

            Else
                MsgBox("Keine neue Version verfügbar." & vbCrLf &
                       "Die Software ist auf aktuellem Stand",
                       MsgBoxStyle.Information,
                       My.Resources.MsgText
                       )
                OK_Button.Text = "Abruch"
            End If
        Else
            'check not succesfull - cancel
            OK_Button.Text = "Abbruch"
        End If
    End Sub
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
    'diese Funktion liefert true wenn Verbindung hergestellt werden konnte, false wenn nicht!
    Private Function DoPruefenInternet() As Boolean
        pcbInternetverbindung.Image = My.Resources.Compile_Run
        ' Two-step probe: reaching the first host fills half the bar, and reaching the update page
        ' fills the rest. Either failure still fills the bar to mark the stage as finished, shows
        ' the failed image and returns False.
        If MyHOAIWebUpdate.ConnectToMelraro = True Then
            ProgressBar1.Value = ProgressBar1.Maximum / 2
            If MyHOAIWebUpdate.ConnectToHOAI = True Then
                'Teilschritt 2 fertig
                ProgressBar1.Value = ProgressBar1.Maximum
                ProgressBar1.Refresh()
                pcbInternetverbindung.Image = My.Resources.checkok
                Return True
            Else
                'Verbindung zur HOAI-Page fehlgeschlagen
                ProgressBar1.Value = ProgressBar1.Maximum
                ProgressBar1.Refresh()
                pcbInternetverbindung.Image = My.Resources.failed
                MsgBox("Die Verbindung zur HOAI-Update-Seite konnte nicht hergestelltwerden. Probieren Sie es später erneut. Sollte das Problem wei-terhin bestehen, downloaden Sie bitte die akutelle Version vonder Produktseite und installieren Sie sie erneut oder nehmen SieKontakt zu MelraRo auf.",
                   MsgBoxStyle.Exclamation,
                   My.Resources.MsgText
                   )
                Return False
            End If
        Else
            ProgressBar1.Value = ProgressBar1.Maximum
            pcbInternetverbindung.Image = My.Resources.failed
            MsgBox("Stellen Sie bitte eine Verbindung mit dem Internet her und wiederholen Sie den Vorgang.",
                   MsgBoxStyle.Exclamation,
                   My.Resources.MsgText
                   )
            Return False
        End If
    End Function
    Private Function DoPruefenNeueVersion() As Boolean
        'prüfen, ob neue Version vorhanden, neue Versions- und Build-nummer in Formular anzeigen
        pcbVersionPruefen.Image = My.Resources.Compile_Run
        ' The available version and build come from the HoaiWreq object. The stage is marked done
        ' before the registry write, so a registry error does not fail the check.
        lblVersionV.Text = MyHOAIWebUpdate.VersionVerfuegbar
        lblBuildV.Text = MyHOAIWebUpdate.BuildVerfuegbar
        pcbVersionPruefen.Image = My.Resources.checkok
        ProgressBar2.Value = ProgressBar2.Maximum
        Try
            Dim RegistryInstalled As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MelraRo\HOAI-Honorarrechner 5.0", True)
            ' A missing key is created and stamped, but the label is refreshed only in the Else
            ' branch, so on the first run it keeps the text the constructor set.
            If RegistryInstalled Is Nothing Then
                RegistryInstalled = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MelraRo\HOAI-Honorarrechner 5.0")
                RegistryInstalled.SetValue("Updatecheck", Now())
                RegistryInstalled.Close()
            Else
                RegistryInstalled.SetValue("Updatecheck", Now())
                ' Reading back the Now() value that was just written shows it in the label,
                ' converted to text implicitly.
                lblDatumGeprueft.Text = RegistryInstalled.GetValue("Updatecheck")
                RegistryInstalled.Close()
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Schreiben des Datums der Updateprüfung", MsgBoxStyle.OkOnly, My.Resources.MsgText)
        End Try
        ' Prüfen der Versionen - Version muss größer sein
        If MyHOAIWebUpdate.NewVersionAvailabel = False Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub DoUpdate()
        ' These paths are relative to the current working directory, so the downloaded file and
        ' hoairepl.exe are looked up there.
        If System.IO.File.Exists("hoairepl.ex_") Then
            Try
                ' File.Replace puts hoairepl.ex_ in place of hoairepl.exe and keeps the old exe as
                ' hoairepl.$$_, which is then deleted. Replace throws if hoairepl.exe is missing,
                ' and the Catch reports that.
                System.IO.File.Replace("hoairepl.ex_", "hoairepl.exe", "hoairepl.$$_")
                System.IO.File.Delete("hoairepl.$$_")
            Catch ex As Exception
                MsgBox("Fehler beim aktualisieren von: hoairepl.ex_")
            End Try
        End If
        ' DownloadMessage has to run before CurrentMessage is read, so that the fetched text
        ' appears in txtMessage.
        MyHOAIWebUpdate.DownloadMessage()
        txtMessage.Text = MyHOAIWebUpdate.CurrentMessage
        pcbUpdateDownloaden.Image = My.Resources.checkok
        ProgressBar3.Value = ProgressBar3.Maximum
        MsgBox("Das Update wurde durchgeführt. Die Änderungen" & vbCrLf &
               "werden nach dem Neustart des Programms aktiv.",
               MsgBoxStyle.Information,
               My.Resources.MsgText
               )
        ' Releases the update object; the Shown handler runs once per form, and nothing in this
        ' form uses the field afterwards.
        MyHOAIWebUpdate = Nothing
    End Sub
End Class
