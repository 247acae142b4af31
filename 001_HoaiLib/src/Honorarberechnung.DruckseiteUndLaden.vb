' Prints one page of a fee calculation for the table selected by TafelCurrent, loads the fee
' tables of the 2009, 2013 and 2021 editions, and tracks whether anything has changed. The print
' handler computes nothing except the per-phase amounts: it reads values already held by the class
' and by Honorartafeln(TafelCurrent), and lays them out from top to bottom by moving one vertical
' cursor. The Load methods switch the thread to German culture, fill Honorartafeln through the
' AddTafel routines, copy three class-level settings onto every table and then restore the
' culture. DataChanged ties the class's own change flag to the flags of every table in
' Honorartafeln.
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class Honorarberechnung

#Region " Properties & Variables"
    ' ----------------------------------------------------
    ' Änderungsstatus der Berechnung
    ' ----------------------------------------------------

#End Region 'Properties & Variables

#Region " Properties"

    ''' <summary>
    ''' Liefert True, wenn die Berechnung oder eine der Honorartafeln geändert wurde.
    ''' Beim Setzen wird der Wert an alle Honorartafeln weitergegeben.
    ''' </summary>
    Public Property DataChanged As Boolean
        Get
            ' The getter scans the tables only while the class's own flag is False. The first
            ' table reporting a change sets mDataChanged to True, so the result stays cached:
            ' resetting one table's flag later does not clear it, and only assigning False through
            ' this property does.
            If Not mDataChanged Then
                For Each tafel As Honorartafel In Honorartafeln
                    If tafel.DataChanged Then
                        mDataChanged = True
                        Exit For
                    End If
                Next
            End If
            Return mDataChanged
        End Get
        Set(value As Boolean)
            ' The setter writes the same value to the class flag and to every table currently in
            ' Honorartafeln, so assigning False clears all of them at once. Tables added
            ' afterwards keep their own flag.
            mDataChanged = value
            For Each tafel As Honorartafel In Honorartafeln
                tafel.DataChanged = value
            Next
        End Set
    End Property

#End Region 'Properties

#Region " Methoden"

    ' ------------------------------------------------------
    ' Ausgabefunktion
    ' ------------------------------------------------------
    ''' <summary>
    ''' Ausgabe des Elements, das innerhalb von rptHon bearbeitet wird
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub MyDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

#Region  "Locale properties"

        Dim FontTitelLarge As System.Drawing.Font 'Überschrift

        Dim FontBC As System.Drawing.Font 'BigCaption
        Dim FontSC As System.Drawing.Font 'SmallCaption
        Dim FontSN As System.Drawing.Font 'SmallNormal
        Dim FontSSI As System.Drawing.Font  'SmallSubItalic


        Dim NKvH As Integer 'Nachkommastellen für Prozentwerte
        Dim sNKvH As String = "#,##0"

        ' NKvH selects the decimal places for percentage ratings: 0 gives "#,##0" and 2 gives
        ' "#,##0.00". Any other value, such as 3 or -1, falls back to one decimal, so a rating of
        ' 12.345 prints as 12.3 with the current culture's separators.
        NKvH = Me.NKvH   'Nachkommastellen für Prozentwerte

        Select Case NKvH
            Case 0
                sNKvH = "#,##0"
            Case 1
                sNKvH = "#,##0.0"
            Case 2
                sNKvH = "#,##0.00"
            Case Else
                sNKvH = "#,##0.0"
        End Select

        ' All five fonts are created on every PrintPage event and disposed at the end of the
        ' method, after the StringFormat block has closed.
        FontTitelLarge = New System.Drawing.Font("Arial", 11, System.Drawing.FontStyle.Bold)

        FontBC = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        FontSC = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
        FontSN = New System.Drawing.Font("Arial", 7, System.Drawing.FontStyle.Regular)
        FontSSI = New System.Drawing.Font("Arial", 7, System.Drawing.FontStyle.Italic)

