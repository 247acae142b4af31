Option Strict On
Option Explicit On

Partial Public Class Honorarberechnung

#Region "Bauakustik 2013"

    ''' <summary>
    ''' Builds one fee table in full, filling its phases, zones, main rows and AHO rows in turn, and
    ''' adds it to mHonorartafeln only at the end, so if any CDbl call throws, the table is never
    ''' added.
    ''' </summary>
    Private Sub AddTafel2013_16()
        Dim tafel As New Honorartafel("Anlage 1.2.4", "Bauakustik", "Anrechenbare Kosten", " €", "", "", True)
        ' The value 16 matches the _16 suffix of the method name; nothing in this method checks
        ' whether another table already uses index 16.
        tafel.Tafelindex = 16

        ' Leistungsphasen
        With tafel.Leistungsphasen
            ' The phase shares 3 + 20 + 40 + 6 + 27 + 2 + 2 add up to 100, so a change to one
            ' share must be balanced by another.
            .Add(New Leistungsphase("Grundlagenermittlung", 3, 3))
            ' Each phase passes the same number twice, so both values are equal throughout this
            ' table; editing a share means changing both arguments to keep that pattern.
            .Add(New Leistungsphase("Mitwirken bei der Vorplanung", 20, 20))
            .Add(New Leistungsphase("Mitwirken bei der Entwurfsplanung", 40, 40))
            .Add(New Leistungsphase("Mitwirken bei der Genehmigungsplanung", 6, 6))
            .Add(New Leistungsphase("Mitwirken bei der Ausführungsplanung", 27, 27))
            .Add(New Leistungsphase("Mitwirken bei der Vorbereitung der Vergabe", 2, 2))
            .Add(New Leistungsphase("Mitwirken bei der Vergabe", 2, 2))
        End With

        ' Honorarzonen
        With tafel.Zonen
            ' Zones are added in the order I, II, III, and that collection order is the only
            ' ordering this code gives them.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        ' Honorarzeilen
        With tafel.Honorarzeilen2013
            ' Under a culture with "." as the thousands separator, such as de-DE, CDbl reads
            ' "250.000" as 250000 and "1.729" as 1729. Under the invariant or en-US culture the
            ' same text becomes 250.0 and 1.729, and "1.000.000" throws an InvalidCastException.
            ' Every figure in this table depends on that parsing.
            .Add(New Honorarzeile(CDbl("250.000"), CDbl("1.729"), CDbl("1.985"), CDbl("2.284"), CDbl("2.625"), 0, 0))
            ' Rows are added in rising cost order, and every column rises with cost. From 250000
            ' to 275000 the first value grows from 1729 to 1840, a step of 111. A new row belongs
            ' between its neighbours to keep that order.
            .Add(New Honorarzeile(CDbl("275.000"), CDbl("1.840"), CDbl("2.113"), CDbl("2.431"), CDbl("2.794"), 0, 0))
            .Add(New Honorarzeile(CDbl("300.000"), CDbl("1.948"), CDbl("2.237"), CDbl("2.574"), CDbl("2.959"), 0, 0))
            .Add(New Honorarzeile(CDbl("350.000"), CDbl("2.156"), CDbl("2.475"), CDbl("2.847"), CDbl("3.273"), 0, 0))
            .Add(New Honorarzeile(CDbl("400.000"), CDbl("2.353"), CDbl("2.701"), CDbl("3.108"), CDbl("3.573"), 0, 0))
            .Add(New Honorarzeile(CDbl("500.000"), CDbl("2.724"), CDbl("3.127"), CDbl("3.598"), CDbl("4.136"), 0, 0))
            .Add(New Honorarzeile(CDbl("600.000"), CDbl("3.069"), CDbl("3.524"), CDbl("4.055"), CDbl("4.661"), 0, 0))
            .Add(New Honorarzeile(CDbl("750.000"), CDbl("3.553"), CDbl("4.080"), CDbl("4.694"), CDbl("5.396"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.000.000"), CDbl("4.291"), CDbl("4.927"), CDbl("5.669"), CDbl("6.516"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.250.000"), CDbl("4.968"), CDbl("5.704"), CDbl("6.563"), CDbl("7.544"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.500.000"), CDbl("5.599"), CDbl("6.429"), CDbl("7.397"), CDbl("8.503"), 0, 0))
            .Add(New Honorarzeile(CDbl("2.000.000"), CDbl("6.763"), CDbl("7.765"), CDbl("8.934"), CDbl("10.270"), 0, 0))
            .Add(New Honorarzeile(CDbl("2.500.000"), CDbl("7.830"), CDbl("8.990"), CDbl("10.343"), CDbl("11.890"), 0, 0))
            .Add(New Honorarzeile(CDbl("3.500.000"), CDbl("9.766"), CDbl("11.213"), CDbl("12.901"), CDbl("14.830"), 0, 0))
            .Add(New Honorarzeile(CDbl("5.000.000"), CDbl("12.345"), CDbl("14.174"), CDbl("16.307"), CDbl("18.746"), 0, 0))
            .Add(New Honorarzeile(CDbl("7.500.000"), CDbl("16.114"), CDbl("18.502"), CDbl("21.287"), CDbl("24.470"), 0, 0))
            .Add(New Honorarzeile(CDbl("10.000.000"), CDbl("19.470"), CDbl("22.354"), CDbl("25.719"), CDbl("29.565"), 0, 0))
            .Add(New Honorarzeile(CDbl("15.000.000"), CDbl("25.422"), CDbl("29.188"), CDbl("33.582"), CDbl("38.604"), 0, 0))
            .Add(New Honorarzeile(CDbl("20.000.000"), CDbl("30.722"), CDbl("35.273"), CDbl("40.583"), CDbl("46.652"), 0, 0))
            ' The main table ends here. Its twenty rows span 250000 to 25000000 in uneven steps,
            ' for example 250000, 275000, 300000 and then 350000.
            .Add(New Honorarzeile(CDbl("25.000.000"), CDbl("35.585"), CDbl("40.857"), CDbl("47.008"), CDbl("54.037"), 0, 0))
        End With
        ' AHO
        With tafel.Honorarzeilen2013AHO
            ' This first AHO row repeats the last main row exactly: 25000000 with 35585, 40857,
            ' 47008 and 54037. The two tables therefore meet at the same point, and a change to
            ' one copy has to be made to the other as well.
            .Add(New Honorarzeile(CDbl("25.000.000"), CDbl("35.585"), CDbl("40.857"), CDbl("47.008"), CDbl("54.037"), 0, 0))
            ' From here the AHO costs rise in even steps of 5000000, which gives sixteen rows from
            ' 25000000 to 100000000.
            .Add(New Honorarzeile(CDbl("30.000.000"), CDbl("40.127"), CDbl("46.072"), CDbl("53.007"), CDbl("60.933"), 0, 0))
            .Add(New Honorarzeile(CDbl("35.000.000"), CDbl("44.418"), CDbl("50.998"), CDbl("58.675"), CDbl("67.449"), 0, 0))
            .Add(New Honorarzeile(CDbl("40.000.000"), CDbl("48.505"), CDbl("55.691"), CDbl("64.075"), CDbl("73.656"), 0, 0))
            .Add(New Honorarzeile(CDbl("45.000.000"), CDbl("52.423"), CDbl("60.190"), CDbl("69.251"), CDbl("79.606"), 0, 0))
            .Add(New Honorarzeile(CDbl("50.000.000"), CDbl("56.196"), CDbl("64.522"), CDbl("74.235"), CDbl("85.335"), 0, 0))
            .Add(New Honorarzeile(CDbl("55.000.000"), CDbl("59.844"), CDbl("68.710"), CDbl("79.053"), CDbl("90.874"), 0, 0))
            .Add(New Honorarzeile(CDbl("60.000.000"), CDbl("63.381"), CDbl("72.771"), CDbl("83.726"), CDbl("96.246"), 0, 0))
            .Add(New Honorarzeile(CDbl("65.000.000"), CDbl("66.820"), CDbl("76.720"), CDbl("88.269"), CDbl("101.468"), 0, 0))
            .Add(New Honorarzeile(CDbl("70.000.000"), CDbl("70.171"), CDbl("80.567"), CDbl("92.695"), CDbl("106.556"), 0, 0))
            .Add(New Honorarzeile(CDbl("75.000.000"), CDbl("73.442"), CDbl("84.323"), CDbl("97.017"), CDbl("111.524"), 0, 0))
            .Add(New Honorarzeile(CDbl("80.000.000"), CDbl("76.641"), CDbl("87.995"), CDbl("101.242"), CDbl("116.381"), 0, 0))
            .Add(New Honorarzeile(CDbl("85.000.000"), CDbl("79.773"), CDbl("91.591"), CDbl("105.379"), CDbl("121.137"), 0, 0))
            .Add(New Honorarzeile(CDbl("90.000.000"), CDbl("82.843"), CDbl("95.117"), CDbl("109.435"), CDbl("125.799"), 0, 0))
            .Add(New Honorarzeile(CDbl("95.000.000"), CDbl("85.857"), CDbl("98.577"), CDbl("113.416"), CDbl("130.376"), 0, 0))
            ' The AHO table ends at 100000000 with 88818, 101976, 117328 and 134872. A cost above
            ' this has no row in either table built here.
            .Add(New Honorarzeile(CDbl("100.000.000"), CDbl("88.818"), CDbl("101.976"), CDbl("117.328"), CDbl("134.872"), 0, 0))
        End With

        ' mHonorartafeln must already be created before this runs, or this line throws a
        ' NullReferenceException.
        mHonorartafeln.Add(tafel)

    End Sub

#End Region

End Class
