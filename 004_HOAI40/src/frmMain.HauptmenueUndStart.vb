' Handles the main form's menu and toolbar commands, plus its startup and shutdown. New, Open and
' closing follow the same guard: if DataChanged is set, the user is asked whether to save, and
' Cancel stops the action. New rebuilds the fee tables for the edition in the settings, fills the
' table list, resets the current table and all tables' Umbau and Wiederholung values, and redraws
' before clearing DataChanged. Startup sets scaling, help files and settings, runs New, and may
' then open a .hbr file given on the command line.
Imports HoaiLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Hauptmenü"
    ''' <summary>
    ''' Yes saves and then continues, No discards the changes and continues, and Cancel returns with
    ''' the current calculation untouched.
    ''' </summary>
    Private Sub mnuORtsb_New()
        ' Prüfen ob aktuelle Datei gespeichert werden soll
        If MyHonorarberechnung.DataChanged Then
        Select Case MsgBox("Möchten Sie die Änderungen speichern?", _
               CType(CInt(MsgBoxStyle.Exclamation + _
                          MsgBoxStyle.YesNoCancel + MsgBoxStyle.ApplicationModal), MsgBoxStyle), _
                          "HOAI-Honorarrechner")
            Case MsgBoxResult.Yes     'Speichern
                MyHonorarberechnung.SaveToFile(False)
            Case MsgBoxResult.No    'Nicht Speichern
                ' Nichts machen sondern weitergehen
            Case MsgBoxResult.Cancel  'Vorgang abbrechen
                Exit Sub
        End Select
        End If

        ' Alle Honorartafeln löschen, neue Datenstruktur anlegen und Tafelwerte laden
        MyHonorarberechnung.Honorartafeln.Clear()
        ' The table list was just cleared, so the loader fills an empty list. Every edition other
        ' than 2013 and 2009 uses the 2002 loader.
        Select Case My.Settings.HOAIAusgabe
            Case eHOAIAusgabe.HOAI2013
                MyHonorarberechnung.Load_2013()
            Case eHOAIAusgabe.HOAI2009
                MyHonorarberechnung.Load_2009()
            Case Else
                MyHonorarberechnung.Load_2002()
        End Select
        ' Tafelliste für Benutzeransicht füllen
        Dim myHonTafel As Honorartafel
        ' Paragraphs are added in the order of Honorartafeln, so an item's position in the combo
        ' box equals its table's index in that list.
        cbxParargraph.Items.Clear()
        For Each myHonTafel In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(myHonTafel.Paragraph)
        Next
        ' Einstellungen laden
        LoadSettings(False)

        ' Standarddaten schreiben
        MyHonorarberechnung.AusgabeGewaehlt = My.Settings.HOAIAusgabe
        ' TafelCurrent is used directly as an index into Honorartafeln, so the stored setting must
        ' fit the loaded tables; a setting of 3 needs at least four tables.
        MyHonorarberechnung.TafelCurrent = My.Settings.HOAITafel
        MyHonorartafel = MyHonorarberechnung.Honorartafeln(MyHonorarberechnung.TafelCurrent)
        MyHonorarberechnung.UserFileName = ""

        'Honorarberechnung bereinigen
        With MyHonorartafel
            .Zone = 0
            .HonorarsatzIndex = 0
            .Honorarsatz = 0
            ' Eingangsangabe is set to the first row's Spalte0 from the row list of the table's
            ' own edition. Editions without fee rows leave it unchanged.
            Select Case .AusgabeGewaehlt
                Case eHOAIAusgabe.HOAI2013
                    .Eingangsangabe = .Honorarzeilen2013.Item(0).Spalte0 'Standarwert
                Case eHOAIAusgabe.HOAI2009
                    .Eingangsangabe = .Honorarzeilen2009.Item(0).Spalte0 'Standarwert
                Case eHOAIAusgabe.HOAI2002
                    .Eingangsangabe = .Honorarzeilen2002.Item(0).Spalte0 'Standarwert
                Case eHOAIAusgabe.HOAI1996
                    .Eingangsangabe = .Honorarzeilen1996.Item(0).Spalte0 'Standarwert
                Case eHOAIAusgabe.HOAI1991
                    .Eingangsangabe = .Honorarzeilen1991.Item(0).Spalte0 'Standarwert
                Case eHOAIAusgabe.StaBauV
                    ' Keine Eingangsangabe
                Case eHOAIAusgabe.RBBau
                    ' Keine Eingangsangabe
                Case eHOAIAusgabe.Modernisierungsrichtlinie
                    ' Keine Eingangsangabe
                Case eHOAIAusgabe.KeineAngabe
                    ' Keine Eingangsangabe
            End Select
            .LeistungsbildSub = False
            Dim myLP As Leistungsphase
            ' Every phase is set to its maximum rating, so a new calculation starts with full
            ' scope of services.
            For Each myLP In .Leistungsphasen
                myLP.Bewertung = myLP.BewertungMax
            Next
        End With
        Dim myTafel As Honorartafel
        ' Umbau and Wiederholung are reset on every table, not just the current one, so no older
        ' values remain when the user switches tables.
        For Each myTafel In MyHonorarberechnung.Honorartafeln
            With myTafel
                .Umbau = False
                .UmbauUser = 0
                .Wiederholungen = False
                .WiederholungUser = 0
            End With
        Next
        MyHonorarberechnung.BesondereLeistungen = 0
        MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam = False

        ' Neu zeichnen
        MyRechnerForm.ReDraw(False)
        ' Reset last, after the redraw has selected the table again, so the fresh calculation does
        ' not trigger the save prompt.
        MyHonorarberechnung.DataChanged = False
    End Sub

    ''' <summary>
    ''' ZuletztGeoeffneteDatei with MyFile loads a known path, such as a command-line file. Without
    ''' it, LoadFromFile(False) is called with the file name in its current state.
    ''' </summary>
    Private Sub mnuORtsb_Open(Optional ZuletztGeoeffneteDatei As Boolean = False, Optional MyFile As String = "")
        ' Prüfen ob aktuelle Datei gespeichert werden soll
        If MyHonorarberechnung.DataChanged Then
        Select Case MsgBox("Möchten Sie Ihre Änderungen speichern?", _
               CType(CInt(MsgBoxStyle.Exclamation + _
                          MsgBoxStyle.YesNoCancel + MsgBoxStyle.ApplicationModal), MsgBoxStyle), _
                          "HOAI-Honorarrechner")
            Case MsgBoxResult.Cancel  'Vorgang abbrechen
                Exit Sub
            Case MsgBoxResult.Yes     'Speichern
                MyHonorarberechnung.SaveToFile(False)
            Case MsgBoxResult.No    'Nicht Speichern
                ' Choosing not to save clears the current file name before loading.
                MyHonorarberechnung.UserFileName = ""
        End Select
        End If

        ' Datei(inkl. Pfad) setzen, sofern zuletzt geöffnete Datei geladen werden soll
        If ZuletztGeoeffneteDatei = True Then MyHonorarberechnung.UserFileName = MyFile

        ' Datei laden
        With MyHonorarberechnung
            ' LoadingInProgress stays True through loading and the first redraw, and is reset only
            ' after ReDraw.
            .LoadingInProgress = True
            .LoadFromFile(ZuletztGeoeffneteDatei)

            ' The current table is chosen only after loading, because the file can change
            ' TafelCurrent.
            MyHonorartafel = .Honorartafeln.Item(MyHonorarberechnung.TafelCurrent)
            MyRechnerForm.ReDraw(True)
            .LoadingInProgress = False
        End With

    End Sub

    Private Sub mnuORtsb_Save()
        ' Alle Zuweisungen in Daten übertragen und Datei auf Festplatte speichern
        Me.SuspendLayout()
        MyHonorarberechnung.SaveToFile(False)
        Me.ResumeLayout()
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuORtsb_Projekteigenschaften()
        frmProjekteigenschafte.ShowDialog()
        ' The dialog is modal, so the redraw runs after it closes and shows any changed project
        ' properties.
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuORtsb_ExportToWord()
        ' An export failure is caught and shown with its message text, so it never reaches the
        ' menu handler's caller.
        Try
            MyHonorarberechnung.ExportToWord()
        Catch ex As Exception
            MsgBox("Fehler beim Aufruf des Exports: " & ex.Message)
        End Try
    End Sub

    Private Sub mnuORtsb_ExportToExcel()
        Try
            MyHonorarberechnung.ExportToExcel()
        Catch ex As Exception
            MsgBox("Fehler beim Aufruf des Exports: " & ex.Message)
        End Try
    End Sub

    Private Sub mnuORtsb_Barometer()
        ' Verborgenen Bereich öffnen
        Dim openANDclose As Boolean = True
        ' openANDclose is always True, so the second Case matches a collapsed panel. A visible
        ' barometer is hidden and a hidden one is shown.
        Select Case SplitContainer1.Panel2Collapsed
            Case False  ' Ausblenden
                MyRechnerForm.BarometerHide()
            Case openANDclose   ' Einblenden
                MyRechnerForm.BarometerShow()
        End Select
    End Sub

    Private Sub mnuORtsb_Drucken()
        MyHonorarberechnung.BerechnungDrucken()
    End Sub

    Private Sub mnuORtsb_WebUpdate()
        ' Form initialisieren, und modal anzeigen
        Try
            ' The form is created inside the Try, so a failure while building it is also caught.
            ' The message does not include the exception text.
            Dim myHoaiWReq As New hoaiwreq.frmWebUpdate
            myHoaiWReq.ShowDialog()
        Catch ex As Exception
            MsgBox("Fehler bei der Initialisierung des WebUpdates")
        End Try
    End Sub

    Private Sub mnuORtsb_Nachkommastellen_enhance()
        Try
            ' Decimal places for percentages stay between 0 and 2: at 2, enhance leaves the value
            ' at 2. The view is redrawn either way.
            If MyHonorarberechnung.NKvH < 2 Then MyHonorarberechnung.NKvH += 1
        Catch ex As Exception
            MsgBox("Fehler beim Hinzufügen einer Nachkommastelle in den v.H.-Sätzen")
        End Try
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuORtsb_Nachkommastellen_reduce()
        Try
            ' Lower bound of the same range: at 0 the value stays 0.
            If MyHonorarberechnung.NKvH > 0 Then MyHonorarberechnung.NKvH -= 1
        Catch ex As Exception
            MsgBox("Fehler beim Entfernen einer Nachkommastelle in den v.H.-Sätzen")
        End Try
        MyRechnerForm.ReDraw(False)
    End Sub

