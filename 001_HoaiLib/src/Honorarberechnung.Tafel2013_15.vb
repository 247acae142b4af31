' Builds fee table 15 (Anlage 1.2.3, heat protection and energy balancing) and appends it to the
' shared mHonorartafeln collection. AddTafel2013_15 creates the table, then fills its phase list,
' its zone list and two lists of fee rows, and ends with a single Add, so all data for this table
' lives in this one method. The rows hold their cost and amount values as strings with dots
' grouping thousands, and any conversion of those strings is left to the Honorarzeile type and the
' code that reads the table.
Partial Public Class Honorarberechnung

#Region "Tafeln"

    ''' <summary>
    ''' Creates a new table object on each call, and its only effect outside the method is the final
    ''' addition to mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2013_15()
        'Tafel 15: Wärmeschutz + Energiebilanzierung
        Dim tafel15 As New Honorartafel("Anlage 1.2.3", "Wärmeschutz und Energiebilanzierung", "Anrechenbare Kosten", " €", "", "", True) With {
            .Tafelindex = 15}
        ' Seven phases are added in order, and the first number of each pair adds up to 100 across
        ' them (3 + 20 + 40 + 6 + 27 + 2 + 2); the second number of each pair does too.
        With tafel15.Leistungsphasen
            .Add(New Leistungsphase("Grundlagenermittlung", 3, 3))
            .Add(New Leistungsphase("Mitwirken bei der Vorplanung", 20, 20))
            .Add(New Leistungsphase("Mitwirken bei der Entwurfsplanung", 40, 40))
            .Add(New Leistungsphase("Mitwirken bei der Genehmigungsplanung", 6, 6))
            .Add(New Leistungsphase("Mitwirken bei der Ausführungsplanung", 27, 27))
            .Add(New Leistungsphase("Mitwirken bei der Vorbereitung der Vergabe", 2, 2))
            .Add(New Leistungsphase("Mitwirken bei der Vergabe", 2, 2))
        End With
        With tafel15.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With
        ' Rows rise by cost from 250.000 to 25.000.000 € in uneven steps, 25.000 at the start and
        ' 5.000.000 at the top, and every amount column rises with them; for example, the first
        ' amount grows from 1.757 at 250.000 to 26.056 at 25.000.000.
        With tafel15.Honorarzeilen2013
            .Add(New Honorarzeile("250.000", "1.757", "2.023", "2.395", "2.928", "3.300", "3.566"))
            .Add(New Honorarzeile("275.000", "1.789", "2.061", "2.440", "2.982", "3.362", "3.633"))
            .Add(New Honorarzeile("300.000", "1.821", "2.097", "2.484", "3.036", "3.422", "3.698"))
            .Add(New Honorarzeile("350.000", "1.883", "2.168", "2.567", "3.138", "3.537", "3.822"))
            .Add(New Honorarzeile("400.000", "1.941", "2.235", "2.647", "3.235", "3.646", "3.941"))
            .Add(New Honorarzeile("500.000", "2.049", "2.359", "2.793", "3.414", "3.849", "4.159"))
            .Add(New Honorarzeile("600.000", "2.146", "2.471", "2.926", "3.576", "4.031", "4.356"))
            .Add(New Honorarzeile("750.000", "2.273", "2.617", "3.099", "3.788", "4.270", "4.614"))
            .Add(New Honorarzeile("1.000.000", "2.440", "2.809", "3.327", "4.066", "4.583", "4.953"))
            .Add(New Honorarzeile("1.250.000", "2.748", "3.164", "3.747", "4.579", "5.162", "5.579"))
            .Add(New Honorarzeile("1.500.000", "3.050", "3.512", "4.159", "5.083", "5.730", "6.192"))
            .Add(New Honorarzeile("2.000.000", "3.639", "4.190", "4.962", "6.065", "6.837", "7.388"))
            .Add(New Honorarzeile("2.500.000", "4.213", "4.851", "5.745", "7.022", "7.916", "8.554"))
            .Add(New Honorarzeile("3.500.000", "5.329", "6.136", "7.266", "8.881", "10.012", "10.819"))
            .Add(New Honorarzeile("5.000.000", "6.944", "7.996", "9.469", "11.573", "13.046", "14.098"))
            .Add(New Honorarzeile("7.500.000", "9.532", "10.977", "12.999", "15.887", "17.909", "19.354"))
            .Add(New Honorarzeile("10.000.000", "12.033", "13.856", "16.408", "20.055", "22.607", "24.430"))
            .Add(New Honorarzeile("15.000.000", "16.856", "19.410", "22.986", "28.094", "31.670", "34.224"))
            .Add(New Honorarzeile("20.000.000", "21.516", "24.776", "29.339", "35.859", "40.423", "43.683"))
            .Add(New Honorarzeile("25.000.000", "26.056", "30.004", "35.531", "43.427", "48.954", "52.902"))
        End With
        ' This second row list starts at 25.000.000, where the first list ends, and continues in
        ' even steps of 5.000.000 up to 100.000.000. Its 25.000.000 row differs from the last row
        ' above (34.655 against 26.056 in the first amount column), so the two lists are separate
        ' data rather than one continued table.
        With tafel15.Honorarzeilen2013AHO
            .Add(New Honorarzeile("25.000.000", "34.655", "39.905", "47.256", "57.758", "65.109", "70.360"))
            .Add(New Honorarzeile("30.000.000", "40.571", "46.718", "55.324", "67.618", "76.224", "82.371"))
            .Add(New Honorarzeile("35.000.000", "46.387", "53.415", "63.255", "77.311", "87.151", "94.179"))
            .Add(New Honorarzeile("40.000.000", "49.375", "56.856", "67.330", "82.292", "92.766", "100.247"))
            .Add(New Honorarzeile("45.000.000", "54.736", "63.030", "74.640", "91.227", "102.838", "111.131"))
            .Add(New Honorarzeile("50.000.000", "60.037", "69.133", "81.868", "100.061", "112.796", "121.892"))
            .Add(New Honorarzeile("55.000.000", "65.283", "75.174", "89.022", "108.805", "122.653", "132.544"))
            .Add(New Honorarzeile("60.000.000", "70.481", "81.160", "96.110", "117.468", "132.419", "143.098"))
            .Add(New Honorarzeile("65.000.000", "75.635", "87.095", "103.139", "126.058", "142.102", "153.562"))
            .Add(New Honorarzeile("70.000.000", "80.748", "92.983", "110.112", "134.581", "151.709", "163.944"))
            .Add(New Honorarzeile("75.000.000", "85.825", "98.829", "117.034", "143.042", "161.247", "174.251"))
            .Add(New Honorarzeile("80.000.000", "90.867", "104.635", "123.909", "151.445", "170.720", "184.487"))
            .Add(New Honorarzeile("85.000.000", "95.877", "110.404", "130.741", "159.795", "180.132", "194.659"))
            .Add(New Honorarzeile("90.000.000", "100.857", "116.138", "137.532", "168.095", "189.489", "204.770"))
            .Add(New Honorarzeile("95.000.000", "105.809", "121.840", "144.285", "176.348", "198.792", "214.824"))
            .Add(New Honorarzeile("100.000.000", "110.734", "127.512", "151.001", "184.557", "208.046", "224.823"))
        End With
        ' The table is added only after all of its lists are filled, so the collection receives it
        ' complete.
        mHonorartafeln.Add(tafel15)
    End Sub

#End Region 'Tafeln

End Class
