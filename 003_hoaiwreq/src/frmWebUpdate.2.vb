''' <summary>
''' Checks online for a newer program version, downloads the update files and shows each stage's
''' progress. When the form is shown it runs three stages in order: connection check, version check,
''' then download. Each stage drives its own status picture and progress bar, and a failure at any
''' stage relabels the OK button and stops. All network work goes through the shared MyHOAIWebUpdate
''' instance, which DoUpdate sets to Nothing at the end. The registry value "Updatecheck" holds the
''' time of the last version check; it is read when the form is built and rewritten during the
''' version check.
''' </summary>
Public Class frmWebUpdate
    ''' <summary>
    ''' Shared update client used by every stage; DoUpdate releases it once the update is complete.
    ''' </summary>
    Public MyHOAIWebUpdate As New hoaiwreq ' Klasse initalisieren

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Opens the per-user settings key for writing; the last-check time shown on the form comes
        ' from its "Updatecheck" value.
        Dim HOAIRegistry As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MelraRo\HOAI-Honorarrechner 4.0", True)

        ' The installed version is shown as Major.Minor, for example 4.0, with the build in its
        ' own label; the available-version labels show "n.a." until DoPruefenNeueVersion fills
        ' them.
        Me.lblVersionI.Text = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString                             ' Version aus Assembly lesen
        Me.lblBuildI.Text = My.Application.Info.Version.Build.ToString                                                                                  ' Build aus Assembly lesen
        Me.lblVersionV.Text = "n.a."                                                                                                                    ' Versionsfeld bei aufruf mit n.a. init.
        Me.lblBuildV.Text = "n.a."                                                                                                                      ' Versionsfeld bei aufruf mit n.a. init.
        Me.lblDatumGeprueft.Text = HOAIRegistry.GetValue("Updatecheck")


        HOAIRegistry.Close()


        ' All three stage bars start empty and all status pictures start on the idle image; each
        ' stage later swaps in the running, ok or failed image.
        Me.ProgressBar1.Value = 0
        Me.ProgressBar2.Value = 0
        Me.ProgressBar3.Value = 0

        Me.pcbInternetverbindung.Image = My.Resources.Compile                                                                                           ' Status-Laufvariabeln setzen
        Me.pcbVersionPruefen.Image = My.Resources.Compile
        Me.pcbUpdateDownloaden.Image = My.Resources.Compile
    End Sub

    ''' <summary>
    ''' The stages run in Shown rather than in the constructor so the form is already visible while
    ''' each stage progresses.
    ''' </summary>
    Private Sub frmWebUpdate_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim intWahl As MsgBoxResult                                                                 ' Antwort speichert internetverbindung, update verfügbar und Updatecheck...
        ' The network calls run on the UI thread, so the form is repainted now, before they block
        ' it.
        Me.Refresh()                                                                                ' Form aktualisieren

        ' DoPruefenInternet shows its own error message, so only the button text changes here.
        If DoPruefenInternet() = False Then                                                         ' Prüfen ob die Verbindung zur MelraRo-ECM(kontrolle)-Site erreichbar ist,
            Me.OK_Button.Text = "Abbruch"                                                           ' wenn nicht beenden.
            Exit Sub
        End If

        If DoPruefenNeueVersion() = True Then                                                       ' Wenn Internetverbindung besteht und Website erreichbar spring in verfügbarkeitsprüfung
            ' Files are downloaded only on Yes; any other answer ends without downloading.
            intWahl = MsgBox("Es liegt eine neue Version vor. Möchten Sie das Update jetzt durchführen?", vbYesNo + vbQuestion, My.Resources.MsgText)    ' Anwender entscheiden lassen ob update oder nicht
            Select Case intWahl                                                                     ' Auswertung der Antwort

                Case MsgBoxResult.Yes                                                               ' WENN Update dann
                    Me.pcbUpdateDownloaden.Image = My.Resources.Compile_Run

                    Me.Refresh()
                    Try
                        Dim InstartingUpdate As hoaiwreq = Me.MyHOAIWebUpdate

                        ' Files are fetched one at a time, and the bar advances in fourteenths of
                        ' its maximum; with Maximum 100, the value after the first file is 100 /
                        ' 14 * 1 ≈ 7.14, stored as 7.
                        InstartingUpdate.DownloadItem("hoai40.ch_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 1)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoai2013.ch_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 2)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoai2009.ch_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 2)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoai2002.ch_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 2)


                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoailib.dl_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 4)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoaiwreq.dl_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 5)
                        Me.Refresh()
                        InstartingUpdate.DownloadItem("Microsoft.Office.Interop.Excel.dl_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 6)
                        Me.Refresh()
                        InstartingUpdate.DownloadItem("Microsoft.Office.Interop.Word.dl_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 7)
                        Me.Refresh()
                        InstartingUpdate.DownloadItem("Microsoft.Vbe.Interop.dl_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 8)
                        Me.Refresh()
                        InstartingUpdate.DownloadItem("office.dl_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 9)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoai40.ex_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 10)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoairepl.ex_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 11)

                        Me.Refresh()
                        InstartingUpdate.DownloadItem("hoaifile.ic_")

                        Me.ProgressBar3.Value = ((Me.ProgressBar3.Maximum / 14) * 12)
                    Catch ex As Exception
                        Me.OK_Button.Text = "Abbruch"
                        Exit Sub
                    End Try

                    Me.Refresh()

                Case Else

                    Me.OK_Button.Text = "Abruch"

                    Exit Sub

            End Select

            ' Reached only after every download in the list has succeeded.
            DoUpdate()                                                                                                  ' Update Downloaden

            ' neue version verf. END
        Else
            ' With no newer version, the form ends after the version stage and leaves the download
            ' stage idle.
            MsgBox("Keine neue Version verfügbar." & vbNewLine & "Die Software ist auf aktuellem Stand", _
                    MsgBoxStyle.Information)
            Me.OK_Button.Text = "Abruch"
            Exit Sub
            ' internetverbindung verfügbar END
        End If
    End Sub

    ''' <summary>
    ''' Closes the form at any stage; the stages change only the button's caption, not what it does.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub


    ' ### Funktionen
    '### Prüfen der Internetverbindung
    Private Function DoPruefenInternet() As Boolean
        ' A two-step check: first the general site, then the update site. With Maximum 100, the
        ' bar stands at 50 after the first step and at 100 after the second. Both failure branches
        ' also fill the bar, but with the failed image and a message.
        Me.pcbInternetverbindung.Image = My.Resources.Compile_Run

        If Me.MyHOAIWebUpdate.ConnectToMelraro = True Then
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum / 2
            If Me.MyHOAIWebUpdate.ConnectToHOAI = True Then
                Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
                Me.ProgressBar1.Refresh()
                Me.pcbInternetverbindung.Image = My.Resources.checkok
                Return True
            Else
                Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
                Me.ProgressBar1.Refresh()
                Me.pcbInternetverbindung.Image = My.Resources.failed
                MsgBox("Die Verbindung zur HOAI-Update-Seite konnte nicht hergestellt" & vbCrLf & _
                        "werden. Probieren Sie es später erneut. Sollte das Problem wei-" & vbCrLf & _
                        "terhin bestehen, downloaden Sie bitte die akutelle Version von" & vbCrLf & _
                        "der Produktseite und installieren Sie sie erneut oder nehmen Sie" & vbCrLf & _
                        "Kontakt zu MelraRo auf.", MsgBoxStyle.Exclamation, My.Resources.MsgText)
                Return False
            End If
        Else
            Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Me.pcbInternetverbindung.Image = My.Resources.failed
            MsgBox("Stellen Sie bitte eine Verbindung mit dem Internet her und wiederholen Sie den Vorgang.", MsgBoxStyle.Exclamation, My.Resources.MsgText)
            Return False
        End If


    End Function

    'Prüfen der verfügbaren Versionen
    Private Function DoPruefenNeueVersion() As Boolean

        ' The available version and build are copied from the client's properties into the labels
        ' before the result is known.
        Me.pcbVersionPruefen.Image = My.Resources.Compile_Run
        Me.lblVersionV.Text = Me.MyHOAIWebUpdate.VersionVerfuegbar
        Me.lblBuildV.Text = Me.MyHOAIWebUpdate.BuildVerfuegbar


        ' The stage is marked ok and its bar filled before the registry write, so a registry error
        ' shows only a message and does not stop the update.
        Me.pcbVersionPruefen.Image = My.Resources.checkok
        Me.ProgressBar2.Value = Me.ProgressBar2.Maximum
        Try
            Dim HOAIRegistry As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MelraRo\HOAI-Honorarrechner 4.0", True)
            ' Stores the current time and reads it back, so the label shows the value as it was
            ' stored.
            HOAIRegistry.SetValue("Updatecheck", Now())
            Me.lblDatumGeprueft.Text = HOAIRegistry.GetValue("Updatecheck")

            HOAIRegistry.Close()
        Catch ex As Exception
            MsgBox("Fehler beim Schreiben des Datums der Updateprüfung", , My.Resources.MsgText)
        End Try

        ' The decision to offer an update rests only on the client's flag, not on the version
        ' labels.
        If Me.MyHOAIWebUpdate.NewVersionAvailabel = True Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Only the file hoairepl.ex_ is put in place here, looked up relative to the current
    ''' directory. File.Replace moves it onto hoairepl.exe and keeps the old exe as hoairepl.$$_,
    ''' which is then deleted. File.Replace throws if hoairepl.exe is missing; that error and any
    ''' other are caught and shown as a message.
    ''' </summary>
    Private Sub DoUpdate()
        If System.IO.File.Exists("hoairepl.ex_") = True Then
            Try

                System.IO.File.Replace("hoairepl.ex_", "hoairepl.exe", "hoairepl.$$_")
                System.IO.File.Delete("hoairepl.$$_")

            Catch ex As Exception
                MsgBox("Fehler beim aktualisieren von: hoairepl.ex_")
            End Try
        End If
        ' Fetches the server's message and shows it in the text box once the update is done.
        Me.MyHOAIWebUpdate.DownloadMessage()
        Me.txtMessage.Text = Me.MyHOAIWebUpdate.CurrentMessage
        Me.pcbUpdateDownloaden.Image = My.Resources.checkok
        Me.ProgressBar3.Value = Me.ProgressBar3.Maximum
        ' The user is told the changes take effect only after the program is restarted.
        MsgBox("Das Update wurde durchgeführt. Die Änderungen" & vbCrLf & _
                "werden nach dem Neustart des Programms aktiv.", MsgBoxStyle.Information, My.Resources.MsgText)
        ' Releases the client; any later use of MyHOAIWebUpdate on this form would meet Nothing.
        Me.MyHOAIWebUpdate = Nothing
    End Sub

End Class
