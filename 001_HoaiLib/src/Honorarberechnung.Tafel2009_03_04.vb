' Two private builders fill and register two fee tables, each with its phases, zones and rows in
' the 2009 rows collection, and append each to the shared mHonorartafeln list. In the first the
' rows run by area in hectares, in the second by units (" VE"). Each builder assembles the whole
' table locally and adds it to mHonorartafeln only as its last step, so the list never holds a
' half-filled table. Nothing in these builders checks whether the same table was already added.
Partial Public Class Honorarberechnung

#Region "Tafeln 2009"
    ''' <summary>
    ''' Builds table index 3 under "§ 28"; the label "Landschaftspfl. Begleitplan" also appears in
    ''' table 4's header.
    ''' </summary>
    Private Sub AddTafel2009_03()
        'Landschaftsplan
        Dim Tafel = New Honorartafel("§ 28", "Landschaftsplan", "Fläche", " ha", "Landschaftsplan", "Landschaftspfl. Begleitplan", True) With {.Tafelindex = 3}
        ' The four phase shares add up to 100 (3 + 37 + 50 + 10), the same split that table 4
        ' uses.
        With Tafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlagen", 37, 37))
            .Add(New Leistungsphase("Vorläufige Planfassung (Vorentwurf)", 50, 50))
            .Add(New Leistungsphase("Entwurf", 10, 10))
        End With
        ' Three zones here, and each row below carries four non-zero amounts, one more than the
        ' zone count; the last two constructor arguments stay 0.
        With Tafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With
        ' Rows rise by hectare value, from 1.000 to 15.000, in steps of 300, then 500, then 1.000.
        ' Amounts are strings in German digit grouping and grow from left to right, e.g. 1.000 ha
        ' runs from 12.632 to 20.214.
        With Tafel.Honorarzeilen2009
            .Add(New Honorarzeile("1.000", "12.632", "15.157", "17.688", "20.214", 0, 0))
            .Add(New Honorarzeile("1.300", "15.321", "18.385", "21.451", "24.516", 0, 0))
            .Add(New Honorarzeile("1.600", "18.257", "21.907", "25.551", "29.201", 0, 0))
            .Add(New Honorarzeile("1.900", "20.765", "24.921", "29.072", "33.228", 0, 0))
            .Add(New Honorarzeile("2.200", "23.104", "27.728", "32.344", "36.968", 0, 0))
            .Add(New Honorarzeile("2.500", "25.264", "30.315", "35.371", "40.422", 0, 0))
            .Add(New Honorarzeile("3.000", "28.593", "34.313", "40.028", "45.747", 0, 0))
            .Add(New Honorarzeile("3.500", "31.782", "38.138", "44.493", "50.849", 0, 0))
            .Add(New Honorarzeile("4.000", "34.836", "41.804", "48.773", "55.741", 0, 0))
            .Add(New Honorarzeile("4.500", "37.761", "45.315", "52.862", "60.415", 0, 0))
            .Add(New Honorarzeile("5.000", "40.550", "48.661", "56.766", "64.876", 0, 0))
            .Add(New Honorarzeile("5.500", "43.194", "51.833", "60.471", "69.111", 0, 0))
            .Add(New Honorarzeile("6.000", "45.714", "54.858", "63.998", "73.143", 0, 0))
            .Add(New Honorarzeile("6.500", "48.099", "57.721", "67.339", "76.962", 0, 0))
            .Add(New Honorarzeile("7.000", "50.354", "60.421", "70.488", "80.555", 0, 0))
            .Add(New Honorarzeile("7.500", "52.507", "63.008", "73.509", "84.009", 0, 0))
            .Add(New Honorarzeile("8.000", "54.572", "65.489", "76.399", "87.316", 0, 0))
            .Add(New Honorarzeile("8.500", "56.551", "67.861", "79.173", "90.483", 0, 0))
            .Add(New Honorarzeile("9.000", "58.441", "70.128", "81.810", "93.497", 0, 0))
            .Add(New Honorarzeile("9.500", "60.235", "72.282", "84.329", "96.377", 0, 0))
            .Add(New Honorarzeile("10.000", "61.945", "74.335", "86.720", "99.110", 0, 0))
            .Add(New Honorarzeile("11.000", "65.179", "78.216", "91.253", "104.290", 0, 0))
            .Add(New Honorarzeile("12.000", "68.334", "81.995", "95.663", "109.324", 0, 0))
            .Add(New Honorarzeile("13.000", "71.382", "85.663", "99.936", "114.216", 0, 0))
            .Add(New Honorarzeile("14.000", "74.352", "89.222", "104.093", "118.963", 0, 0))
            .Add(New Honorarzeile("15.000", "77.226", "92.671", "108.120", "123.564", 0, 0))
        End With
        ' Registers the finished table only after phases, zones and rows are in place.
        mHonorartafeln.Add(Tafel)
    End Sub

    ''' <summary>
    ''' Builds table index 4 under "§ 29" with the same phase split as table 3 but only two zones.
    ''' </summary>
    Private Sub AddTafel2009_04()
        'Grunordnungsplan
        Dim tafel = New Honorartafel("§ 29", "Grünordnungsplan", "Verrechnungseinheiten", " VE", "Grünordnungsplan", "Landschaftspfl. Begleitplan", True) With {.Tafelindex = 4}
        With tafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlagen", 37, 37))
            .Add(New Leistungsphase("Vorläufige Planfassung (Vorentwurf)", 50, 50))
            .Add(New Leistungsphase("Entwurf", 10, 10))
        End With
        ' With two zones, each row below has three non-zero amounts, again one more than the
        ' zones, and the last three arguments are 0.
        With tafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
        End With
        ' Rows ascend from 1.500 to 1.000.000 units in uneven steps. For example, 20.000 units
        ' gives 17.435, 21.794 and 26.147, each amount larger than the one before.
        With tafel.Honorarzeilen2009
            .Add(New Honorarzeile("1.500", "1.895", "2.368", "2.840", 0, 0, 0))
            .Add(New Honorarzeile("5.000", "6.316", "7.897", "9.477", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "10.483", "13.110", "15.731", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "17.435", "21.794", "26.147", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "28.295", "35.371", "42.440", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "35.618", "44.527", "53.430", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "42.440", "53.053", "63.666", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "48.003", "60.005", "72.002", 0, 0, 0))
            .Add(New Honorarzeile("150.000", "66.321", "82.900", "99.475", 0, 0, 0))
            .Add(New Honorarzeile("200.000", "83.368", "104.211", "125.055", 0, 0, 0))
            .Add(New Honorarzeile("250.000", "101.056", "126.320", "151.578", 0, 0, 0))
            .Add(New Honorarzeile("300.000", "117.473", "146.848", "176.218", 0, 0, 0))
            .Add(New Honorarzeile("350.000", "132.630", "165.791", "198.950", 0, 0, 0))
            .Add(New Honorarzeile("400.000", "146.528", "183.163", "219.794", 0, 0, 0))
            .Add(New Honorarzeile("450.000", "159.159", "198.950", "238.736", 0, 0, 0))
            .Add(New Honorarzeile("500.000", "170.526", "213.164", "255.795", 0, 0, 0))
            .Add(New Honorarzeile("600.000", "193.265", "241.582", "289.900", 0, 0, 0))
            .Add(New Honorarzeile("700.000", "216.640", "270.795", "324.950", 0, 0, 0))
            .Add(New Honorarzeile("800.000", "242.527", "303.162", "363.791", 0, 0, 0))
            .Add(New Honorarzeile("900.000", "267.161", "333.955", "400.742", 0, 0, 0))
            .Add(New Honorarzeile("1.000.000", "290.530", "363.161", "435.793", 0, 0, 0))
        End With
        ' Appended after table 3 when the methods are called in that order, matching the
        ' Tafelindex sequence 3 then 4.
        mHonorartafeln.Add(tafel)
    End Sub
#End Region
End Class