#End Region  ' Locale Properties

        ' Far alignment with a point origin makes the text end at the given x. So spalteBewertung,
        ' spalteMax and spalteBetrag act as the right edges of number columns, while spalteLinks
        ' and spalteVon are left edges.
        Using StringFormatRight_ As New StringFormat()
            StringFormatRight_.Alignment = StringAlignment.Far

            ' Stays empty when the edition index below matches none of its cases.
            Dim Fortschreibung = ""

            ' Layout-Positionen
            Dim zeileY As Integer = CInt(PageBorderTop)
            ' Columns are fixed offsets from the left border. With a border of 50, ratings end at
            ' 430, "von" starts at 435, maxima end at 530 and amounts end at 630.
            Dim spalteLinks As Integer = CInt(PageBorderLeft)
            Dim spalteBewertung As Integer = CInt(PageBorderLeft + 380)
            Dim spalteVon As Integer = CInt(PageBorderLeft + 385)
            Dim spalteMax As Integer = CInt(PageBorderLeft + 480)
            Dim spalteBetrag As Integer = CInt(PageBorderLeft + 580)

            ' The current table's AusgabeGewaehlt maps indexes 0 to 9 onto the edition year in
            ' parentheses for the title. Any other value leaves Fortschreibung empty, so the title
            ' ends in a bare space and the "(2009)" branch below is not taken.
            Select Case Honorartafeln(TafelCurrent).AusgabeGewaehlt
                Case 9 : Fortschreibung = "(2021)"
                Case 8 : Fortschreibung = "(2013)"
                Case 7 : Fortschreibung = "(2009)"
                Case 6 : Fortschreibung = "(2002)"
                Case 5 : Fortschreibung = "(1996)"
                Case 4 : Fortschreibung = "(1991)"
                Case 3 : Fortschreibung = "(1988)"
                Case 2 : Fortschreibung = "(1985)"
                Case 1 : Fortschreibung = "(1977)"
                Case 0 : Fortschreibung = "(1971)"
            End Select

            Dim txtLeistungen As String
            ' Only certain tables add the sub-service name to the phase heading, and which
            ' Tafelindex values qualify depends on the edition: 3, 4, 7 and 18 for 2009, and 1, 6,
            ' 7 and 19 for every other edition. For example, index 7 qualifies in both cases,
            ' while index 3 qualifies only under 2009. LeistungsbildSub picks LeistungsbildSub2
            ' when True and LeistungsbildSub1 when False.
            If Fortschreibung <> "(2009)" Then
                Select Case Honorartafeln(TafelCurrent).Tafelindex
                    Case 1, 6, 7, 19
                        If Honorartafeln(TafelCurrent).LeistungsbildSub Then
                            txtLeistungen = "Leistungsphasen (" & Honorartafeln(TafelCurrent).LeistungsbildSub2 & ")"
                        Else
                            txtLeistungen = "Leistungsphasen (" & Honorartafeln(TafelCurrent).LeistungsbildSub1 & ")"
                        End If
                    Case Else
                        txtLeistungen = "Leistungsphasen"
                End Select
            Else
                Select Case Honorartafeln(TafelCurrent).Tafelindex
                    Case 3, 4, 7, 18
                        If Honorartafeln(TafelCurrent).LeistungsbildSub Then
                            txtLeistungen = "Leistungsphasen (" & Honorartafeln(TafelCurrent).LeistungsbildSub2 & ")"
                        Else
                            txtLeistungen = "Leistungsphasen (" & Honorartafeln(TafelCurrent).LeistungsbildSub1 & ")"
                        End If
                    Case Else
                        txtLeistungen = "Leistungsphasen"
                End Select
            End If


            Try

                ' The project header is optional. Without a project number only the name is
                ' printed, otherwise "number / name" is printed. Both branches move the cursor
                ' down 30.
                If PrintProjektangaben Then
                    If Projektnummer = "" Then
                        e.Graphics.DrawString("Projekt: " & Projektbezeichnung, FontTitelLarge, Brushes.Black, spalteLinks, zeileY)
                        zeileY = zeileY + 30
                    Else
                        ' Kopfdaten  
                        e.Graphics.DrawString("Projekt: " & Projektnummer &
                            " / " & Projektbezeichnung, FontTitelLarge, Brushes.Black, spalteLinks, zeileY)
                        zeileY = zeileY + 30
                    End If
                End If
                e.Graphics.DrawString("Honorarermittlung nach HOAI " & Fortschreibung, FontTitelLarge, Brushes.Black, spalteLinks, zeileY)

                zeileY = zeileY + 20

                ' The update's title line appears only when FortschreibungGewaehlt is above zero,
                ' and each such line pushes everything below it down by 20.
                If Honorartafeln(TafelCurrent).FortschreibungGewaehlt > 0 Then
                    e.Graphics.DrawString(Honorartafeln(TafelCurrent).Fortschreibungsbezeichnung,
                        FontTitelLarge, Brushes.Black, spalteLinks, zeileY)
                    zeileY = zeileY + 20
                End If
                ' When HOAIUnterschritten(-1) returns True, Fortschreibungsbezeichnung is drawn on
                ' a line of its own and the cursor moves another 20.
                If Honorartafeln(TafelCurrent).HOAIUnterschritten(-1) Then
                    e.Graphics.DrawString(Honorartafeln(TafelCurrent).Fortschreibungsbezeichnung,
                        FontTitelLarge, Brushes.Black, spalteLinks, zeileY)
                    zeileY = zeileY + 20
                End If
                e.Graphics.DrawString("Honorartafel: " &
                    Honorartafeln(TafelCurrent).Paragraph & " " &
                    Honorartafeln(TafelCurrent).Leistungsbild,
                    FontBC, Brushes.Black, spalteLinks, zeileY)

                zeileY = zeileY + 30

                e.Graphics.DrawString("Grundhonorar ", FontBC, Brushes.Black, spalteLinks, zeileY)

                zeileY = zeileY + 20

                'Honorarzone
                '-----------------------
                e.Graphics.DrawString("Honorarzone: ", FontSC, Brushes.Black, spalteLinks, zeileY)
                ' The zone label comes from Zonen indexed by the table's Zone value, so Zone must
                ' be a valid index into Zonen.
                e.Graphics.DrawString(
                    Honorartafeln(TafelCurrent).Zonen(Honorartafeln(TafelCurrent).Zone).Zone,
                    FontSC, Brushes.Black,
                    spalteBetrag, zeileY, StringFormatRight_)
                zeileY = zeileY + 16

                ' Honorarsatz
                ' --------------------------
                e.Graphics.DrawString("Honorarsatz: ", FontSC, Brushes.Black, spalteLinks, zeileY)
                ' HonorarsatzIndex is compared with bewertung members cast to Short. For the
                ' lowest and highest rate, the label depends on the class-level AusgabeGewaehlt,
                ' where 9 selects the 2021 wording. An index that matches no case prints nothing
                ' and does not move the cursor, so the input-value row moves up into its place.
                Select Case Honorartafeln(TafelCurrent).HonorarsatzIndex
                    Case CType(bewertung.Mindestsatz, Short)
                        If AusgabeGewaehlt = 9 Then
                            e.Graphics.DrawString("Basishonorarsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                            zeileY = zeileY + 16
                        Else
                            e.Graphics.DrawString("Mindestsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                            zeileY = zeileY + 16
                        End If
                    Case CType(bewertung.Viertelsatz, Short)
                        e.Graphics.DrawString("Viertelsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                        zeileY = zeileY + 16
                    Case CType(bewertung.Drittelsatz, Short)
                        e.Graphics.DrawString("Drittelsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                        zeileY = zeileY + 16
                    Case CType(bewertung.Mittelsatz, Short)   'Mittelsatz
                        e.Graphics.DrawString("Mittelsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                        zeileY = zeileY + 16
                    Case CType(bewertung.ZweiDrittelsatz, Short) 'ZweiDrittelsatz
                        e.Graphics.DrawString("Zweidrittelsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                        zeileY = zeileY + 16
                    Case CType(bewertung.DreiViertelsatz, Short)
                        e.Graphics.DrawString("Dreiviertelsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                        zeileY = zeileY + 16
                    Case CType(bewertung.Hoechstsatz, Short)   'Höchstsatz

                        If AusgabeGewaehlt = 9 Then
                            e.Graphics.DrawString("oberer Honorarsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                            zeileY = zeileY + 16
                        Else
                            e.Graphics.DrawString("Höchstsatz", FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                            zeileY = zeileY + 16
                        End If

                    ' For a freely chosen rate, the numeric Honorarsatz is shown. The percent
                    ' format multiplies by 100, so 0.375 prints as 37.50 %.
                    Case CType(bewertung.unbestimmt, Short)
                        e.Graphics.DrawString(
                        Format(Honorartafeln(TafelCurrent).Honorarsatz,
                         "#,##0.00 %"),
                        FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                        zeileY = zeileY + 16
                End Select

                'Eingangswert
                '--------------------------
                e.Graphics.DrawString(Honorartafeln(TafelCurrent).Eingangswert & ":", FontSC, Brushes.Black, spalteLinks, zeileY)
                ' The unit text is appended to the format pattern, so it appears as literal text
                ' after the number, provided it contains no custom format characters such as 0, #
                ' or %. The same applies to every Waehrung appended below.
                e.Graphics.DrawString(
                    Format(Honorartafeln(TafelCurrent).Eingangsangabe,
                    "#,##0.00" & Honorartafeln(TafelCurrent).Eingangseinheit),
                    FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                zeileY = zeileY + 16

                ' The asterisk points to the footnote on the calculation path, which is printed
                ' further down when PrintRechenweg is True.
                Select Case PrintRechenweg
                    Case False
                        e.Graphics.DrawString("Grundhonorar: ", FontSC, Brushes.Black, spalteLinks, zeileY)
                    Case True
                        e.Graphics.DrawString("Grundhonorar *: ", FontSC, Brushes.Black, spalteLinks, zeileY)
                End Select

                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).Grundhonorar,
                                        "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung),
                                        FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                ' Leistungsphasen, Bewertungstabelle
                zeileY = zeileY + 30
                e.Graphics.DrawString(txtLeistungen, FontBC, Brushes.Black, spalteLinks, zeileY)
                zeileY = zeileY + 20
                ' Grundhonorar aufbereiten
                Dim count As Single = 0

                ' Phases are numbered from 1 in collection order. Each row shows the rating, the
                ' maximum rating and the share of the base fee, computed here as Bewertung / 100 *
                ' Grundhonorar: a rating of 3 with a base fee of 250,000 prints 7,500.00.
                For Each phase As Leistungsphase In Honorartafeln(TafelCurrent).Leistungsphasen
                    count = count + 1
                    e.Graphics.DrawString(count & "   " & phase.Bezeichnung, FontSC, Brushes.Black, spalteLinks, zeileY)
                    e.Graphics.DrawString(Format(phase.Bewertung, sNKvH) & " v.H.",
                     FontSC, Brushes.Black, spalteBewertung, zeileY, StringFormatRight_)
                    e.Graphics.DrawString("von", FontSC, Brushes.Black, spalteVon, zeileY)
                    e.Graphics.DrawString(Format(phase.BewertungMax, sNKvH) &
                     " v.H.", FontSC, Brushes.Black, spalteMax, zeileY, StringFormatRight_)
                    e.Graphics.DrawString(Format(phase.Bewertung / 100 *
                                     Honorartafeln(TafelCurrent).Grundhonorar, "#,##0.00" &
                                     Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                    zeileY = zeileY + 16
                Next
                zeileY = zeileY + 5
                e.Graphics.DrawString("Bewertung : ", FontSC, Brushes.Black, spalteLinks, zeileY)

                ' The totals row prints Gesamtbewertung and GrundhonorarBewertet as the table
                ' stores them; they are not summed from the phase rows above.
                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).Gesamtbewertung, sNKvH) &
                    " v.H.", FontSC, Brushes.Black, spalteBewertung, zeileY, StringFormatRight_)

                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).GrundhonorarBewertet, "#,##0.00") &
                     Honorartafeln(TafelCurrent).Waehrung, FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)


                ' Sections are separated by 30, headings are followed by 20 and rows by 16. Layout
                ' depends only on these cursor moves, so a new row needs its own increment or it
                ' overprints the next one.
                zeileY = zeileY + 30

                e.Graphics.DrawString("Abminderungen und Erhöhungen", FontBC, Brushes.Black, spalteLinks, zeileY)

                'Umbauzuschlag
                '--------------------------
                zeileY = zeileY + 20

                'Umbauhonorar, berechnet
                '-------------------------
                e.Graphics.DrawString("Umbauzuschlag:", FontSC, Brushes.Black, spalteLinks, zeileY)

                ' Conversion and repetition rates are fractions shown as percentages in the
                ' maximum column (0.2 prints as 20.00 %). The amounts beside them are UmbauHonorar
                ' and WiederholungHonorar, as stored.
                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).UmbauUser, "#,##0.00 %"),
                       FontSC, Brushes.Black, spalteMax, zeileY, StringFormatRight_)

                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).UmbauHonorar, "#,##0.00" &
                    Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                zeileY = zeileY + 16

                e.Graphics.DrawString("Wiederholungen:", FontSC, Brushes.Black, spalteLinks, zeileY)

                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).WiederholungUser, "#,##0.00 %"),
                    FontSC, Brushes.Black, spalteMax, zeileY, StringFormatRight_)

                e.Graphics.DrawString(Format(Honorartafeln(TafelCurrent).WiederholungHonorar, "#,##0.00" &
                     Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)

                zeileY = zeileY + 30

                '###############
                '## Sonstiges ##
                '###############

                e.Graphics.DrawString("Sonstiges", FontBC, Brushes.Black, spalteLinks, zeileY)

                zeileY = zeileY + 20


                'Besondere Leistungen brutto -------------
                e.Graphics.DrawString("Besondere Leistungen:", FontSC, Brushes.Black, spalteLinks, zeileY)


                ' BesondereLeistungen, Zwischensumme and the totals below are class-level values
                ' rather than per-table values, but they are labelled with the current table's
                ' currency.
                e.Graphics.DrawString(Format(BesondereLeistungen, "#,##0.00" &
                Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)

                zeileY = zeileY + 16

                'Zwischensumme ------------------------------------
                e.Graphics.DrawString("Zwischensumme:", FontSC, Brushes.Black, spalteLinks, zeileY)

                e.Graphics.DrawString(Format(Zwischensumme, "#,##0.00" &
                Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                zeileY = zeileY + 16

                'Nebenkosten pauschal ------------------------------------

                If NKaufNachweis = True Then
                    ' When incidental costs are charged on proof, only the label is printed, with
                    ' no base, rate or amount.
                    e.Graphics.DrawString("Nebenkosten auf Nachweis", FontSC, Brushes.Black, spalteLinks, zeileY)
                Else
                    ' The base shown for the lump sum is the reduced base fee when special
                    ' services do not count towards incidental costs, and the subtotal otherwise.
                    ' The Nebenkosten amount is printed as stored and is not recomputed from this
                    ' base and Nebenkostensatz here.
                    Select Case BesondereLeistungenNebenkostenwirksam
                        Case False
                            e.Graphics.DrawString("Nebenkosten auf: " & Format(Honorartafeln(TafelCurrent).GrundhonorarGemindert,
                            "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteLinks, zeileY)
                        Case True
                            e.Graphics.DrawString("Nebenkosten auf: " & Format(Zwischensumme,
                         "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteLinks, zeileY)
                    End Select
                    ' Nebenkostensatz is a fraction, so 0.05 prints as 5.00 %.
                    e.Graphics.DrawString(Format(Nebenkostensatz, "#,##0.00 %"), FontSC, Brushes.Black, spalteMax, zeileY, StringFormatRight_)
                    e.Graphics.DrawString(Format(Nebenkosten, "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                End If

                zeileY = zeileY + 30

                '############################
                '## Gesamthonorar           #
                ' Gesamthonorar mit Zwischensumme, MwST, Brutto
                '############################


                e.Graphics.DrawString("Gesamthonorar", FontBC, Brushes.Black, spalteLinks, zeileY)
                zeileY = zeileY + 20

                ' Net fee, VAT and gross fee are read from properties; nothing is added or
                ' multiplied here.
                e.Graphics.DrawString("Nettohonorar:", FontSC, Brushes.Black, spalteLinks, zeileY)
                e.Graphics.DrawString(Format(Nettohonorar,
                 "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                zeileY = zeileY + 16

                ' Mehrwertsteuer errechnen
                ' ------------------------------------------

                e.Graphics.DrawString("Mehrwertsteuer:", FontSC, Brushes.Black, spalteLinks, zeileY)

                ' A VAT rate stored as 0.19 prints as 19.00 % in the maximum column.
                e.Graphics.DrawString(Format(Mehrwertsteuersatz, "#,##0.00 %"),
                     FontSC, Brushes.Black, spalteMax, zeileY, StringFormatRight_)


                e.Graphics.DrawString(Format(Mehrwertsteuer, "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)
                zeileY = zeileY + 16

                e.Graphics.DrawString("Bruttohonorar:", FontSC, Brushes.Black, spalteLinks, zeileY)

                e.Graphics.DrawString(Format(Bruttohonorar, "#,##0.00" & Honorartafeln(TafelCurrent).Waehrung), FontSC, Brushes.Black, spalteBetrag, zeileY, StringFormatRight_)


                ' The date is placed three row heights (48) below the gross fee row. It is printed
                ' in the small font, and only when PrintDate is True.
                If PrintDate Then
                    zeileY = zeileY + 16
                    zeileY = zeileY + 16
                    zeileY = zeileY + 16
                    e.Graphics.DrawString("Datum: " & Date.Today, FontSN, Brushes.Black, spalteLinks, zeileY)
                End If


                '###################
                '## Rechenweg      #
                '###################
                If PrintRechenweg Then
                    ' The footnote restates the interpolation using strings formatted from the
                    ' table's stored values; Minimum, Maximum and Grundhonorar are not
                    ' recalculated. The default indexer and ObererTafelwert are read at Zone for
                    ' the minimum and at Zone + 1 for the maximum, so Zone + 1 must also be a
                    ' valid index.
                    Dim curr As String = Honorartafeln(TafelCurrent).Waehrung
                    Dim zoneUnten1 As String = Format(Honorartafeln(TafelCurrent)(Honorartafeln(TafelCurrent).Zone), "#,##0.00")
                    Dim zoneUnten2 As String = Format(Honorartafeln(TafelCurrent)(Honorartafeln(TafelCurrent).Zone + 1), "#,##0.00")
                    Dim zoneOben As String = Format(Honorartafeln(TafelCurrent).ObererTafelwert(Honorartafeln(TafelCurrent).Zone), "#,##0.00")
                    Dim zoneOben2 As String = Format(Honorartafeln(TafelCurrent).ObererTafelwert(Honorartafeln(TafelCurrent).Zone + 1), "#,##0.00")
                    Dim Eingangswert As String = Format(Honorartafeln(TafelCurrent).Eingangsangabe, "#,##0.00")
                    Dim Grenze1 As String = Format(Honorartafeln(TafelCurrent).UntererEingangswert, "#,##0.00")
                    Dim Grenze2 As String = Format(Honorartafeln(TafelCurrent).ObererEingangswert, "#,##0.00")
                    Dim Minimum As String = Format(Honorartafeln(TafelCurrent).HonorarMindestsatz, "#,##0.00")
                    Dim Maximum As String = Format(Honorartafeln(TafelCurrent).HonorarHoechstsatz, "#,##0.00")
                    Dim Grundhonorar As String = Format(Honorartafeln(TafelCurrent).Grundhonorar, "#,##0.00")
                    Dim Satz As String = Format(Honorartafeln(TafelCurrent).Honorarsatz, "#,##0.00")
                    ' These widths measure the two numbers without the " - " between them, so they
                    ' are approximate. The numerator is centred over the fraction bar by shifting
                    ' it right by half the difference between the denominator width and its own
                    ' width.
                    Dim MaßstreckeMax1 = e.Graphics.MeasureString(zoneUnten1 & zoneOben, FontSSI).Width
                    Dim MaßstreckeMax2 = e.Graphics.MeasureString(zoneUnten2 & zoneOben2, FontSSI).Width
                    Dim maßstreckeDelta = e.Graphics.MeasureString(Grenze1 & Grenze2, FontSSI).Width
                    ' The equals sign sits 65 right of the border and the fraction bar starts 15
                    ' further on. The bar is maßstreckeDelta + 5 long, and the trailing text
                    ' begins 10 past the measured denominator width.
                    Dim startMaßstrecke As Integer = spalteLinks + 65
                    Dim endeMaßstrecke As Integer = startMaßstrecke + 15
                    Dim positionTextMin As Single = endeMaßstrecke + maßstreckeDelta + 10
                    'Minima

                    zeileY = zeileY + 60

                    ' Separator rule of 200 units that sets the footnote apart from the totals, 60
                    ' below the last printed row.
                    e.Graphics.DrawLine(Pens.Black, spalteLinks, zeileY, spalteLinks + 200, zeileY)
                    zeileY = zeileY + 16

                    e.Graphics.DrawString("*) Berechnung des Grundhonorars:",
                        FontSSI, Brushes.Black, spalteLinks, zeileY)


                    zeileY = zeileY + 16
                    zeileY = zeileY + 20
                    e.Graphics.DrawString("Mindestsatz", FontSSI, Brushes.Black, spalteLinks, zeileY)
                    e.Graphics.DrawString("=",
                   FontSSI, Brushes.Black, startMaßstrecke, zeileY)
                    ' The bar is drawn 6 below the row top, the numerator 8 above it and the
                    ' denominator 8 below it, which forms a stacked fraction.
                    e.Graphics.DrawLine(Pens.Black, endeMaßstrecke, zeileY + 6, endeMaßstrecke + maßstreckeDelta + 5, zeileY + 6)
                    e.Graphics.DrawString(zoneUnten1 & " - " & zoneOben,
                        FontSSI, Brushes.Black, endeMaßstrecke + (maßstreckeDelta - MaßstreckeMax1) / 2, zeileY - 8)
                    e.Graphics.DrawString(Grenze1 & " - " & Grenze2,
                       FontSSI, Brushes.Black, endeMaßstrecke, zeileY + 8)

                    ' The printed form is (zoneUnten1 - zoneOben) over (Grenze1 - Grenze2), times
                    ' (input - Grenze2), plus zoneOben, equals the stored minimum.
                    e.Graphics.DrawString("* (" & Eingangswert & " - " & Grenze2 & ") + " & zoneOben & " = " & Minimum & curr,
                    FontSSI, Brushes.Black, positionTextMin, zeileY)

                    ' Höchstsätze
                    zeileY = zeileY + 32
                    e.Graphics.DrawString("Höchstsatz", FontSSI, Brushes.Black, spalteLinks, zeileY)
                    e.Graphics.DrawString("=",
                            FontSSI, Brushes.Black, startMaßstrecke, zeileY)
                    e.Graphics.DrawLine(Pens.Black, endeMaßstrecke, zeileY + 6, endeMaßstrecke + maßstreckeDelta + 5, zeileY + 6)
                    e.Graphics.DrawString(zoneUnten2 & " - " & zoneOben2,
                           FontSSI, Brushes.Black, endeMaßstrecke + (maßstreckeDelta - MaßstreckeMax2) / 2, zeileY - 8)
                    e.Graphics.DrawString(Grenze1 & " - " & Grenze2,
                                  FontSSI, Brushes.Black, endeMaßstrecke, zeileY + 8)

                    ' The maximum row repeats the same layout with the table values at zone index
                    ' Zone + 1 and the same input bounds.
                    e.Graphics.DrawString("* (" & Eingangswert & " - " & Grenze2 & ") + " & zoneOben2 & " = " & Maximum & curr,
                    FontSSI, Brushes.Black, positionTextMin, zeileY)

                    'Grundhonorar
                    zeileY = zeileY + 32
                    e.Graphics.DrawString("Grundhonorar", FontSSI, Brushes.Black, spalteLinks, zeileY)
                    e.Graphics.DrawString("=",
                        FontSSI, Brushes.Black, startMaßstrecke, zeileY)
                    ' Worked example: with a minimum of 10,000.00, a maximum of 12,000.00 and Satz
                    ' 0.25, the row reads (12,000.00 - 10,000.00) * 0.25 + 10,000.00 = 10,500.00.
                    ' Satz is printed as a plain fraction, not as a percentage.
                    e.Graphics.DrawString("(" & Maximum & " - " & Minimum & ") * " & Satz & " + " & Minimum & " = " & Grundhonorar & curr,
                                                FontSSI, Brushes.Black, endeMaßstrecke, zeileY)
                End If

            Catch Ex As Exception
                ' Any exception while drawing ends the page with whatever was already drawn and
                ' shows only a generic message, without the exception's details. HasMorePages
                ' keeps its default of False, so each print job produces one page.
                MsgBox("Fehler bei der Druckausgabe")
            End Try
        End Using

        ' These run after the Using block has ended, whether drawing finished or failed inside the
        ' Try.
        FontTitelLarge.Dispose()
        FontBC.Dispose()
        FontSC.Dispose()
        FontSN.Dispose()
        FontSSI.Dispose()

    End Sub

#Region "Tafeln"

#Region "Tafeln 2021"


    ''' <summary>
    ''' Loads the 2021 tables by running the same twenty AddTafel2013 routines in the same order as
    ''' Load_2013. The two methods differ only in their error message.
    ''' </summary>
    Public Sub Load_2021()
        ' The rows are German number strings ("25.565" is 25565, "0,5" is 0.5), so they are read
        ' with the German culture whatever the thread's culture is.
        Dim Kultur As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo("de-DE")
        Try
            AddTafel2013_01()   'LPH 1-4
            AddTafel2013_02()   'LPH 5-7
            AddTafel2013_03()   'LPH 1-9
            AddTafel2013_04()   'LPH 1-8
            AddTafel2013_05()   'LPH 1
            AddTafel2013_06()   'LPH 1-4
            AddTafel2013_07()   'LPH 5-9
            AddTafel2013_08()   'LPH 1-9 Verkehrsanlagen
            AddTafel2013_09()   'LPH 1-4 Ingenieurbauwerke
            AddTafel2013_10()   'LPH 1-9 Ingenieurbauwerke
            AddTafel2013_11()
            AddTafel2013_12()   'LPH 1-4
            AddTafel2013_13()   'LPH 5-9 Anlage 14 Absatz 2
            AddTafel2013_14()   'LPH 5-9
            AddTafel2013_15()   'LPH 1-9
            AddTafel2013_16()   'LPH 1-4
            AddTafel2013_17()   'LPH 5-8
            AddTafel2013_18()   'LPH 1-9
            AddTafel2013_19()   'LPH 1-4 Ingenieurbauwerke/Verkehrsanlagen
            AddTafel2013_20()   'LPH 5-9 Ingenieurbauwerke/Verkehrsanlagen

            ' After the routines run, the class settings InterPolAufNull, EuroStattDM and AllowAHO
            ' are copied onto every table in Honorartafeln. That includes any tables present
            ' before this call, because the collection is not cleared in this method.
            For Each tafel As Honorartafel In Honorartafeln
                tafel.InterPolAufNull = InterPolAufNull
                tafel.EuroStattDM = EuroStattDM
                tafel.AllowAHO = AllowAHO
            Next


        Catch ex As Exception
            ' An exception in any AddTafel routine skips the remaining routines and the settings
            ' loop. Only a message is shown, and tables added before the failure stay in the
            ' collection.
            MsgBox("Fehler beim Laden der Tafeln 2021")
        Finally
            ' Restores the caller's culture whether loading succeeded or failed, so later
            ' formatting and parsing on this thread use it again.
            System.Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
    End Sub

#End Region '"Tafeln 2021

#Region "Tafeln 2013"

    ''' <summary>
    ''' Reads the German-formatted table rows under de-DE, as Load_2021 does, and restores the
    ''' previous culture in Finally.
    ''' </summary>
    Public Sub Load_2013()
        Dim Kultur As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo("de-DE")
        Try
            AddTafel2013_01()   'LPH 1-4
            AddTafel2013_02()   'LPH 5-7
            AddTafel2013_03()   'LPH 1-9
            AddTafel2013_04()   'LPH 1-8
            AddTafel2013_05()   'LPH 1
            AddTafel2013_06()   'LPH 1-4
            AddTafel2013_07()   'LPH 5-9
            AddTafel2013_08()   'LPH 1-9 Verkehrsanlagen
            AddTafel2013_09()   'LPH 1-4 Ingenieurbauwerke
            AddTafel2013_10()   'LPH 1-9 Ingenieurbauwerke
            AddTafel2013_11()
            AddTafel2013_12()   'LPH 1-4
            AddTafel2013_13()   'LPH 5-9 Anlage 14 Absatz 2
            AddTafel2013_14()   'LPH 5-9
            AddTafel2013_15()   'LPH 1-9
            AddTafel2013_16()   'LPH 1-4
            AddTafel2013_17()   'LPH 5-8
            AddTafel2013_18()   'LPH 1-9
            AddTafel2013_19()   'LPH 1-4 Ingenieurbauwerke/Verkehrsanlagen
            AddTafel2013_20()   'LPH 5-9 Ingenieurbauwerke/Verkehrsanlagen

            ' Copies the same three class settings onto every table, so changing one of those
            ' settings later has to be pushed to the tables again.
            For Each tafel As Honorartafel In Honorartafeln
                tafel.InterPolAufNull = InterPolAufNull
                tafel.EuroStattDM = EuroStattDM
                tafel.AllowAHO = AllowAHO
            Next


        Catch ex As Exception
            ' On failure the remaining routines and the settings loop are skipped, and only this
            ' message is shown.
            MsgBox("Fehler beim Laden der Tafeln 2013")
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
    End Sub

#End Region '"Tafeln 2013

#Region "Tafeln 2009"

    ''' <summary>
    ''' Builds the 2009 edition from eighteen AddTafel2009 routines, compared with twenty routines
    ''' for 2013 and 2021, under the same culture switch and restore.
    ''' </summary>
    Public Sub Load_2009()
        Dim Kultur As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo("de-DE")
        Try
            AddTafel2009_01()   'LPH 1-4
            AddTafel2009_02()   'LPH 5-7
            AddTafel2009_03()   'LPH 1-9
            AddTafel2009_04()   'LPH 1-8
            AddTafel2009_05()   'LPH 1
            AddTafel2009_06()   'LPH 1-4
            AddTafel2009_07()   'LPH 5-9
            AddTafel2009_08()   'LPH 1-9 Verkehrsanlagen
            AddTafel2009_09()   'LPH 1-9 Ingenieurbauwerke
            AddTafel2009_10()
            AddTafel2009_11()
            AddTafel2009_12()   'LPH 1-4
            AddTafel2009_13()   'LPH 5-9 Anlage 14 Absatz 2
            AddTafel2009_14()   'LPH 5-9
            AddTafel2009_15()
            AddTafel2009_16()   'Planung des Straßenentwässerungskanals
            AddTafel2009_17()   'LPH 1-4 Ingenieurbauwerke/Verkehrsanlagen
            AddTafel2009_18()   'LPH 5-9 Ingenieurbauwerke/Verkehrsanlagen

            ' Applies the class-level interpolation, currency and AHO settings to every table, as
            ' in the other Load methods.
            For Each tafel As Honorartafel In Honorartafeln
                tafel.InterPolAufNull = InterPolAufNull
                tafel.EuroStattDM = EuroStattDM
                tafel.AllowAHO = AllowAHO
            Next

        Catch ex As Exception
            ' An exception stops loading at the failing routine, and the tables added so far stay
            ' in Honorartafeln.
            MsgBox("Fehler beim Laden der Tafeln 2009")
        Finally
            ' Restores the previous culture even after an error.
            System.Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
    End Sub


#End Region '"Tafeln 2009

#End Region '"Tafeln


#End Region '"Methoden

End Class
