' Builds one fee table for landscape plans measured by area in hectares and appends it to the
' class-level mHonorartafeln list. The single method fills four phases, three zones and two row
' lists before adding the table. The first row list runs from 1.000 to 15.000 and the second from
' 15.000 to 30.000. The table is added to mHonorartafeln only after it is fully populated.
Partial Public Class Honorarberechnung


    ''' <summary>
    ''' Each call creates a new table and appends it, so calling this method twice leaves two
    ''' separate entries with Tafelindex 3 in mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2013_03()
        ' Tafelindex is set through the object initializer, so the table carries index 3 before
        ' any of its collections are filled.
        Dim tDefaultTafel As New Honorartafel("§ 28", "Landschaftspläne", "Fläche", " ha", "", "", True) With {.Tafelindex = 3}
        ' The two numbers given to the four phases sum to 100 in both positions: 3 + 37 + 50 + 10
        ' = 100.
        With tDefaultTafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlagen", 37, 37))
            .Add(New Leistungsphase("Vorläufige Fassung", 50, 50))
            .Add(New Leistungsphase("Abgestimmte Fassung", 10, 10))
        End With
        With tDefaultTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With
        ' 2013-03
        With tDefaultTafel.Honorarzeilen2013
            ' Rows are added in ascending order of their first string, with steps growing from 250
            ' to 500 to 1.000. Within each row, the four following amounts rise from left to
            ' right, for example 23.403 < 27.963 < 32.826 < 37.385.
            .Add(New Honorarzeile("1.000", "23.403", "27.963", "32.826", "37.385", 0, 0))
            .Add(New Honorarzeile("1.250", "26.560", "31.735", "37.254", "42.428", 0, 0))
            .Add(New Honorarzeile("1.500", "29.445", "35.182", "41.300", "47.036", 0, 0))
            .Add(New Honorarzeile("1.750", "32.119", "38.375", "45.049", "51.306", 0, 0))
            .Add(New Honorarzeile("2.000", "34.620", "41.364", "48.558", "55.302", 0, 0))
            .Add(New Honorarzeile("2.500", "39.212", "46.851", "54.999", "62.638", 0, 0))
            .Add(New Honorarzeile("3.000", "43.374", "51.824", "60.837", "69.286", 0, 0))
            .Add(New Honorarzeile("3.500", "47.199", "56.393", "66.201", "75.396", 0, 0))
            .Add(New Honorarzeile("4.000", "50.747", "60.633", "71.178", "81.064", 0, 0))
            .Add(New Honorarzeile("5.000", "57.180", "68.319", "80.200", "91.339", 0, 0))
            .Add(New Honorarzeile("6.000", "63.562", "75.944", "89.151", "101.533", 0, 0))
            .Add(New Honorarzeile("7.000", "69.505", "83.045", "97.487", "111.027", 0, 0))
            .Add(New Honorarzeile("8.000", "75.095", "89.724", "105.329", "119.958", 0, 0))
            .Add(New Honorarzeile("9.000", "80.394", "96.055", "112.761", "128.422", 0, 0))
            .Add(New Honorarzeile("10.000", "85.445", "102.090", "119.845", "136.490", 0, 0))
            .Add(New Honorarzeile("11.000", "89.986", "107.516", "126.214", "143.744", 0, 0))
            .Add(New Honorarzeile("12.000", "94.309", "112.681", "132.278", "150.650", 0, 0))
            .Add(New Honorarzeile("13.000", "98.438", "117.615", "138.069", "157.246", 0, 0))
            .Add(New Honorarzeile("14.000", "102.392", "122.339", "143.615", "163.562", 0, 0))
            .Add(New Honorarzeile("15.000", "106.187", "126.873", "148.938", "169.623", 0, 0))
        End With

        ' This list opens with the same 15.000 row, identical in every value, that closes
        ' Honorarzeilen2013. The two lists therefore meet at that point, and this one continues in
        ' steps of 1.000 up to 30.000.
        With tDefaultTafel.Honorarzeilen2013AHO
            .Add(New Honorarzeile("15.000", "106.187", "126.873", "148.938", "169.623", 0, 0))
            .Add(New Honorarzeile("16.000", "110.204", "131.673", "154.572", "176.041", 0, 0))
            .Add(New Honorarzeile("17.000", "114.113", "136.343", "160.055", "182.285", 0, 0))
            .Add(New Honorarzeile("18.000", "117.922", "140.894", "165.398", "188.370", 0, 0))
            .Add(New Honorarzeile("19.000", "121.640", "145.336", "170.612", "194.308", 0, 0))
            .Add(New Honorarzeile("20.000", "125.272", "149.675", "175.706", "200.109", 0, 0))
            .Add(New Honorarzeile("21.000", "128.824", "153.920", "180.689", "205.784", 0, 0))
            .Add(New Honorarzeile("22.000", "132.303", "158.076", "185.568", "211.341", 0, 0))
            .Add(New Honorarzeile("23.000", "135.712", "162.149", "190.349", "216.786", 0, 0))
            .Add(New Honorarzeile("24.000", "139.056", "166.144", "195.039", "222.128", 0, 0))
            .Add(New Honorarzeile("25.000", "142.338", "170.066", "199.643", "227.371", 0, 0))
            .Add(New Honorarzeile("26.000", "145.562", "173.919", "204.165", "232.522", 0, 0))
            .Add(New Honorarzeile("27.000", "148.732", "177.705", "208.611", "237.584", 0, 0))
            .Add(New Honorarzeile("28.000", "151.849", "181.430", "212.983", "242.564", 0, 0))
            .Add(New Honorarzeile("29.000", "154.917", "185.095", "217.286", "247.464", 0, 0))
            .Add(New Honorarzeile("30.000", "157.937", "188.704", "221.522", "252.289", 0, 0))
        End With
        mHonorartafeln.Add(tDefaultTafel)

    End Sub



End Class
