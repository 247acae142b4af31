' Saves the current fee calculation to a binary .hbr file, loads it back, and offers helper values
' for showing how the net fee changes when the input amount is raised by fixed steps. SaveToFile
' and LoadFromFile must read and write the same fields in the same order: a Double version header,
' two Double header slots, the edition, then the active table's values and the shared cost and
' project fields. On load, the version and edition decide which Load_* routine rebuilds
' Honorartafeln before the stored values overwrite the table selected by TafelCurrent. The
' DifferenzHonorar properties briefly change the active table's Eingangsangabe, read Nettohonorar
' and then put the input back. The print and export flags are plain stored options, and
' BerechnungDrucken hands printing to a PrintDocument.
Imports System.IO

Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Speichern oder Speichern Unter einer Datei
    ''' </summary>
    ''' <param name="CreateNewFile">True speichern unter, false normales speichern</param>
    ''' <remarks></remarks>
    Public Sub SaveToFile(Optional ByVal CreateNewFile As Boolean = False)

        ' Cleared on every call and set only when the user cancels the save dialog, so a caller
        ' can tell whether the data were written.
        SaveToFileCanceld = False

        Dim FileName As String

        'Neuer Dateiname gefordert oder ist überhaupt noch kein Dateiname gesetzt?
        If UserFileName = "" Or CreateNewFile = True Then

            ' The dialog appears for "save as", or when no file name has been set yet. A plain
            ' save with an existing UserFileName writes straight to that path.
            Using SaveFileDialog As New SaveFileDialog

                ' Proposes a default name. The filter puts .hbr first, so that extension is
                ' offered when the user types a name without one.
                SaveFileDialog.FileName = "Honorarberechnung"
                SaveFileDialog.Filter = "Honorarberechnungen (*.hbr)|*.hbr|Alle Dateien (*.*)|*.*"
                ' On cancel nothing is written, and UserFileName and DataChanged keep their old
                ' values.
                If SaveFileDialog.ShowDialog() <> DialogResult.OK Then
                    SaveToFileCanceld = True
                    Exit Sub
                End If
                ' The chosen path is kept in UserFileName, so later plain saves reuse it without
                ' asking again.
                UserFileName = SaveFileDialog.FileName
            End Using
        End If

        ' Format version of the file. LoadFromFile refuses files above 5000 and offers to convert
        ' files below it, so this value and that check must be raised together whenever the field
        ' layout below changes.
        Dim VersionsNummer As Double = 5000    'Format: 1000 = 1.0; 1012 = 1.2
        ' Val turns the given text into a number, and the result fills the two Double header slots
        ' that LoadFromFile reads back in the same positions.
        Dim Benutzer As Double = Val("Max Muster")
        Dim Firma As Double = Val("MelraRo")

        ' Offset added to the table index so that the file stores it 1-based. For example,
        ' TafelCurrent 0 is written as 1, and LoadFromFile subtracts the 1 again.
        Dim row As Int16 = 1
        Dim DateiNr As Integer = FreeFile()

        ' Backup path next to the target. An existing file is copied here and deleted, so the new
        ' file starts empty, and the copy is removed only after a successful write.
        FileName = UserFileName & "_tmp"

        If FileIO.FileSystem.FileExists(UserFileName) Then
            FileCopy(UserFileName, FileName)
            Kill(UserFileName)
        End If

        ' The original was deleted just before this, so OpenOrCreate always creates a new file
        ' here. No leftover bytes from a longer old file can remain behind the new data.
        Dim binWriter As New BinaryWriter(File.Open(UserFileName, FileMode.OpenOrCreate, FileAccess.Write))

        Try
            ' Header order: version, the two header slots, then the edition. LoadFromFile reads
            ' exactly these four values before choosing which Load_* routine rebuilds the tables.
            binWriter.Write(VersionsNummer)
            binWriter.Write(Benutzer)
            binWriter.Write(Firma)
            binWriter.Write(AusgabeGewaehlt)

            ' CType narrows the sum to Int16, which is what LoadFromFile reads back with
            ' ReadInt16.
            binWriter.Write(CType(TafelCurrent + row, Int16))
            With Honorartafeln(TafelCurrent)
                ' The written width of each field follows the property's type. LoadFromFile reads
                ' Zone, HonorarsatzIndex and FortschreibungGewaehlt as Int16, and Honorarsatz and
                ' Eingangsangabe as Double, so changing any of these property types breaks files
                ' in both directions.
                binWriter.Write(.Zone)
                binWriter.Write(.HonorarsatzIndex)
                binWriter.Write(.Honorarsatz)

                binWriter.Write(.Eingangsangabe)
                binWriter.Write(.FortschreibungGewaehlt)

                ' Booleans are stored as Int16, with -1 for True and 0 for False. The loader turns
                ' any nonzero Int16 back into True.
                binWriter.Write(If(.LeistungsbildSub, CType(-1, Int16), CType(0, Int16)))
                ' NKvH is read back with ReadInt32 only for files of version 4000 or higher. Older
                ' files get 1.
                binWriter.Write(NKvH)

                ' The number of ratings written is not stored. The loader reads one Double for
                ' each phase in the table that its Load_* routine built, so both sides must have
                ' the same number of Leistungsphasen.
                For Each Lph As Leistungsphase In .Leistungsphasen
                    binWriter.Write(Lph.Bewertung)
                Next

                ' A flag, followed by a user value only when the flag is set. The loader reads the
                ' extra Double only if the flag is nonzero, so the flag and the value must stay
                ' paired.
                binWriter.Write(If(.Umbau, CType(-1, Int16), CType(0, Int16)))
                If .Umbau Then
                    binWriter.Write(.UmbauUser)
                End If

                binWriter.Write(If(.Wiederholungen, CType(-1, Int16), CType(0, Int16)))
                If .Wiederholungen Then
                    binWriter.Write(.WiederholungUser)
                End If
            End With

            ' Values that belong to the whole calculation rather than to one table. NKaufNachweis,
            ' InterPolAufNull and EuroStattDM are Booleans here, so BinaryWriter stores them as
            ' one byte each, matching ReadBoolean on load.
            binWriter.Write(If(BesondereLeistungenNebenkostenwirksam, CType(-1, Int16), CType(0, Int16)))
            binWriter.Write(BesondereLeistungen)
            binWriter.Write(NKaufNachweis)
            binWriter.Write(Nebenkostensatz)
            binWriter.Write(Mehrwertsteuersatz)
            binWriter.Write(InterPolAufNull)
            binWriter.Write(EuroStattDM)

            ' BinaryWriter prefixes each string with its length, so the loader's ReadString can
            ' find where each project text ends.
            binWriter.Write(Projektnummer)
            binWriter.Write(Projektbezeichnung)

        Catch e As Exception
            ' On any write error the method leaves here after the message. DataChanged stays set,
            ' and the _tmp copy of the previous contents is left on disk.
            MsgBox("Fehler beim speichern!", CType(MsgBoxStyle.Critical + vbOKOnly, MsgBoxStyle), "HOAI-Honorarrechner")
            Exit Sub
        Finally
            ' Finally runs on both the normal path and the Exit Sub path, so the file handle is
            ' always released.
            binWriter.Close()
        End Try

        ' Reached only after a complete write, so the backup copy is no longer needed.
        If FileIO.FileSystem.FileExists(FileName) Then Kill(FileName)

        ' Marks the calculation as saved.
        DataChanged = False

        ' Called after a successful save only. It is skipped on cancel and on a write error.
        SortRecentFiles()

    End Sub

    ''' <summary>
    ''' Laden einer Datei
    ''' </summary>
    ''' <param name="DoppelKlickAufDatei">True, wenn ueber doppelklick geladen, sprich kein fileopendialog anzeigen soll und ggf. pfad gesetzt ist, sonst false</param>
    ''' <remarks></remarks>
    Public Sub LoadFromFile(Optional ByVal DoppelKlickAufDatei As Boolean = False)

        ' ShowMessages stays off during the load and is set back to True on every exit path below:
        ' cancel, missing file, newer or declined format, read error and success.
        ShowMessages = False

        ' When opened by double-click, UserFileName must already hold the path, because no dialog
        ' is shown to fill it.
        If DoppelKlickAufDatei = False Then

            Using openfiledialog As New OpenFileDialog

                openfiledialog.Filter = "Honorarberechnungen (*.hbr)|*.hbr|Alle Dateien (*.*)|*.*"

                ' A cancelled dialog leaves UserFileName unchanged and loads nothing.
                If openfiledialog.ShowDialog() = DialogResult.OK Then
                    UserFileName = openfiledialog.FileName
                Else
                    ShowMessages = True
                    Exit Sub
                End If

            End Using

        End If

        'Prüfen, datei vorhanden?
        If IO.File.Exists(UserFileName) = False Then
            ' A missing file clears UserFileName, so a later plain save will ask for a new name.
            MsgBox("Die Datei ist nicht vorhanden.", CType(MsgBoxStyle.Critical + vbOKOnly, MsgBoxStyle), "HOAI-Honorarrechner")

            UserFileName = ""
            ShowMessages = True
            Exit Sub
        End If

        Dim ReadfilenameTemp As String
        ' Replaces the last three characters of the name. For example, "Projekt.hbr" becomes
        ' "Projekt.$$$".
        ReadfilenameTemp = Left(UserFileName, UserFileName.Length - 3) + "$$$"

        ' The copy is made before any reading and deleted again on every later exit path. The
        ' reader below opens UserFileName itself, not this copy.
        FileCopy(UserFileName, ReadfilenameTemp)

        ' FileShare.ReadWrite lets other handles read and write the file while it is open here.
        Dim binReader As New BinaryReader(File.Open(UserFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
        Try
            'Zu erst die Header-Daten einlesen
            Dim Versionsnummer As Double = binReader.ReadDouble()

            'Dateiversion höher als Programmversion?
            If Versionsnummer > 5000 Then    'Format: 1000 = 1.0; 1012 = 1.2
                ' A file newer than 5000 is rejected before any table is cleared or changed, so
                ' the current calculation stays as it was.
                MsgBox("Die Datei, die Sie öffnen möchten, besitzt ein neueres Dateiformat, als es von diesem Programm unterstützt wird und kann daher nicht geöffnet werden. Bitte aktualisieren Sie ggf. Ihre Software",
                       CType(MsgBoxStyle.Critical + vbOKOnly, MsgBoxStyle), "HOAI-Honorarrechner")
                binReader.Close()
                UserFileName = ""

                IO.File.Delete(ReadfilenameTemp)
                ShowMessages = True

                Exit Sub
            End If

            ' Files below 5000 are converted in memory only. The user must agree here, and the old
            ' file changes only if it is saved again later.
            If Versionsnummer < 5000 Then    'wenn ältere Datei dann convert abfragen
                If MsgBox("Die Datei, die Sie öffnen möchten, besitzt ein älteres Dateiformat. " &
                          "Möchten Sie die Datei konvertieren?",
                          CType(MsgBoxStyle.Information + MsgBoxStyle.YesNo, MsgBoxStyle),
                          "HOAI-Honorarrechner") = DialogResult.No Then

                    UserFileName = ""

                    IO.File.Delete(ReadfilenameTemp)
                    ShowMessages = True

                    Exit Sub
                End If
            End If


            ' The two header slots are read only to move the stream to the edition value. Their
            ' values are not used afterwards.
            Dim Benutzer As Double = binReader.ReadDouble()
            Dim Firma As Double = binReader.ReadDouble()
            Dim Ausgabe As Int16 = binReader.ReadInt16()
            'Und nun ggf. die HOAI-Version laden
            Honorartafeln.Clear()

            ' Rebuilds the tables for the stored edition and sets AusgabeGewaehlt to the matching
            ' HOAIBroschuere member. An Ausgabe value not listed for its version matches no
            ' branch, so Honorartafeln stays empty and AusgabeGewaehlt keeps its previous value.
            Select Case Versionsnummer
                ' Version 2000 files number the editions 0 to 2. For example, Ausgabe 0 loads the
                ' 2002 tables and selects Beschluesse_2004.
                Case 2000   '2002
                    If Ausgabe = 0 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2004, Int16)
                    End If

                    If Ausgabe = 1 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2003, Int16)
                    End If

                    If Ausgabe = 2 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Systemfortschreibung_2002, Int16)
                    End If

                ' From version 3000 on, the editions are numbered 4 to 9: 4, 5 and 6 select the
                ' 2002-based editions, 7 selects 2010, 8 selects 2013 and 9 selects 2021. Each
                ' newer version accepts every number the older ones did, plus its own.
                Case 3000   '2009
                    If Ausgabe = 7 Then
                        Load_2009()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2010, Int16)
                    End If

                    If Ausgabe = 6 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2004, Int16)
                    End If

                    If Ausgabe = 5 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2003, Int16)
                    End If

                    If Ausgabe = 4 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Systemfortschreibung_2002, Int16)
                    End If

                Case 4000   '2013
                    If Ausgabe = 8 Then
                        Load_2013()
                        AusgabeGewaehlt = CType(HOAIBroschuere.HOAI_2013, Int16)
                    End If

                    If Ausgabe = 7 Then
                        Load_2009()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2010, Int16)
                    End If

                    If Ausgabe = 6 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2004, Int16)
                    End If

                    If Ausgabe = 5 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2003, Int16)
                    End If

                    If Ausgabe = 4 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Systemfortschreibung_2002, Int16)
                    End If

                Case 5000   '2021
                    If Ausgabe = 9 Then
                        Load_2021()
                        AusgabeGewaehlt = CType(HOAIBroschuere.HOAI_2021, Int16)
                    End If

                    If Ausgabe = 8 Then
                        Load_2013()
                        AusgabeGewaehlt = CType(HOAIBroschuere.HOAI_2013, Int16)
                    End If

                    If Ausgabe = 7 Then
                        Load_2009()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2010, Int16)
                    End If

                    If Ausgabe = 6 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2004, Int16)
                    End If

                    If Ausgabe = 5 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Beschluesse_2003, Int16)
                    End If

                    If Ausgabe = 4 Then
                        Load_2002()
                        AusgabeGewaehlt = CType(HOAIBroschuere.Systemfortschreibung_2002, Int16)
                    End If

            End Select

            ' Forced off again here, so it stays off while the stored values are assigned to the
            ' freshly built table.
            ShowMessages = False
            'nun TafelCurrent laden und aktiv setzen
            TafelCurrent = CType(binReader.ReadInt16() - 1, Int16)

            ' The index stored in the file is 1-based and was reduced by one on the line just
            ' before this, so a stored 3 selects Honorartafeln item 2.
            With Honorartafeln.Item(TafelCurrent)
                .Zone = binReader.ReadInt16()
                .HonorarsatzIndex = binReader.ReadInt16()

                ' Version 2000 files store the rate scaled by 100. A stored 50 becomes 0.5, while
                ' later versions keep the stored value unchanged.
                Select Case Versionsnummer
                    Case 2000   '2002
                        .Honorarsatz = binReader.ReadDouble() / 100
                    Case 3000   '2009
                        .Honorarsatz = binReader.ReadDouble()
                    Case 4000 '2013
                        .Honorarsatz = binReader.ReadDouble()
                    Case 5000 '2021
                        .Honorarsatz = binReader.ReadDouble()
                End Select

                .Eingangsangabe = binReader.ReadDouble()
                .FortschreibungGewaehlt = binReader.ReadInt16()
                ' Nonzero Int16 values become True, which matches the -1 and 0 written by
                ' SaveToFile.
                .LeistungsbildSub = CType(binReader.ReadInt16(), Boolean)

                ' Only files of version 4000 or higher contain NKvH. For older files, 1 is used
                ' and nothing is read, so the position of every later field still lines up.
                Select Case Versionsnummer
                    Case Is >= 4000 '2013 / 2021
                        NKvH = binReader.ReadInt32()
                    Case Is < 4000
                        NKvH = 1
                End Select

                'Leistungsphasen
                For Each Lph As Leistungsphase In .Leistungsphasen
                    ' Reads one rating per phase in the table just built. The count of phases
                    ' therefore comes from the Load_* routine, not from the file.
                    Lph.Bewertung = binReader.ReadDouble()
                Next

                ' The Int16 flag is converted to Boolean when assigned. The optional user value
                ' follows in the file only when it is True.
                .Umbau = binReader.ReadInt16
                If .Umbau = True Then
                    .UmbauUser = binReader.ReadDouble
                End If

                .Wiederholungen = binReader.ReadInt16()
                If .Wiederholungen = True Then
                    .WiederholungUser = binReader.ReadDouble()
                End If

            End With

            ' These fields are read in the same order as SaveToFile writes them. Fields missing
            ' from older versions are skipped, and a default is set in their place.
            BesondereLeistungenNebenkostenwirksam = CType(binReader.ReadInt16(), Boolean)
            BesondereLeistungen = binReader.ReadDouble()
            ' Files below version 4000 have no byte for this flag, so it is set to False without
            ' reading.
            Select Case Versionsnummer
                Case Is >= 4000   '2013 / 2021
                    NKaufNachweis = binReader.ReadBoolean
                Case Is < 4000
                    NKaufNachweis = False
            End Select
            Nebenkostensatz = binReader.ReadDouble
            Mehrwertsteuersatz = binReader.ReadDouble

            ' InterPolAufNull and EuroStattDM are stored only from version 3000 on. For older
            ' files, both keep their current values.
            If Versionsnummer >= 3000 Then
                InterPolAufNull = binReader.ReadBoolean
                ' Eingangsangabe and BesondereLeistungen are captured before EuroStattDM is
                ' assigned and written back afterwards. This way the values just read from the
                ' file survive whatever that assignment does to them.
                Dim eingangsangabe As Double = Honorartafeln(TafelCurrent).Eingangsangabe
                Dim besondereLeistungenAlt As Double = BesondereLeistungen
                EuroStattDM = binReader.ReadBoolean
                Honorartafeln(TafelCurrent).Eingangsangabe = eingangsangabe
                BesondereLeistungen = besondereLeistungenAlt
            End If

            ' Project texts exist only from version 4000 on. Older files get empty texts.
            Select Case Versionsnummer
                Case Is >= 4000   '2013 / 2021
                    Projektnummer = binReader.ReadString
                    Projektbezeichnung = binReader.ReadString
                Case Is < 4000
                    NKaufNachweis = False
                    Projektnummer = ""
                    Projektbezeichnung = ""
            End Select

        Catch ex As Exception
            ' A read error clears UserFileName, so the next save asks for a name. The tables may
            ' already have been cleared or rebuilt by then.
            MsgBox("Fehler beim öffnen einer Datei")
            UserFileName = ""
            IO.File.Delete(ReadfilenameTemp)
            ShowMessages = True
            Exit Sub
        Finally
            ' Closes the reader on both the error path and the success path before the temporary
            ' copy is deleted below.
            binReader.Close()
        End Try

        ' Success path: the temporary copy is deleted only after the reader has been closed.
        Kill(ReadfilenameTemp)
        ShowMessages = True
        ' The net fee of the loaded data becomes the new starting value for BarometerStartWert.
        BarometerStartWert = Nettohonorar

        DataChanged = False

        SortRecentFiles()

    End Sub


    ''' <summary>
    ''' Eigenen Zuschlag ermittlung 1
    ''' </summary>
    ''' <returns>Double Wert des Zuschlages</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Zuschlag_01() As Double
        Get

            ' Step size for the active table under the selected edition, which the
            ' DifferenzHonorar properties add to Eingangsangabe. Tables or editions not listed
            ' here give 0.
            Dim Zuschlag As Double = 0

            ' The same TafelCurrent number means a different table in each edition, so the edition
            ' is chosen first and then matched against that edition's enum.
            Select Case AusgabeGewaehlt
                Case CType(HOAIBroschuere.HOAI_2013, Int16), CType(HOAIBroschuere.HOAI_2021, Int16) '2013 / 2021

                    ' For example, under HOAI 2013, Tafel_C gives a step of 1 and Tafel_O1 gives a
                    ' step of 1000.
                    Select Case TafelCurrent
                        Case CType(Hoai2013_und_2021.Tafel_A, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2013_und_2021.Tafel_B, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2013_und_2021.Tafel_C, Int16) : Zuschlag = 1
                        Case CType(Hoai2013_und_2021.Tafel_D, Int16) : Zuschlag = 0.01
                        Case CType(Hoai2013_und_2021.Tafel_E, Int16) : Zuschlag = 1
                        Case CType(Hoai2013_und_2021.Tafel_F, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2013_und_2021.Tafel_G, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2013_und_2021.Tafel_H, Int16) : Zuschlag = 100
                        Case CType(Hoai2013_und_2021.Tafel_I, Int16) : Zuschlag = 100
                        Case CType(Hoai2013_und_2021.Tafel_J, Int16) : Zuschlag = 100
                        Case CType(Hoai2013_und_2021.Tafel_K, Int16) : Zuschlag = 100
                        Case CType(Hoai2013_und_2021.Tafel_L, Int16) : Zuschlag = 100
                        Case CType(Hoai2013_und_2021.Tafel_M, Int16) : Zuschlag = 10
                        Case CType(Hoai2013_und_2021.Tafel_N, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2013_und_2021.Tafel_O1, Int16) : Zuschlag = 1000
                        Case CType(Hoai2013_und_2021.Tafel_O2, Int16) : Zuschlag = 1000
                        Case CType(Hoai2013_und_2021.Tafel_O3, Int16) : Zuschlag = 1000
                        Case CType(Hoai2013_und_2021.Tafel_V, Int16) : Zuschlag = 1000
                        Case CType(Hoai2013_und_2021.Tafel_P1, Int16) : Zuschlag = 1
                        Case CType(Hoai2013_und_2021.Tafel_P2, Int16) : Zuschlag = 100
                        Case Else
                            Zuschlag = 0
                    End Select

                ' Only Beschluesse_2010 uses the Hoai2009 numbering.
                Case CType(HOAIBroschuere.Beschluesse_2010, Int16) '2009

                    Select Case TafelCurrent
                        Case CType(Hoai2009.Tafel_A, Int16) : Zuschlag = 100
                        Case CType(Hoai2009.Tafel_B, Int16) : Zuschlag = 0.01
                        Case CType(Hoai2009.Tafel_C, Int16) : Zuschlag = 1
                        Case CType(Hoai2009.Tafel_D, Int16) : Zuschlag = 1
                        Case CType(Hoai2009.Tafel_E, Int16) : Zuschlag = 1
                        Case CType(Hoai2009.Tafel_F, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2009.Tafel_G, Int16) : Zuschlag = 100
                        Case CType(Hoai2009.Tafel_H, Int16) : Zuschlag = 100
                        Case CType(Hoai2009.Tafel_I, Int16) : Zuschlag = 100
                        Case CType(Hoai2009.Tafel_J, Int16) : Zuschlag = 100
                        Case CType(Hoai2009.Tafel_K, Int16) : Zuschlag = 100
                        Case CType(Hoai2009.Tafel_L, Int16) : Zuschlag = 10
                        Case CType(Hoai2009.Tafel_N, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2009.Tafel_O1, Int16) : Zuschlag = 1000
                        Case CType(Hoai2009.Tafel_O2, Int16) : Zuschlag = 1000
                        Case CType(Hoai2009.Tafel_O3, Int16) : Zuschlag = 1000
                        Case CType(Hoai2009.Tafel_P, Int16) : Zuschlag = 1000
                        Case CType(Hoai2009.Tafel_V, Int16) : Zuschlag = 100
                        Case Else
                            Zuschlag = 0
                    End Select

                ' The three 2002-based editions share one table numbering and therefore one set of
                ' steps.
                Case CType(HOAIBroschuere.Beschluesse_2004, Int16), CType(HOAIBroschuere.Beschluesse_2003, Int16), CType(HOAIBroschuere.Systemfortschreibung_2002, Int16)

                    '2004-2002
                    Select Case TafelCurrent
                        Case CType(Hoai2004_und_2002.Tafel_A, Int16) : Zuschlag = 100
                        Case CType(Hoai2004_und_2002.Tafel_B, Int16) : Zuschlag = 100
                        Case CType(Hoai2004_und_2002.Tafel_B_Vorplanung, Int16) : Zuschlag = 1000
                        Case CType(Hoai2004_und_2002.Tafel_C, Int16) : Zuschlag = 100
                        Case CType(Hoai2004_und_2002.Tafel_D, Int16) : Zuschlag = 0.01
                        Case CType(Hoai2004_und_2002.Tafel_E, Int16) : Zuschlag = 1
                        Case CType(Hoai2004_und_2002.Tafel_F, Int16) : Zuschlag = 1
                        Case CType(Hoai2004_und_2002.Tafel_G, Int16) : Zuschlag = 1
                        Case CType(Hoai2004_und_2002.Tafel_H, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2004_und_2002.Tafel_I, Int16) : Zuschlag = 0.1
                        Case CType(Hoai2004_und_2002.Tafel_J, Int16) : Zuschlag = 100
                        Case CType(Hoai2004_und_2002.Tafel_K, Int16) : Zuschlag = 100
                        Case CType(Hoai2004_und_2002.Tafel_L, Int16) : Zuschlag = 100
                        Case CType(Hoai2004_und_2002.Tafel_M, Int16) : Zuschlag = 10
                        Case CType(Hoai2004_und_2002.Tafel_N1, Int16) : Zuschlag = 1000
                        Case CType(Hoai2004_und_2002.Tafel_N2, Int16) : Zuschlag = 1000
                        Case CType(Hoai2004_und_2002.Tafel_N3, Int16) : Zuschlag = 1000
                        Case CType(Hoai2004_und_2002.Tafel_N4, Int16) : Zuschlag = 1000
                        Case CType(Hoai2004_und_2002.Tafel_O, Int16) : Zuschlag = 100
                        Case Else
                            Zuschlag = 0
                    End Select

            End Select

            Return Zuschlag

        End Get
    End Property

    ''' <summary>
    ''' Eigenen Zuschlag ermittlung 2
    ''' </summary>
    ''' <returns>Double Wert des Zuschlages</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Zuschlag_02() As Double
        Get
            ' Each further step is ten times the previous one. For example, a base step of 0.1
            ' gives 1 here, then 10 in Zuschlag_03 and 100 in Zuschlag_04.
            Return Zuschlag_01 * 10
        End Get
    End Property
    Public ReadOnly Property Zuschlag_03() As Double
        Get
            Return Zuschlag_02 * 10
        End Get
    End Property
    Public ReadOnly Property Zuschlag_04() As Double
        Get
            Return Zuschlag_03 * 10
        End Get
    End Property

    ''' <summary>
    ''' Ermittelt Differenz des Honorars
    ''' </summary>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property DifferenzHonorar_01() As String
        Get

            ' Gives the change in net fee when Eingangsangabe is raised by Zuschlag_01, formatted
            ' with the table's currency. The input, the net fee and the DataChanged value are
            ' captured first, so they can be compared and written back.
            Dim Differenz As String
            Dim eingangsangabe As Double = Honorartafeln(TafelCurrent).Eingangsangabe
            Dim honorar As Double = Nettohonorar
            Dim change As Boolean = DataChanged

            ' An empty input (0) gives "0" without any calculation.
            If Honorartafeln(TafelCurrent).Eingangsangabe = 0 Then
                Differenz = "0"

            ElseIf Honorartafeln(TafelCurrent).HOAIUeberschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_01) = True Then
                Differenz = "> HOAI"

            ElseIf Honorartafeln(TafelCurrent).HOAIUnterschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_01) = True Then
                Differenz = "< HOAI"

            Else
                ' Messages are turned off, the input is raised by the step, and Nettohonorar is
                ' read with the new input. For example, a fee of 10,000.00 that becomes 10,250.00
                ' is shown as "250.00" followed by the currency text.
                Honorartafeln(TafelCurrent).ShowMessages = False
                Honorartafeln(TafelCurrent).Eingangsangabe += Zuschlag_01
                Differenz = Format(Nettohonorar - honorar, "#,##0.00") & Honorartafeln(TafelCurrent).Waehrung

                ' Writes back the saved input. It then sets the table's DataChanged to the value
                ' captured at the start and sets its ShowMessages to True.
                With Honorartafeln(TafelCurrent)
                    .Eingangsangabe = eingangsangabe
                    .DataChanged = change
                    .ShowMessages = True
                End With

            End If

            Return Differenz

        End Get
    End Property
    ''' <summary>
    ''' Same as DifferenzHonorar_01, but with the ten-times-larger step Zuschlag_02.
    ''' </summary>
    Public ReadOnly Property DifferenzHonorar_02() As String
        Get

            Dim Differenz As String
            Dim eingangsangabe As Double = Honorartafeln(TafelCurrent).Eingangsangabe
            Dim honorar As Double = Nettohonorar
            Dim change As Boolean = DataChanged

            If Honorartafeln(TafelCurrent).Eingangsangabe = 0 Then
                Differenz = "0"

            ElseIf Honorartafeln(TafelCurrent).HOAIUeberschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_02) = True Then
                Differenz = "> HOAI"

            ElseIf Honorartafeln(TafelCurrent).HOAIUnterschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_02) = True Then
                Differenz = "< HOAI"

            Else
                Honorartafeln(TafelCurrent).ShowMessages = False
                Honorartafeln(TafelCurrent).Eingangsangabe += Zuschlag_02
                Differenz = Format(Nettohonorar - honorar, "#,##0.00") & Honorartafeln(TafelCurrent).Waehrung

                With Honorartafeln(TafelCurrent)
                    .Eingangsangabe = eingangsangabe
                    .DataChanged = change
                    .ShowMessages = True
                End With

            End If
            Return Differenz

        End Get
    End Property
    ''' <summary>
    ''' Same as DifferenzHonorar_01, but with the step Zuschlag_03, which is a hundred times the
    ''' base step.
    ''' </summary>
    Public ReadOnly Property DifferenzHonorar_03() As String
        Get

            Dim Differenz As String
            Dim eingangsangabe As Double = Honorartafeln(TafelCurrent).Eingangsangabe
            Dim honorar As Double = Nettohonorar
            Dim change As Boolean = DataChanged

            If Honorartafeln(TafelCurrent).Eingangsangabe = 0 Then
                Differenz = "0"

            ElseIf Honorartafeln(TafelCurrent).HOAIUeberschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_03) = True Then
                Differenz = "> HOAI"

            ElseIf Honorartafeln(TafelCurrent).HOAIUnterschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_03) = True Then
                Differenz = "< HOAI"

            Else
                Honorartafeln(TafelCurrent).ShowMessages = False
                Honorartafeln(TafelCurrent).Eingangsangabe += Zuschlag_03
                Differenz = Format(Nettohonorar - honorar, "#,##0.00") & Honorartafeln(TafelCurrent).Waehrung

                With Honorartafeln(TafelCurrent)
                    .Eingangsangabe = eingangsangabe
                    .DataChanged = change
                    .ShowMessages = True
                End With

            End If
            Return Differenz

        End Get
    End Property
    ''' <summary>
    ''' Same as DifferenzHonorar_01, but with the step Zuschlag_04, which is a thousand times the
    ''' base step.
    ''' </summary>
    Public ReadOnly Property DifferenzHonorar_04() As String
        Get

            Dim Differenz As String
            Dim eingangsangabe As Double = Honorartafeln(TafelCurrent).Eingangsangabe
            Dim honorar As Double = Nettohonorar
            Dim change As Boolean = DataChanged

            If Honorartafeln(TafelCurrent).Eingangsangabe = 0 Then
                Differenz = "0"

            ElseIf Honorartafeln(TafelCurrent).HOAIUeberschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_04) = True Then
                Differenz = "> HOAI"

            ElseIf Honorartafeln(TafelCurrent).HOAIUnterschritten(Honorartafeln(TafelCurrent).Eingangsangabe + Zuschlag_04) = True Then
                Differenz = "< HOAI"

            Else
                Honorartafeln(TafelCurrent).ShowMessages = False
                Honorartafeln(TafelCurrent).Eingangsangabe += Zuschlag_04
                Differenz = Format(Nettohonorar - honorar, "#,##0.00") & Honorartafeln(TafelCurrent).Waehrung

                With Honorartafeln(TafelCurrent)
                    .Eingangsangabe = eingangsangabe
                    .DataChanged = change
                    .ShowMessages = True
                End With

            End If
            Return Differenz

        End Get
    End Property

    ''' <summary>
    ''' This property and the print and export flags after it store their value in the matching
    ''' m-prefixed field, with no checks. SaveToFile does not write any of them to the .hbr file.
    ''' </summary>
    Public Property PrintProjektangaben() As Boolean
        Get
            Return mPrintProjektangaben
        End Get
        Set(ByVal Value As Boolean)
            mPrintProjektangaben = Value
        End Set
    End Property

    Public Property PrintDate() As Boolean
        Get
            Return mPrintDate
        End Get
        Set(ByVal Value As Boolean)
            mPrintDate = Value
        End Set
    End Property

    Public Property PrintRechenweg() As Boolean
        Get
            Return mPrintRechenweg
        End Get
        Set(ByVal Value As Boolean)
            mPrintRechenweg = Value
        End Set
    End Property

    Public Property ExportProjektangaben() As Boolean
        Get
            Return mExportProjektangaben
        End Get
        Set(ByVal Value As Boolean)
            mExportProjektangaben = Value
        End Set
    End Property

    Public Property ExportDate() As Boolean
        Get
            Return mExportDate
        End Get
        Set(ByVal Value As Boolean)
            mExportDate = Value
        End Set
    End Property

    Public Property ExportRechenwegToWord() As Boolean
        Get
            Return mExportRechenwegToWord
        End Get
        Set(ByVal Value As Boolean)
            mExportRechenwegToWord = Value
        End Set
    End Property

    Public Property ExportRechenwegToExcel() As Boolean
        Get
            Return mExportRechenwegToExcel
        End Get
        Set(ByVal Value As Boolean)
            mExportRechenwegToExcel = Value
        End Set
    End Property

    Public Property Zellbezug() As Boolean
        Get
            Return mZellbezug
        End Get
        Set(ByVal Value As Boolean)
            mZellbezug = Value
        End Set
    End Property

    ''' <summary>
    ''' Prints the calculation through a PrintDocument whose pages are drawn by
    ''' MyDocument_PrintPage.
    ''' </summary>
    Public Sub BerechnungDrucken()

        Dim pd As New System.Drawing.Printing.PrintDocument

        Dim printer As New System.Windows.Forms.PrintDialog With {
            .Document = pd
        }

        ' The handler is attached to a new PrintDocument on every call, so repeated calls never
        ' stack handlers on one document.
        AddHandler pd.PrintPage, AddressOf MyDocument_PrintPage
        ' Printing starts only if the user confirms the dialog. pd.Print then raises PrintPage for
        ' each page until the handler reports that no pages remain.
        If printer.ShowDialog() = DialogResult.OK Then
            pd.Print()
        End If

    End Sub

End Class
