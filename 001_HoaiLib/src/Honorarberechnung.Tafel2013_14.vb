' Builds one fee table for environmental impact studies, keyed by area in hectares, and adds it to
' the class's mHonorartafeln list. It sets the table index, four work phases, three fee zones, a
' 2013 row set running up to 10.000 ha and an AHO row set that carries on to 30.000 ha. Areas and
' amounts are written as text in German notation, where the dot separates thousands. For example,
' "1.000" is a thousand hectares, and 10.176 is the first amount for 50 ha.
Imports System.Math
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Each call creates and adds a new table, so calling it twice puts two tables with index 14
    ''' into mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2013_14()
        Dim tafel As New Honorartafel("Anlage 1.1.2",
                                      "Umweltverträglichkeitsstudien",
                                      "Fläche",
                                      " ha",
                                      "", "",
                                      True)
        With tafel
            .Tafelindex = 14

#Region "Leistungsphasen 2013 bis 2020"

            'gekürzte Bezeichnung!
            With .Leistungsphasen
                ' The four phase shares add up to 100 (3 + 37 + 50 + 10). Each phase gets the same
                ' value in both numeric arguments.
                .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3.0, 3.0))
                .Add(New Leistungsphase("Grundlagenermittlung", 37.0, 37.0))
                .Add(New Leistungsphase("Vorläufige Fassung", 50.0, 50.0))
                .Add(New Leistungsphase("Abgestimmte Fassung", 10.0, 10.0))
            End With


            'Erzeugen Sie so viele Zonen, wie Sie brauchen...
            With .Zonen
                ' The zones are added in order I, II, III. Each fee row below has four amounts,
                ' one more than the number of zones.
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
            End With


            'Honorare 1.1 2013   (Honorartafel 1996)
            With .Honorarzeilen2013
                'Referenzzeile
                .Add(New Honorarzeile("50", "10.176", "12.862", "15.406", "18.091", 0.0, 0.0))                'ref
                'alle weiteren Zeilen
                .Add(New Honorarzeile("100", "14.972", "18.923", "22.666", "26.617", 0.0, 0.0))
                ' Areas rise from 50 to 10.000 ha, and the amounts rise in every column. For
                ' example, the outer amounts are 10.176 and 18.091 for 50 ha, and 14.972 and
                ' 26.617 for 100 ha.
                .Add(New Honorarzeile("150", "18.942", "23.940", "28.676", "33.674", 0.0, 0.0))
                .Add(New Honorarzeile("200", "22.454", "28.380", "33.994", "39.919", 0.0, 0.0))
                .Add(New Honorarzeile("300", "28.644", "36.203", "43.364", "50.923", 0.0, 0.0))
                .Add(New Honorarzeile("400", "34.117", "43.120", "51.649", "60.653", 0.0, 0.0))
                .Add(New Honorarzeile("500", "39.110", "49.431", "59.209", "69.530", 0.0, 0.0))
                .Add(New Honorarzeile("750", "50.211", "63.461", "76.014", "89.264", 0.0, 0.0))
                .Add(New Honorarzeile("1.000", "60.004", "75.838", "90.839", "106.674", 0.0, 0.0))
                .Add(New Honorarzeile("1.500", "77.182", "97.550", "116.846", "137.213", 0.0, 0.0))
                .Add(New Honorarzeile("2.000", "92.278", "116.629", "139.698", "164.049", 0.0, 0.0))
                .Add(New Honorarzeile("2.500", "105.963", "133.925", "160.416", "188.378", 0.0, 0.0))
                .Add(New Honorarzeile("3.000", "118.598", "149.895", "179.544", "210.841", 0.0, 0.0))
                .Add(New Honorarzeile("4.000", "141.533", "178.883", "214.266", "251.615", 0.0, 0.0))
                .Add(New Honorarzeile("5.000", "162.148", "204.937", "245.474", "288.263", 0.0, 0.0))
                .Add(New Honorarzeile("6.000", "182.186", "230.263", "275.810", "323.887", 0.0, 0.0))
                .Add(New Honorarzeile("7.000", "201.072", "254.133", "304.401", "357.461", 0.0, 0.0))
                .Add(New Honorarzeile("8.000", "218.466", "276.117", "330.734", "388.384", 0.0, 0.0))
                .Add(New Honorarzeile("9.000", "234.394", "296.247", "354.846", "416.700 ", 0.0, 0.0))
                ' This 10.000 ha row ends the 2013 set. It is repeated exactly as the reference
                ' row of the AHO set, so both sets meet at the same amounts.
                .Add(New Honorarzeile("10.000", "249.492", "315.330", "377.704", "443.542", 0.0, 0.0))
            End With

            ' The AHO rows go up in 1.000 ha steps to 20.000 ha and then in 2.000 ha steps to
            ' 30.000 ha. The first row marks where they join the 2013 set.
            With .Honorarzeilen2013AHO
                .Add(New Honorarzeile("10.000", "249.492", "315.330", "377.704", "443.542", 0.0, 0.0))  'ref
                .Add(New Honorarzeile("11.000", "265.228", "335.219", "401.526", "471.517", 0.0, 0.0))
                .Add(New Honorarzeile("12.000", "280.467", "354.480", "424.597", "498.609", 0.0, 0.0))
                .Add(New Honorarzeile("13.000", "295.265", "373.182", "446.998", "524.915", 0.0, 0.0))
                .Add(New Honorarzeile("14.000", "309.666", "391.383", "468.800", "550.517", 0.0, 0.0))
                .Add(New Honorarzeile("15.000", "323.709", "409.132", "490.060", "575.483", 0.0, 0.0))
                .Add(New Honorarzeile("16.000", "337.426", "426.469", "510.826", "599.869", 0.0, 0.0))
                .Add(New Honorarzeile("17.000", "350.845", "443.429", "531.140", "623.724", 0.0, 0.0))
                .Add(New Honorarzeile("18.000", "363.988", "460.041", "551.038", "647.090", 0.0, 0.0))
                .Add(New Honorarzeile("19.000", "376.877", "476.331", "570.550", "670.004", 0.0, 0.0))
                .Add(New Honorarzeile("20.000", "389.530", "492.322", "589.705", "692.497", 0.0, 0.0))
                .Add(New Honorarzeile("22.000", "414.187", "523.487", "627.034", "736.333", 0.0, 0.0))
                .Add(New Honorarzeile("24.000", "438.069", "553.670", "663.188", "778.789", 0.0, 0.0))
                .Add(New Honorarzeile("26.000", "461.261", "582.983", "698.298", "820.019", 0.0, 0.0))
                .Add(New Honorarzeile("28.000", "483.835", "611.513", "732.472", "860.150", 0.0, 0.0))
                .Add(New Honorarzeile("30.000", "505.849", "639.337", "765.799", "899.287", 0.0, 0.0))
            End With
#End Region

            ' The table is added only after its phases, zones and both row sets are filled, so it
            ' goes into the list complete.
            mHonorartafeln.Add(tafel)

        End With

    End Sub

End Class
