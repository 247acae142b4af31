' Renders the current fee calculation in two ways: ExportToExcel fills the cells of a new Excel
' workbook one by one, and ExportToWord builds tab-separated text lines and puts them into a new
' Word document. Both read the same shared state: the selected table Honorartafeln(TafelCurrent),
' the edition index AusgabeGewaehlt, the totals held by the class and the export flags. Neither
' assigns to any of it, so the calculation has to be up to date before either is called. Excel
' rows are placed relative to a header offset and to the row counter left behind by the phase
' loop. With Zellbezug set, the money cells hold formulas that point at those rows instead of
' fixed values. Both methods end by showing the application and dropping their reference to it,
' and they report errors in a message box.
Imports Microsoft.Office.Interop


Partial Public Class Honorarberechnung

#Region "Ausgaben"

#Region "ExportToExcel"
    ''' <summary>
    ''' Lays out a fixed sheet: header rows, the base fee block, one row per phase, surcharges,
    ''' other items and totals, plus an optional date and an optional derivation footnote. Labels go
    ''' in column A, percentages in C, F or G, and amounts in H.
    ''' </summary>
    Public Sub ExportToExcel()
        ' Starts as Nothing so that the Catch block can tell whether an Excel instance was already
        ' started and has to be closed.
        Dim newXLSApp As Excel.Application = Nothing
        Try
            Dim strFormatNumber As String
            ' NKvH sets how many decimals the phase percentages in columns C and F get: 0, 1 or 2.
            ' Any other value falls back to one decimal.
            Select Case NKvH
                Case 0 : strFormatNumber = "#,##0"
                Case 1 : strFormatNumber = "#,##0.0"
                Case 2 : strFormatNumber = "#,##0.00"
                Case Else : strFormatNumber = "#,##0.0"
            End Select

            ' Each call starts its own Excel instance and works on the first sheet of a fresh
            ' workbook, so earlier exports are never overwritten.
            newXLSApp = New Excel.Application
            Dim myWorkBook = newXLSApp.Workbooks.Add
            Dim myWorkSheet As Excel.Worksheet = CType(myWorkBook.Worksheets(1), Excel.Worksheet)
            Dim sAusgabe As String = ""

            ' Row counter for the phase loop. After the loop it stays one past the last phase row
            ' and serves as the anchor for every row below the phases.
            Dim iZeile As Int16 = 0
            ' Number of extra rows above the title. Every fixed row number below is shifted by it.
            Dim intProjektkopfzeilen As Integer = 0

            ' Turns the edition index into the bracketed year label of the title. An index outside
            ' 0 to 9 leaves the label empty.
            Select Case AusgabeGewaehlt
                Case 9 : sAusgabe = "(2021)"
                Case 8 : sAusgabe = "(2013)"
                Case 7 : sAusgabe = "(2009)"
                Case 6 : sAusgabe = "(2002)"
                Case 5 : sAusgabe = "(1996)"
                Case 4 : sAusgabe = "(1991)"
                Case 3 : sAusgabe = "(1988)"
                Case 2 : sAusgabe = "(1985)"
                Case 1 : sAusgabe = "(1977)"
                Case 0 : sAusgabe = "(1971)"
            End Select

            ' The project line takes row 1 and leaves row 2 blank, so the offset becomes 2 and the
            ' title moves to row 3.
            If ExportProjektangaben = True Then
                ' Without a project number, the number and its " / " separator are left out.
                If Projektnummer = "" Then
                    With myWorkSheet.Cells(1, 1)
                        .Value = "Projekt: " & Projektbezeichnung
                        .font.name = "Arial"
                        .Font.Bold = True
                        .Font.Size = 11
                    End With
                Else
                    With myWorkSheet.Cells(1, 1)
                        .Value = "Projekt: " & Projektnummer & " / " & Projektbezeichnung
                        .font.name = "Arial"
                        .Font.Bold = True
                        .Font.Size = 11
                    End With
                End If
                intProjektkopfzeilen = 2
            End If


            With myWorkSheet.Cells(1 + intProjektkopfzeilen, 1)
                .Value = "Honorarermittlung nach HOAI " & sAusgabe
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 11
            End With
            ' Each optional subtitle adds one to the offset, which pushes the whole rest of the
            ' sheet down by one row. With a project header and both flags set, the offset is 4 and
            ' the title stays in row 3.
            If Honorartafeln(TafelCurrent).FortschreibungGewaehlt > 0 Then
                intProjektkopfzeilen += 1
                With myWorkSheet.Cells(1 + intProjektkopfzeilen, 1)
                    .Value = Honorartafeln(TafelCurrent).Fortschreibungsbezeichnung
                    .font.name = "Arial"
                    .Font.Bold = True
                    .Font.Size = 11
                End With
            End If
            If Honorartafeln(TafelCurrent).HOAIUnterschritten = True Then
                intProjektkopfzeilen = intProjektkopfzeilen + 1
                With myWorkSheet.Cells(1 + intProjektkopfzeilen, 1)
                    .Value = Honorartafeln(TafelCurrent).Fortschreibungsbezeichnung
                    .font.name = "Arial"
                    .Font.Bold = True
                    .Font.Size = 11
                End With
            End If

            ' Rows from here are fixed relative to the offset: table at 2, "Grundhonorar" heading
            ' at 4, zone, rate, input value and base fee at 5 to 8, a blank row 9 and the phase
            ' heading at 10.
            With myWorkSheet.Cells(2 + intProjektkopfzeilen, 1)
                .Value = "Honorartafel: " & Honorartafeln(TafelCurrent).Paragraph + " " + Honorartafeln(TafelCurrent).Leistungsbild
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(4 + intProjektkopfzeilen, 1)
                .Value = "Grundhonorar"
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(5 + intProjektkopfzeilen, 1)
                .Value = "Honorarzone:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(5 + intProjektkopfzeilen, 8)
                ' Zonen is indexed by the selected Zone, and the cell shows that entry's own Zone
                ' value.
                .Value = Honorartafeln(TafelCurrent).Zonen(Honorartafeln(TafelCurrent).Zone).Zone
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(6 + intProjektkopfzeilen, 1)
                .Value = "Honorarsatz:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9

            End With

            ' sAusgabe is reused here for the rate label. Indexes 0 and 6 are worded differently
            ' when AusgabeGewaehlt is 9. Index 7 shows the free rate as a percentage; the "%"
            ' format multiplies by 100, so 0.25 becomes 25.00%.
            Select Case Honorartafeln(TafelCurrent).HonorarsatzIndex
                Case 0
                    If AusgabeGewaehlt = 9 Then sAusgabe = "Basishonorarsatz" Else sAusgabe = "Mindestsatz"
                Case 1 : sAusgabe = "Viertelsatz"
                Case 2 : sAusgabe = "Drittelsatz"
                Case 3 : sAusgabe = "Mittelsatz"
                Case 4 : sAusgabe = "Zweidrittelsatz"
                Case 5 : sAusgabe = "Dreiviertelsatz"
                Case 6
                    If AusgabeGewaehlt = 9 Then sAusgabe = "oberer Honorarsatz" Else sAusgabe = "Höchstsatz"
                Case 7 : sAusgabe = Format(Honorartafeln(TafelCurrent).Honorarsatz, "#,##0.00%")
            End Select
            ' The rate label goes in column H, the same column as the amounts.
            With myWorkSheet.Cells(6 + intProjektkopfzeilen, 8)
                .Value = sAusgabe
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(7 + intProjektkopfzeilen, 1)
                .Value = Honorartafeln(TafelCurrent).Eingangswert + ":"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            ' The cell keeps the raw number. The number format appends the input unit as a literal
            ' through the [$...] section, so the value stays numeric.
            With myWorkSheet.Cells(7 + intProjektkopfzeilen, 8)
                .Value = Honorartafeln(TafelCurrent).Eingangsangabe
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9


                ' If Eingangseinheit contains characters that have a meaning in number formats,
                ' Excel may reject this format string, and the Catch below then handles the error.
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Eingangseinheit & "]"
            End With
            With myWorkSheet.Cells(8 + intProjektkopfzeilen, 1)
                ' The asterisk refers to the footnote that is written only when
                ' ExportRechenwegToExcel is set. Both checks use the same flag, so marker and
                ' footnote always appear together.
                If ExportRechenwegToExcel = True Then
                    .Value = "Grundhonorar*:"
                Else
                    .Value = "Grundhonorar:"
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            ' Row 8 + offset in column H is the base fee cell that the phase formulas refer to
            ' when Zellbezug is set.
            With myWorkSheet.Cells(8 + intProjektkopfzeilen, 8)
                .Value = Honorartafeln(TafelCurrent).Grundhonorar
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            ' For Tafelindex 1, 6, 7 and 19 the heading adds a sub-designation of the service
            ' profile. LeistungsbildSub picks Sub2 over Sub1.
            Select Case Honorartafeln(TafelCurrent).Tafelindex
                Case 1, 6, 7, 19
                    If Honorartafeln(TafelCurrent).LeistungsbildSub = True Then
                        sAusgabe = "Leistungsphasen (" & Honorartafeln(TafelCurrent).LeistungsbildSub2 & ")"
                    Else
                        sAusgabe = "Leistungsphasen (" & Honorartafeln(TafelCurrent).LeistungsbildSub1 & ")"
                    End If
                Case Else
                    sAusgabe = "Leistungsphasen"
            End Select

            With myWorkSheet.Cells(10 + intProjektkopfzeilen, 1)
                .Value = sAusgabe
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 9
            End With
            ' Phase k (zero-based) goes to row 11 + k + offset. After the loop iZeile equals Count
            ' + 11. For example, 9 phases with offset 2 fill rows 13 to 21, and the summary row
            ' becomes 20 + 2 = 22. With no phases the body never runs, iZeile stays 11, and the
            ' summary row follows the heading directly.
            For iZeile = 11 To CShort(Honorartafeln(TafelCurrent).Leistungsphasen.Count + 10)

                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 1)
                    ' Shows a 1-based phase number in the narrow column A, while the description
                    ' goes in B.
                    .Value = (iZeile - 10).ToString
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 2)
                    .Value = Honorartafeln(TafelCurrent).Leistungsphasen(iZeile - 11).Bezeichnung
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 3)
                    ' Bewertung is the percentage granted for this phase. The cell in F shows the
                    ' maximum percentage next to it, as in "x v.H. von y v.H.".
                    .Value = Honorartafeln(TafelCurrent).Leistungsphasen(iZeile - 11).Bewertung
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = strFormatNumber
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 4)
                    .Value = "v.H."
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 5)
                    .Value = "von"
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 6)
                    .Value = Honorartafeln(TafelCurrent).Leistungsphasen(iZeile - 11).BewertungMax
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = strFormatNumber
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 7)
                    .Value = "v.H."
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 8)
                    ' In formula mode the phase fee is the percentage in C of this row times the
                    ' base fee in H(8 + offset), divided by 100. With offset 2 and the first
                    ' phase, that gives =+C13*H10/100.
                    If Zellbezug = True Then
                        .value = "=+C" & (iZeile + intProjektkopfzeilen) & "*H" & (8 + intProjektkopfzeilen) & "/100"
                    Else
                        ' Fixed-value mode computes the same product from the model, so both modes
                        ' show equal amounts as long as nobody edits the sheet.
                        .Value = Honorartafeln(TafelCurrent).Leistungsphasen(iZeile - 11).Bewertung / 100 * Honorartafeln(TafelCurrent).Grundhonorar
                    End If
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
                End With
            Next
            ' iZeile is one past the last phase row here, so the summary row sits directly under
            ' the phases.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 1)
                .Value = "Bewertung:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 3)
                .Value = Honorartafeln(TafelCurrent).Gesamtbewertung
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = strFormatNumber
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 4)
                .Value = "v.H."
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen, 8)
                ' In formula mode the weighted base fee uses the total percentage in C of this row
                ' times the base fee cell. Otherwise GrundhonorarBewertet is copied as it is.
                If Zellbezug = True Then
                    .value = "=+C" & (iZeile + intProjektkopfzeilen) & "*H" & (8 + intProjektkopfzeilen) & "/100"
                Else
                    .Value = Honorartafeln(TafelCurrent).GrundhonorarBewertet
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            ' Rows below are offsets from the summary row: heading +2, renovation surcharge +3,
            ' repetitions +4, "Sonstiges" +6, special services +7, subtotal +8, additional costs
            ' +9, totals +11 to +14.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 2, 1)
                .Value = "Abminderungen und Erhöhungen"
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 3, 1)
                .Value = "Umbauzuschlag:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 3, 7)
                .Value = Honorartafeln(TafelCurrent).UmbauUser
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "0.00%"
            End With
            ' The renovation surcharge formula is the rate in G times the weighted base fee in H
            ' of the summary row.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 3, 8)
                If Zellbezug = True Then
                    .value = "=+G" & (iZeile + intProjektkopfzeilen + 3) & "*H" & (iZeile + intProjektkopfzeilen)
                Else
                    .Value = Honorartafeln(TafelCurrent).UmbauHonorar
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 4, 1)
                ' For AusgabeGewaehlt 8 and 9 the repetition reduction covers phases 1 to 6,
                ' otherwise 1 to 7. The formula branch below uses the same split.
                If AusgabeGewaehlt = 8 Or AusgabeGewaehlt = 9 Then
                    .Value = "Wiederholungen (Lph. 1-6):"
                Else
                    .Value = "Wiederholungen (Lph. 1-7):"
                End If

                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 4, 7)
                .Value = Honorartafeln(TafelCurrent).WiederholungUser
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "0.00%"
            End With
            ' iZeile + offset - Count is always the first phase row (11 + offset). The sum stops
            ' after 6 or 7 phases, or at the last phase row if there are fewer, and is multiplied
            ' by the rate in G. Example: 9 phases, offset 2, AusgabeGewaehlt 8 gives
            ' =SUM(H13:H18)*G26.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 4, 8)
                If Zellbezug = True Then
                    If AusgabeGewaehlt = 8 Or AusgabeGewaehlt = 9 Then
                        If Honorartafeln(TafelCurrent).Leistungsphasen.Count >= 6 Then
                            .value = "=SUM(H" & (iZeile + intProjektkopfzeilen - Honorartafeln(TafelCurrent).Leistungsphasen.Count) & ":H" & (iZeile + intProjektkopfzeilen - Honorartafeln(TafelCurrent).Leistungsphasen.Count + 5) & ")*G" & iZeile + intProjektkopfzeilen + 4
                        Else
                            .value = "=SUM(H" & (iZeile + intProjektkopfzeilen - Honorartafeln(TafelCurrent).Leistungsphasen.Count) & ":H" & (iZeile + intProjektkopfzeilen - 1) & ")*G" & iZeile + intProjektkopfzeilen + 4
                        End If
                    Else
                        If Honorartafeln(TafelCurrent).Leistungsphasen.Count >= 7 Then
                            .value = "=SUM(H" & (iZeile + intProjektkopfzeilen - Honorartafeln(TafelCurrent).Leistungsphasen.Count) & ":H" & (iZeile + intProjektkopfzeilen - Honorartafeln(TafelCurrent).Leistungsphasen.Count + 6) & ")*G" & iZeile + intProjektkopfzeilen + 4
                        Else
                            .value = "=SUM(H" & (iZeile + intProjektkopfzeilen - Honorartafeln(TafelCurrent).Leistungsphasen.Count) & ":H" & (iZeile + intProjektkopfzeilen - 1) & ")*G" & iZeile + intProjektkopfzeilen + 4
                        End If
                    End If
                Else
                    .Value = Honorartafeln(TafelCurrent).WiederholungHonorar
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 6, 1)
                .Value = "Sonstiges"
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 7, 1)
                .Value = "Besondere Leistungen:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            ' Special services are always written as a fixed value, even in formula mode. The
            ' subtotal formula then picks this cell up.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 7, 8)
                .Value = BesondereLeistungen
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 8, 1)
                .Value = "Zwischensumme:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            ' In formula mode the subtotal adds the weighted base fee, the renovation surcharge,
            ' the repetitions and the special services: rows +0, +3, +4 and +7.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 8, 8)
                If Zellbezug = True Then
                    .value = "=+H" & iZeile + intProjektkopfzeilen & "+H" & iZeile + intProjektkopfzeilen + 3 & "+H" & iZeile + intProjektkopfzeilen + 4 & "+H" & iZeile + intProjektkopfzeilen + 7
                Else
                    .Value = Zwischensumme
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            ' sAusgabe is reused for the additional-costs label. Both flags fall out of the
            ' choices when costs are charged as incurred.
            If Zellbezug = True Then
                If NKaufNachweis = True Then
                    sAusgabe = "Nebenkosten auf Nachweis"
                Else
                    ' Unless special services count toward additional costs, the base is the
                    ' subtotal minus special services. The doubled quotes become literal quotes in
                    ' the Excel TEXT formula, and its format string uses German separators.
                    If BesondereLeistungenNebenkostenwirksam = False Then
                        sAusgabe = "=""Nebenkosten auf: ""& TEXT(H" & iZeile + intProjektkopfzeilen + 8 & "-H" & iZeile + intProjektkopfzeilen + 7 & ", ""#.##0,00"") & """ & Honorartafeln(TafelCurrent).Waehrung & """"
                    ElseIf BesondereLeistungenNebenkostenwirksam = True Then
                        sAusgabe = "=""Nebenkosten auf: ""& TEXT(H" & iZeile + intProjektkopfzeilen + 8 & ", ""#.##0,00"") & """ & Honorartafeln(TafelCurrent).Waehrung & """"
                    End If
                End If
            Else
                ' Fixed-value mode writes the base amount as text. It uses GrundhonorarGemindert
                ' when special services do not count, and otherwise the subtotal.
                If NKaufNachweis = True Then
                    sAusgabe = "Nebenkosten auf Nachweis"
                Else
                    If BesondereLeistungenNebenkostenwirksam = False Then
                        sAusgabe = "Nebenkosten auf: " & Format(Honorartafeln(TafelCurrent).GrundhonorarGemindert, "#,##0.00") & Honorartafeln(TafelCurrent).Waehrung
                    ElseIf BesondereLeistungenNebenkostenwirksam = True Then
                        sAusgabe = "Nebenkosten auf: " & Format(Zwischensumme, "#,##0.00") & Honorartafeln(TafelCurrent).Waehrung
                    End If
                End If
            End If

            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 9, 1)
                .Value = sAusgabe
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            ' When costs are charged as incurred, the rate and amount cells in row +9 stay empty,
            ' and the net fee below leaves them out.
            If NKaufNachweis = False Then
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 9, 7)
                    .Value = Nebenkostensatz
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = "0.00%"
                End With
            End If
            If NKaufNachweis = False Then
                ' In formula mode the additional costs are the base (subtotal, minus special
                ' services if these do not count) times the rate in G of the same row.
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 9, 8)
                    If Zellbezug = True Then
                        If BesondereLeistungenNebenkostenwirksam = True Then
                            .value = "=+H" & iZeile + intProjektkopfzeilen + 8 & "*G" & iZeile + intProjektkopfzeilen + 9
                        Else
                            .value = "=+(H" & iZeile + intProjektkopfzeilen + 8 & "-H" & iZeile + intProjektkopfzeilen + 7 & ")*G" & iZeile + intProjektkopfzeilen + 9
                        End If
                    Else
                        .Value = Nebenkosten
                    End If
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
                End With
            End If
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 11, 1)
                .Value = "Gesamthonorar"
                .font.name = "Arial"
                .Font.Bold = True
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 12, 1)
                .Value = "Nettohonorar:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            ' The net fee is the subtotal alone when costs are charged as incurred, and otherwise
            ' the subtotal plus the additional-costs row.
            If NKaufNachweis = True Then
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 12, 8)
                    If Zellbezug = True Then
                        .value = "=+H" & iZeile + intProjektkopfzeilen + 8
                    Else
                        .Value = Nettohonorar
                    End If
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
                End With
            Else
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 12, 8)
                    If Zellbezug = True Then
                        .value = "=+H" & iZeile + intProjektkopfzeilen + 8 & "+H" & iZeile + intProjektkopfzeilen + 9
                    Else
                        .Value = Nettohonorar
                    End If
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 9
                    .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
                End With
            End If
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 13, 1)
                .Value = "Mehrwertsteuer:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 13, 7)
                .Value = Mehrwertsteuersatz
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "0.00%"
            End With
            ' VAT is the net fee times the rate in G, and the gross fee below is the net fee plus
            ' VAT.
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 13, 8)
                If Zellbezug = True Then
                    .value = "=+H" & iZeile + intProjektkopfzeilen + 12 & "*G" & iZeile + intProjektkopfzeilen + 13
                Else
                    .Value = Mehrwertsteuer
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 14, 1)
                .Value = "Bruttohonorar:"
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
            End With
            With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 14, 8)
                If Zellbezug = True Then
                    .value = "=+H" & iZeile + intProjektkopfzeilen + 12 & "+H" & iZeile + intProjektkopfzeilen + 13
                Else
                    .Value = Bruttohonorar
                End If
                .font.name = "Arial"
                .Font.Bold = False
                .Font.Size = 9
                .NumberFormat = "#,##0.00 [$" & Honorartafeln(TafelCurrent).Waehrung & "]"
            End With

            ' The date goes three rows below the gross fee row. Date.Today is joined as text in
            ' the current culture's short date form.
            If ExportDate = True Then
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 17, 1)
                    .Value = "Datum: " & Date.Today
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                    .Font.Italic = True
                End With

            End If
            ' Writes a footnote showing how the base fee comes from the table: the minimum and
            ' maximum fee at the input value, then the base fee as the minimum plus the rate share
            ' of the gap.
            If ExportRechenwegToExcel = True Then
                Dim sEinheit As String = Honorartafeln(TafelCurrent).Waehrung
                ' The table's default indexer and ObererTafelwert are read at Zone and at Zone +
                ' 1. These give the table values for the lower and upper rate, and CShort keeps
                ' the index in the indexer's type.
                Dim TafelVon As String = Format(Honorartafeln(TafelCurrent)(Honorartafeln(TafelCurrent).Zone), "#,##0.00")
                Dim TafelVon1 As String = Format(Honorartafeln(TafelCurrent)(CShort(Honorartafeln(TafelCurrent).Zone + 1)), "#,##0.00")
                Dim TafelBis As String = Format(Honorartafeln(TafelCurrent).ObererTafelwert(Honorartafeln(TafelCurrent).Zone), "#,##0.00")
                Dim TafelBis1 As String = Format(Honorartafeln(TafelCurrent).ObererTafelwert(CShort(Honorartafeln(TafelCurrent).Zone + 1)), "#,##0.00")
                Dim TafelEingangsangaben As String = Format(Honorartafeln(TafelCurrent).Eingangsangabe, "#,##0.00")
                Dim TafelEingangswertVon As String = Format(Honorartafeln(TafelCurrent).UntererEingangswert, "#,##0.00")
                Dim TafelEingangswertBis As String = Format(Honorartafeln(TafelCurrent).ObererEingangswert, "#,##0.00")
                Dim TafelHonorarVon As String = Format(Honorartafeln(TafelCurrent).HonorarMindestsatz, "#,##0.00")
                Dim TafelHonorarBis As String = Format(Honorartafeln(TafelCurrent).HonorarHoechstsatz, "#,##0.00")
                Dim TafelHonorar As String = Format(Honorartafeln(TafelCurrent).Grundhonorar, "#,##0.00")
                Dim TafelHonorarsatz As String = Format(Honorartafeln(TafelCurrent).Honorarsatz, "#,##0.00")

                ' Moves the footnote one row down when a date was written, so the separator line
                ' lands below the date and does not overwrite it.
                If ExportDate = True Then
                    iZeile = iZeile + 1
                End If
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 17, 1)
                    .Value = "___________________________________________________"
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With

                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 18, 1)
                    .Value = "*) Berechnung des Grundhonorars:"
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                ' Each fraction spans three rows: the numerator alone in column B, centred (+20),
                ' the equation line with a dashed bar in column A (+21), and the denominator
                ' centred in B (+22).
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 20, 2)
                    .Value = TafelVon & " - " & TafelBis
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 20, 2)
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 21, 1)
                    .Value = "Mindestsatz = --------------------------------------- * (" & TafelEingangsangaben & " - " & TafelEingangswertBis & ") + " & TafelBis & " = " & TafelHonorarVon & sEinheit
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 22, 2)
                    .Value = TafelEingangswertVon & " - " & TafelEingangswertBis
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 22, 2)
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                End With
                ' The maximum-rate fraction repeats that layout four rows lower (+24 to +26),
                ' using the Zone + 1 table values.
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 24, 2)
                    .Value = TafelVon1 & " - " & TafelBis1
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 24, 2)
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 25, 1)
                    .Value = "Höchstsatz = --------------------------------------- * (" & TafelEingangsangaben & " - " & TafelEingangswertBis & ") + " & TafelBis1 & " = " & TafelHonorarBis & sEinheit
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 26, 2)
                    .Value = TafelEingangswertVon & " - " & TafelEingangswertBis
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 26, 2)
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                End With
                ' The last line shows the interpolation: (maximum - minimum) * rate + minimum =
                ' base fee. All four figures are formatted model values, not recomputed here.
                With myWorkSheet.Cells(iZeile + intProjektkopfzeilen + 28, 1)
                    .Value = "Grundhonorar = (" & TafelHonorarBis & " - " & TafelHonorarVon & ") * " & TafelHonorarsatz & " + " & TafelHonorarVon & " = " & TafelHonorar & sEinheit
                    .font.name = "Arial"
                    .Font.Bold = False
                    .Font.Size = 8
                End With
            End If
            ' Text columns A and B align left, and the number columns C to H align right.
            With myWorkSheet.Columns("A:B")
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
            End With
            With myWorkSheet.Columns("C:H")
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
            End With

            ' Column A stays narrow for the phase numbers. Longer labels in A spill visibly into B
            ' where B is empty, and B is wide enough for phase descriptions.
            With myWorkSheet.Columns("A:A")
                .ColumnWidth = 2
            End With
            With myWorkSheet.Columns("B:B")
                .ColumnWidth = 30
            End With
            With myWorkSheet.Columns("C:C")
                .ColumnWidth = 6
            End With
            With myWorkSheet.Columns("D:D")
                .ColumnWidth = 5
            End With
            With myWorkSheet.Columns("E:E")
                .ColumnWidth = 5
            End With
            With myWorkSheet.Columns("F:F")
                .ColumnWidth = 6
            End With
            With myWorkSheet.Columns("G:G")
                .ColumnWidth = 7
            End With
            With myWorkSheet.Columns("H:H")
                .ColumnWidth = 14
            End With

            ' Showing the instance hands it to the user. The reference is dropped without calling
            ' Quit, so Excel stays open with the unsaved workbook.
            newXLSApp.Application.Visible = True
            newXLSApp = Nothing
        Catch ex As Exception
            MsgBox("Fehler beim erstellen eines Excel-Ducuments: " & ex.Message)
            ' On an error, a started instance is closed with DisplayAlerts off, so Excel does not
            ' prompt to save the partial workbook.
            If newXLSApp IsNot Nothing Then
                newXLSApp.DisplayAlerts = False
                newXLSApp.Quit()
                newXLSApp = Nothing
            End If
        End Try
    End Sub
#End Region

#Region "ExportToWord"
    ''' <summary>
    ''' Writes the current calculation, as ExportToExcel and the printout hold it, into a new Word
    ''' document and shows Word. Project line, date and calculation steps follow the export options.
    ''' </summary>
    Public Sub ExportToWord()
        ' Builds the whole text first and only then starts Word, so an error while building the
        ' text starts no Word instance.
        Try
            Dim strFormatNumber As String
            ' As in the Excel export, NKvH sets the decimals of the phase percentages, and values
            ' other than 0 and 2 give one decimal.
            Select Case NKvH
                Case 0 : strFormatNumber = "#,##0"
                Case 2 : strFormatNumber = "#,##0.00"
                Case Else : strFormatNumber = "#,##0.0"
            End Select
            Dim t As Honorartafel = Honorartafeln(TafelCurrent)
            Dim sEinheit As String = t.Waehrung
            Dim text As New System.Text.StringBuilder
            ' Zeile writes one line as label, tab, value. Values passed in may contain more tabs,
            ' which adds further columns.
            Dim Zeile = Sub(Bezeichnung As String, Wert As String) text.AppendLine(Bezeichnung & vbTab & Wert)

            If ExportProjektangaben = True Then
                ' The project number and its separator are left out when the number is empty.
                text.AppendLine("Projekt: " & If(Projektnummer = "", "", Projektnummer & " / ") & Projektbezeichnung)
                text.AppendLine()
            End If
            Dim sAusgabe As String = ""
            ' Only indexes 4 to 9 get a year label here. Other values leave the title without one.
            Select Case AusgabeGewaehlt
                Case 9 : sAusgabe = "(2021)"
                Case 8 : sAusgabe = "(2013)"
                Case 7 : sAusgabe = "(2009)"
                Case 6 : sAusgabe = "(2002)"
                Case 5 : sAusgabe = "(1996)"
                Case 4 : sAusgabe = "(1991)"
            End Select
            text.AppendLine("Honorarermittlung nach HOAI " & sAusgabe)
            ' One subtitle line is written if either the update or the HOAIUnterschritten flag is
            ' set.
            If t.FortschreibungGewaehlt > 0 Or t.HOAIUnterschritten = True Then text.AppendLine(t.Fortschreibungsbezeichnung)
            text.AppendLine("Honorartafel: " & t.Paragraph & " " & t.Leistungsbild)
            text.AppendLine()
            text.AppendLine("Grundhonorar")
            Zeile("Honorarzone:", t.Zonen(t.Zone).Zone)
            ' Same rate wording as in the Excel export: indexes 0 and 6 depend on AusgabeGewaehlt
            ' 9, and index 7 shows the free rate as a percentage.
            Select Case t.HonorarsatzIndex
                Case 0 : sAusgabe = If(AusgabeGewaehlt = 9, "Basishonorarsatz", "Mindestsatz")
                Case 1 : sAusgabe = "Viertelsatz"
                Case 2 : sAusgabe = "Drittelsatz"
                Case 3 : sAusgabe = "Mittelsatz"
                Case 4 : sAusgabe = "Zweidrittelsatz"
                Case 5 : sAusgabe = "Dreiviertelsatz"
                Case 6 : sAusgabe = If(AusgabeGewaehlt = 9, "oberer Honorarsatz", "Höchstsatz")
                Case 7 : sAusgabe = Format(t.Honorarsatz, "#,##0.00%")
            End Select
            Zeile("Honorarsatz:", sAusgabe)
            ' The input unit is appended straight after the formatted number, without a space.
            Zeile(t.Eingangswert & ":", Format(t.Eingangsangabe, "#,##0.00") & t.Eingangseinheit)
            Zeile(If(ExportRechenwegToWord, "Grundhonorar*:", "Grundhonorar:"), Format(t.Grundhonorar, "#,##0.00") & sEinheit)
            text.AppendLine()
            text.AppendLine("Leistungsphasen")
            ' Phases are numbered from 1. Each line holds number and description, then "x v.H. von
            ' y v.H.", and then the phase fee computed as Bewertung / 100 * Grundhonorar.
            For i As Integer = 0 To t.Leistungsphasen.Count - 1
                With t.Leistungsphasen(i)
                    Zeile((i + 1) & " " & .Bezeichnung, Format(.Bewertung, strFormatNumber) & " v.H. von " & Format(.BewertungMax, strFormatNumber) & " v.H." & vbTab & _
                          Format(.Bewertung / 100 * t.Grundhonorar, "#,##0.00") & sEinheit)
                End With
            Next
            ' The summary line uses the stored total percentage and GrundhonorarBewertet rather
            ' than a sum of the lines above.
            Zeile("Bewertung:", Format(t.Gesamtbewertung, strFormatNumber) & " v.H." & vbTab & Format(t.GrundhonorarBewertet, "#,##0.00") & sEinheit)
            text.AppendLine()
            text.AppendLine("Abminderungen und Erhöhungen")
            Zeile("Umbauzuschlag:", Format(t.UmbauUser, "#,##0.00%") & vbTab & Format(t.UmbauHonorar, "#,##0.00") & sEinheit)
            ' The phase range in the label follows the same 8-or-9 rule as in the Excel export,
            ' and the amount is the stored WiederholungHonorar.
            Zeile(If(AusgabeGewaehlt = 8 Or AusgabeGewaehlt = 9, "Wiederholungen (Lph. 1-6):", "Wiederholungen (Lph. 1-7):"), _
                  Format(t.WiederholungUser, "#,##0.00%") & vbTab & Format(t.WiederholungHonorar, "#,##0.00") & sEinheit)
            text.AppendLine()
            text.AppendLine("Sonstiges")
            Zeile("Besondere Leistungen:", Format(BesondereLeistungen, "#,##0.00") & sEinheit)
            Zeile("Zwischensumme:", Format(Zwischensumme, "#,##0.00") & sEinheit)
            ' When costs are charged as incurred, the line shows only that text, with no rate or
            ' amount.
            If NKaufNachweis = True Then
                Zeile("Nebenkosten:", "auf Nachweis")
            Else
                Zeile("Nebenkosten:", Format(Nebenkostensatz, "#,##0.00%") & vbTab & Format(Nebenkosten, "#,##0.00") & sEinheit)
            End If
            text.AppendLine()
            text.AppendLine("Gesamthonorar")
            Zeile("Nettohonorar:", Format(Nettohonorar, "#,##0.00") & sEinheit)
            Zeile("Mehrwertsteuer:", Format(Mehrwertsteuersatz, "#,##0.00%") & vbTab & Format(Mehrwertsteuer, "#,##0.00") & sEinheit)
            Zeile("Bruttohonorar:", Format(Bruttohonorar, "#,##0.00") & sEinheit)
            If ExportDate = True Then
                text.AppendLine()
                text.AppendLine("Datum: " & Date.Today)
            End If
            ' Writes the derivation inline on single lines instead of as stacked fractions. Bruch
            ' holds the shared "/ (lower input - upper input) * (input - upper input) +" part of
            ' both lines.
            If ExportRechenwegToWord = True Then
                Dim TafelBis As String = Format(t.ObererTafelwert(t.Zone), "#,##0.00")
                Dim TafelBis1 As String = Format(t.ObererTafelwert(CShort(t.Zone + 1)), "#,##0.00")
                Dim Eingang As String = Format(t.Eingangsangabe, "#,##0.00")
                Dim EingangBis As String = Format(t.ObererEingangswert, "#,##0.00")
                Dim Bruch As String = " / (" & Format(t.UntererEingangswert, "#,##0.00") & " - " & EingangBis & ") * (" & Eingang & " - " & EingangBis & ") + "
                text.AppendLine("___________________________________________________")
                text.AppendLine("*) Berechnung des Grundhonorars:")
                ' The minimum uses the table values at Zone and the maximum those at Zone + 1,
                ' each with its upper table value added at the end.
                text.AppendLine("Mindestsatz = (" & Format(t(t.Zone), "#,##0.00") & " - " & TafelBis & ")" & Bruch & TafelBis & " = " & Format(t.HonorarMindestsatz, "#,##0.00") & sEinheit)
                text.AppendLine("Höchstsatz = (" & Format(t(CShort(t.Zone + 1)), "#,##0.00") & " - " & TafelBis1 & ")" & Bruch & TafelBis1 & " = " & Format(t.HonorarHoechstsatz, "#,##0.00") & sEinheit)
                text.AppendLine("Grundhonorar = (" & Format(t.HonorarHoechstsatz, "#,##0.00") & " - " & Format(t.HonorarMindestsatz, "#,##0.00") & ") * " & _
                                Format(t.Honorarsatz, "#,##0.00") & " + " & Format(t.HonorarMindestsatz, "#,##0.00") & " = " & Format(t.Grundhonorar, "#,##0.00") & sEinheit)
            End If

            ' A new Word instance is created only after the text is complete.
            Dim newWordApp As New Word.Application
            Dim myDocument As Word.Document = newWordApp.Documents.Add()
            ' Assigning Content.Text replaces the whole empty document body with the built text.
            ' Line breaks and tabs come through as paragraphs and tab stops.
            myDocument.Content.Text = text.ToString
            newWordApp.Visible = True
            ' The instance is left visible and the reference dropped, so Word stays open with the
            ' unsaved document.
            newWordApp = Nothing
        Catch ex As Exception
            MsgBox("Fehler beim erstellen eines Word-Dokuments: " & ex.Message)
        End Try
    End Sub
#End Region

#End Region

End Class
