''' <summary>
''' Drives HoaiLib as the main window does: New Honorarberechnung(edition), AusgabeGewaehlt,
''' TafelCurrent, then the table's Zone, HonorarsatzIndex and Eingangsangabe.
''' </summary>
Public Class HonorarberechnungTests

    ' 2013, § 35 Gebäude und Innenräume (rows 25.000 and 35.000 of Anlage 10).
    Private Function Gebaeude2013(ByVal Eingabe As Double, ByVal Satz As bewertung) As Honorarberechnung
        Dim b As New Honorarberechnung(8)
        b.AusgabeGewaehlt = HOAIBroschuere.HOAI_2013
        b.ShowMessages = False
        b.TafelCurrent = Hoai2013_und_2021.Tafel_H
        With b.Honorartafeln(b.TafelCurrent)
            .Zone = 0
            .HonorarsatzIndex = Satz
            .Eingangsangabe = Eingabe
        End With
        Return b
    End Function

    <Fact>
    Public Sub Grundhonorar2013_AufUndZwischenTafelzeilen()
        Dim aufZeile = Gebaeude2013(25000, bewertung.Mindestsatz).Honorartafeln(Hoai2013_und_2021.Tafel_H)
        Assert.Equal("§ 35", aufZeile.Paragraph)
        Assert.Equal(3120, aufZeile.Grundhonorar, 6)
        aufZeile.HonorarsatzIndex = bewertung.Hoechstsatz
        Assert.Equal(3657, aufZeile.Grundhonorar, 6)

        ' 30.000 lies half way between the rows: minimum (3.120 + 4.217) / 2, maximum
        ' (3.657 + 4.942) / 2, Mittelsatz half way between those.
        Dim zwischen = Gebaeude2013(30000, bewertung.Mittelsatz).Honorartafeln(Hoai2013_und_2021.Tafel_H)
        Assert.Equal(3668.5, zwischen.HonorarMindestsatz, 6)
        Assert.Equal(4299.5, zwischen.HonorarHoechstsatz, 6)
        Assert.Equal(3984, zwischen.Grundhonorar, 6)
    End Sub

    <Fact>
    Public Sub Ausgabe1991_TafelzeileUndEuroNurBeiWaehrungstafeln()
        Dim b As New Honorarberechnung(6)
        b.AusgabeGewaehlt = 4S                                  ' HOAI 1991, in DM
        b.ShowMessages = False
        b.TafelCurrent = Hoai2004_und_2002.Tafel_M              ' § 74, row 50.000 DM
        With b.Honorartafeln(b.TafelCurrent)
            .Eingangsangabe = 50000
            Assert.Equal(10050, .Grundhonorar, 6)
        End With

        ' With Euro shown, only a table in money is converted: § 49d stays in ha, § 34 (Wert) is converted.
        b.EuroStattDM = True
        b.TafelCurrent = Hoai2004_und_2002.Tafel_I
        b.Honorartafeln(b.TafelCurrent).Eingangsangabe = 50
        Assert.Equal(9940 / 1.95583, b.Honorartafeln(b.TafelCurrent).Grundhonorar, 6)
        b.TafelCurrent = Hoai2004_und_2002.Tafel_B_Vorplanung
        b.Honorartafeln(b.TafelCurrent).Eingangsangabe = 100000 / 1.95583
        Assert.Equal(610 / 1.95583, b.Honorartafeln(b.TafelCurrent).Grundhonorar, 6)
    End Sub

    <Fact>
    Public Sub Ausgabe2009_AhoHomogen_ZoneIWaechstWieIhreObergrenze()
        ' AHO homogen (4) scales a row's columns together: zone I's minimum keeps its ratio to
        ' the maximum of the table's last row, 148.535 : 163.260 in § 39, 1.459.117 : 1.621.426 in § 34.
        Dim b As New Honorarberechnung(7)
        b.AusgabeGewaehlt = HOAIBroschuere.Beschluesse_2010
        b.ShowMessages = False
        For Each fall In {(Hoai2009.Tafel_H, 3500000.0, 307013.0, 337449.0), (Hoai2009.Tafel_G, 75000000.0, 3895718.0, 4329069.0)}
            b.TafelCurrent = fall.Item1
            With b.Honorartafeln(b.TafelCurrent)
                .ShowMessages = False
                .FortschreibungGewaehlt = 4
                .Zone = 0
                .Eingangsangabe = fall.Item2
                Assert.Equal(fall.Item3, .HonorarMindestsatz, 6)
                Assert.Equal(fall.Item4, .HonorarHoechstsatz, 6)
            End With
        Next
    End Sub

    <Fact>
    Public Sub BewertungNebenkostenUndMehrwertsteuer_ErgebenBruttohonorar()
        Dim b = Gebaeude2013(25000, bewertung.Mindestsatz)
        Dim t = b.Honorartafeln(b.TafelCurrent)
        t.Leistungsphasen(0).Bewertung = 0           ' LPH 1 (2 v.H.) not commissioned
        Assert.Equal(98, t.Gesamtbewertung, 6)
        Assert.Equal(3057.6, t.GrundhonorarBewertet, 6)
        t.Umbau = True
        t.UmbauUser = 0.2
        Assert.Equal(3057.6 * 1.2, t.GrundhonorarGemindert, 6)

        b.BesondereLeistungen = 1000
        b.Nebenkostensatz = 0.05
        b.Mehrwertsteuersatz = 0.19
        Dim gemindert As Double = 3057.6 * 1.2
        Assert.Equal(gemindert * 0.05, b.Nebenkosten, 6)
        b.BesondereLeistungenNebenkostenwirksam = True
        Assert.Equal((gemindert + 1000) * 0.05, b.Nebenkosten, 6)
        Assert.Equal((gemindert + 1000) * 1.05, b.Nettohonorar, 6)
        Assert.Equal((gemindert + 1000) * 1.05 * 1.19, b.Bruttohonorar, 6)
    End Sub

    <Fact>
    Public Sub JedeAusgabe_LaedtIhreTafeln()
        Assert.Equal(20, New Honorarberechnung(9).Honorartafeln.Count)
        Assert.Equal(20, New Honorarberechnung(8).Honorartafeln.Count)
        Assert.Equal(18, New Honorarberechnung(7).Honorartafeln.Count)
        Assert.Equal(19, New Honorarberechnung(6).Honorartafeln.Count)
    End Sub

    <Fact>
    Public Sub Honorarentwicklung_SchrittPasstZurTafelJederAusgabe()
        ' Zuschlag_01 picks the step by the table's position in its edition's load order.
        Dim faelle = {(8S, Hoai2013_und_2021.Tafel_A, "§ 20", 0.1), (8S, Hoai2013_und_2021.Tafel_H, "§ 35", 100),
                      (8S, Hoai2013_und_2021.Tafel_M, "§ 56", 10), (8S, Hoai2013_und_2021.Tafel_P1, "Anlage 1.4.8 (1)", 1),
                      (7S, Hoai2009.Tafel_G, "§ 34", 100), (7S, Hoai2009.Tafel_V, "Anlage 1.5.8", 100),
                      (6S, Hoai2004_und_2002.Tafel_B_Vorplanung, "§ 34", 1000), (6S, Hoai2004_und_2002.Tafel_O, "§ 99", 100)}
        For Each fall In faelle
            Dim b As New Honorarberechnung(fall.Item1)
            b.AusgabeGewaehlt = fall.Item1
            b.TafelCurrent = CShort(fall.Item2)
            Assert.Equal(fall.Item3, b.Honorartafeln(b.TafelCurrent).Paragraph)
            Assert.Equal(fall.Item4, b.Zuschlag_01)
        Next

        ' § 20 at 1.000 ha: 0,1 ha more raise the net fee by (78.957 - 70.439) / 250 * 0,1 * 1,05.
        Dim fnp As New Honorarberechnung(8)
        fnp.AusgabeGewaehlt = 8
        fnp.Nebenkostensatz = 0.05
        fnp.Honorartafeln(0).Eingangsangabe = 1000
        Assert.Equal(Format((78957 - 70439) / 250 * 0.1 * 1.05, "#,##0.00") & " €", fnp.DifferenzHonorar_01)
        Assert.Equal(1000, fnp.Honorartafeln(0).Eingangsangabe)
        fnp.Honorartafeln(0).ShowMessages = False
        fnp.Honorartafeln(0).Eingangsangabe = 15000
        Assert.Equal("> HOAI", fnp.DifferenzHonorar_01)
    End Sub

    <Fact>
    Public Sub SpeichernUndLaden_StelltDieBerechnungWiederHer()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "hoai-test-" & Guid.NewGuid.ToString("N") & ".hbr")
        Dim b = Gebaeude2013(30000, bewertung.Mittelsatz)
        b.Honorartafeln(b.TafelCurrent).Zone = 2
        b.Honorartafeln(b.TafelCurrent).Leistungsphasen(8).Bewertung = 1
        b.Nebenkostensatz = 0.05
        b.Mehrwertsteuersatz = 0.19
        b.Projektnummer = "P-17"
        b.Projektbezeichnung = "Kita Nord"
        b.UserFileName = datei
        b.SaveToFile(False)
        Assert.False(b.DataChanged)
        Assert.Equal(datei, b.RecentFiles(4).MRU_FileLocation)

        Dim geladen As New Honorarberechnung(8)
        geladen.UserFileName = datei
        geladen.LoadFromFile(True)
        File.Delete(datei)

        Assert.Equal(CShort(Hoai2013_und_2021.Tafel_H), geladen.TafelCurrent)
        Assert.Equal(CShort(HOAIBroschuere.HOAI_2013), geladen.AusgabeGewaehlt)
        With geladen.Honorartafeln(geladen.TafelCurrent)
            Assert.Equal(2S, .Zone)
            Assert.Equal(CShort(bewertung.Mittelsatz), .HonorarsatzIndex)
            Assert.Equal(30000, .Eingangsangabe)
            Assert.Equal(1, .Leistungsphasen(8).Bewertung)
        End With
        Assert.Equal("P-17", geladen.Projektnummer)
        Assert.Equal("Kita Nord", geladen.Projektbezeichnung)
        Assert.Equal(b.Bruttohonorar, geladen.Bruttohonorar, 6)
        Assert.Equal(geladen.Nettohonorar, geladen.BarometerStartWert)
    End Sub

    <Fact>
    Public Sub ExcelExport_SchreibtDasBlattMitFormeln()
        Dim b = Gebaeude2013(25000, bewertung.Mindestsatz)
        b.Nebenkostensatz = 0.05
        b.Mehrwertsteuersatz = 0.19
        b.ExportProjektangaben = True
        b.Projektbezeichnung = "Kita Nord"
        b.Zellbezug = True
        Dim blatt As String = Exportiere(b)
        Assert.Contains("A1" & vbTab & "Projekt: Kita Nord", blatt)
        Assert.Contains("A3" & vbTab & "Honorarermittlung nach HOAI (2013)", blatt)
        Assert.Contains("H10" & vbTab & "3120" & vbTab, blatt)
        Assert.Contains(vbTab & "=SUM(H", blatt)

        b.Zellbezug = False
        blatt = Exportiere(b)
        Assert.DoesNotContain(vbTab & "=", blatt)
        Assert.Contains(vbTab & (3120 * 1.05 * 1.19).ToString() & vbTab, blatt)
    End Sub

    <Fact>
    Public Sub WordExport_SchreibtDieBerechnungMitProjektDatumUndRechenweg()
        Dim b = Gebaeude2013(30000, bewertung.Mittelsatz)
        b.Nebenkostensatz = 0.05
        b.Mehrwertsteuersatz = 0.19
        b.ExportProjektangaben = True
        b.Projektnummer = "P-17"
        b.Projektbezeichnung = "Kita Nord"
        b.ExportDate = True
        b.ExportRechenwegToWord = True
        Dim text As String = Exportiere(b, AddressOf b.ExportToWord, "Word-Stand-in: ")
        Assert.StartsWith("Projekt: P-17 / Kita Nord", text)
        Assert.Contains("Honorartafel: § 35 Gebäude und Innenräume", text)
        Assert.Contains("Grundhonorar*:" & vbTab & "3.984,00 €", text)
        Assert.Contains("Nettohonorar:" & vbTab & Format(3984 * 1.05, "#,##0.00") & " €", text)
        Assert.Contains("Bruttohonorar:" & vbTab & Format(3984 * 1.05 * 1.19, "#,##0.00") & " €", text)
        Assert.Contains("Datum: " & Date.Today, text)
        Assert.Contains("Grundhonorar = (4.299,50 - 3.668,50) * 0,50 + 3.668,50 = 3.984,00 €", text)

        b.ExportProjektangaben = False
        b.ExportDate = False
        b.ExportRechenwegToWord = False
        text = Exportiere(b, AddressOf b.ExportToWord, "Word-Stand-in: ")
        Assert.StartsWith("Honorarermittlung nach HOAI (2013)", text)
        Assert.DoesNotContain("Datum:", text)
        Assert.DoesNotContain("Berechnung des Grundhonorars", text)
    End Sub

    ' Runs ExportToExcel and reads the sheet the Excel stand-in writes when Excel is made visible.
    Private Function Exportiere(ByVal b As Honorarberechnung) As String
        Return Exportiere(b, AddressOf b.ExportToExcel, "Excel-Stand-in: ")
    End Function

    ' Runs an export and reads the file the stand-in writes when the application is made visible.
    Private Function Exportiere(ByVal b As Honorarberechnung, ByVal Export As Action, ByVal Kennung As String) As String
        Dim ausgabe As New StringWriter
        Dim alt = Console.Out
        Console.SetOut(ausgabe)
        Try
            Export()
        Finally
            Console.SetOut(alt)
        End Try
        Dim datei As String = ausgabe.ToString.Split({Kennung}, StringSplitOptions.None)(1).Trim
        Return File.ReadAllText(datei)
    End Function

End Class