#End Region

#Region "Programmstart und -ende"
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Scales drawing to the screen resolution: 144 dpi gives a factor of 1.5 and 96 dpi gives
        ' 1.
        MyRechnerForm.DarstellungsFaktor = Me.CreateGraphics.DpiX / 96
        ' Adds nine empty rows to the service-phase grid.
        dgvLeistungsphasen.Rows.Add(9)
        ' Help files are resolved next to the executable, one per help provider.
        HelpProvider1.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "hoai50.chm")
        HelpProvider2.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "hoai2013.chm")
        HelpProvider3.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "hoai2009.chm")
        HelpProvider4.HelpNamespace = System.IO.Path.Combine(Application.StartupPath, "hoai2002.chm")
        ' Runs with Programmstart True so the section visibility is set once. New below calls
        ' LoadSettings(False) again and leaves that visibility alone.
        LoadSettings(True)
        ' Start with the edition and table of the settings, or with the file named on the command line.
        MyHonorarberechnung.DataChanged = False
        ' DataChanged was just cleared, so New builds the default calculation without a save
        ' prompt.
        mnuORtsb_New()
        ' Only the first argument is checked, and its extension is compared case-insensitively;
        ' "Projekt.HBR" is opened, while a ".txt" argument is ignored.
        If My.Application.CommandLineArgs.Count > 0 AndAlso LCase(IO.Path.GetExtension(My.Application.CommandLineArgs(0))) = ".hbr" Then
            mnuORtsb_Open(True, My.Application.CommandLineArgs(0))
        End If
    End Sub

    ''' <summary>
    ''' Copies the options into the calculation; Programmstart also sets the sections of the view.
    ''' </summary>
    Private Sub LoadSettings(ByVal Programmstart As Boolean)
        With MyHonorarberechnung
            .NKvH = My.Settings.NKvH
            .NKaufNachweis = My.Settings.NKaufNachweis
            ' With cost evidence (NKaufNachweis) the flat ancillary cost rate is forced to 0; a
            ' stored rate of 5 then becomes 0.
            .Nebenkostensatz = If(My.Settings.NKaufNachweis, 0, My.Settings.Nebenkostensatz)
            .Mehrwertsteuersatz = My.Settings.Mehrwertsteuersatz
            .EuroStattDM = My.Settings.EuroStattDM
            .InterPolAufNull = My.Settings.InterPolAufNull
            .PrintDate = My.Settings.PrintDate
            .PrintProjektangaben = My.Settings.PrintProjektangaben
            .PrintRechenweg = My.Settings.PrintRW
            .ExportProjektangaben = My.Settings.ExportProjektangaben
            .ExportDate = My.Settings.ExportDate
            .ExportRechenwegToWord = My.Settings.ExportRWtoWord
            .ExportRechenwegToExcel = My.Settings.ExportRWtoExcel
            .Zellbezug = My.Settings.Zellbezug
        End With
        MyRechnerForm.ShowFrameSummery = My.Settings.ShowFrameSummery
        ' Section visibility is copied only at program start, so a New command keeps the sections
        ' the user has shown or hidden.
        If Programmstart Then
            ' Indices 0 to 5 are the fixed sections: table, basic fee, service phases, reductions,
            ' other, and total fee. Closing writes back using the same mapping.
            With MyRechnerForm.RechnerTeilformen
                .Item(0).Eingeblendet = My.Settings.ShowFrmHonorartafel
                .Item(1).Eingeblendet = My.Settings.ShowFrmGrundhonorar
                .Item(2).Eingeblendet = My.Settings.ShowFrmLeistungsphasen
                .Item(3).Eingeblendet = My.Settings.ShowFrmAbminderungen
                .Item(4).Eingeblendet = My.Settings.ShowFrmSonstiges
                .Item(5).Eingeblendet = My.Settings.ShowFrmGesamthonorar
            End With
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Yes saves, No closes without saving, and Cancel keeps the form open.
        If MyHonorarberechnung.DataChanged Then
            Select Case MsgBox("Möchten Sie die Änderungen speichern?", _
                   CType(CInt(MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel + MsgBoxStyle.ApplicationModal), MsgBoxStyle), _
                   "HOAI-Honorarrechner")
                Case MsgBoxResult.Yes
                    MyHonorarberechnung.SaveToFile(False)
                    ' If the save dialog was canceled, closing is canceled as well, so unsaved
                    ' data is not lost.
                    If MyHonorarberechnung.SaveToFileCanceld Then e.Cancel = True : Exit Sub
                Case MsgBoxResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        ' The current section visibility is written back only when ShowCurrentFrames is set;
        ' otherwise the stored settings keep their earlier values.
        If My.Settings.ShowCurrentFrames Then
            With MyRechnerForm.RechnerTeilformen
                My.Settings.ShowFrmHonorartafel = .Item(0).Eingeblendet
                My.Settings.ShowFrmGrundhonorar = .Item(1).Eingeblendet
                My.Settings.ShowFrmLeistungsphasen = .Item(2).Eingeblendet
                My.Settings.ShowFrmAbminderungen = .Item(3).Eingeblendet
                My.Settings.ShowFrmSonstiges = .Item(4).Eingeblendet
                My.Settings.ShowFrmGesamthonorar = .Item(5).Eingeblendet
            End With
        End If
    End Sub
#End Region

End Class
