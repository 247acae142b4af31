' Builds one fee table for plans measured by area in hectares and registers it with the enclosing
' Honorarberechnung. The table gets four service phases, three zones and two sets of rows. The
' base set runs from 5 to 10.000 ha, and the AHO set starts again at 10.000 and continues to
' 30.000 ha. Each row pairs an area with four amounts, all given as strings in German number
' format. Everything is filled in before the finished table is appended to mHonorartafeln at the
' end.
Option Explicit On

Partial Public Class Honorarberechnung

    '#############################################################################################################################################################################
    '############################################   M I T   2 0 1 3   T A F E L N   ##############################################################################################
    '#############################################################################################################################################################################


    Private Sub AddTafel2013_07()
        Dim tafel As Honorartafel

        tafel = New Honorartafel("§ 32", "Pflege- und Entwicklungspläne", "Fläche", " ha", "", "", True)
        ' The index is set right after construction, so the table already carries 7 when it is
        ' filled and registered.
        tafel.Tafelindex = 7

        ' Phases are added in order. Each phase gets the same value for minimum and maximum, so
        ' its share is fixed, and the four shares add up exactly: 3 + 37 + 50 + 10 = 100 percent.
        Dim lphasen = tafel.Leistungsphasen

        'MinPrz MaxPrz
        lphasen.Add(New Leistungsphase("Zusammenstellen der Ausgangsbedingungen" _
                                       , 3.0# _
                                       , 3.0#))
        lphasen.Add(New Leistungsphase("Ermitteln der Planungsgrundlage" _
                                       , 37.0# _
                                       , 37.0#))
        lphasen.Add(New Leistungsphase("Vorläufige Fassung" _
                                       , 50.0# _
                                       , 50.0#))
        lphasen.Add(New Leistungsphase("Abgestimmte Fassung" _
                                       , 10.0# _
                                       , 10.0#))


        Dim zonen = tafel.Zonen
        zonen.Add(New Honorarzone("I"))
        zonen.Add(New Honorarzone("II"))
        zonen.Add(New Honorarzone("III"))

        ' Rows are listed in ascending order of area. The area string uses a dot as thousands
        ' separator, as the trailing comments show: "1.000" is annotated 1000,0, with a comma for
        ' decimals.
        Dim zeilen As List(Of Honorarzeile) = tafel.Honorarzeilen2013


        ' Example: at 5 ha the four amounts are 3.852, 7.704, 11.556 and 15.408. In this row the
        ' later columns are exactly the first one times 2, 3 and 4 (3.852 x 3 = 11.556).
        zeilen.Add(New Honorarzeile("5", "3.852", "7.704", "11.556", "15.408", 0.0#, 0.0#)) '5,0
        zeilen.Add(New Honorarzeile("10", "4.802", "9.603", "14.405", "19.207", 0.0#, 0.0#)) '10,0
        zeilen.Add(New Honorarzeile("15", "5.481", "10.963", "16.444", "21.925", 0.0#, 0.0#)) '15,0
        zeilen.Add(New Honorarzeile("20", "6.029", "12.058", "18.087", "24.116", 0.0#, 0.0#)) '20,0
        zeilen.Add(New Honorarzeile("30", "6.906", "13.813", "20.719", "27.626", 0.0#, 0.0#)) '30,0
        zeilen.Add(New Honorarzeile("40", "7.612", "15.225", "22.837", "30.450", 0.0#, 0.0#)) '40,0
        zeilen.Add(New Honorarzeile("50", "8.213", "16.425", "24.638", "32.851", 0.0#, 0.0#)) '50,0
        zeilen.Add(New Honorarzeile("75", "9.433", "18.866", "28.298", "37.731", 0.0#, 0.0#)) '75,0
        zeilen.Add(New Honorarzeile("100", "10.408", "20.816", "31.224", "41.633", 0.0#, 0.0#)) '100,0
        zeilen.Add(New Honorarzeile("150", "11.949", "23.899", "35.848", "47.798", 0.0#, 0.0#)) '150,0
        zeilen.Add(New Honorarzeile("200", "13.165", "26.330", "39.495", "52.660", 0.0#, 0.0#)) '200,0
        zeilen.Add(New Honorarzeile("300", "15.318", "30.636", "45.954", "61.272", 0.0#, 0.0#)) '300,0
        zeilen.Add(New Honorarzeile("400", "17.087", "34.174", "51.262", "68.349", 0.0#, 0.0#)) '400,0
        zeilen.Add(New Honorarzeile("500", "18.621", "37.242", "55.863", "74.484", 0.0#, 0.0#)) '500,0
        zeilen.Add(New Honorarzeile("750", "21.833", "43.666", "65.500", "87.333", 0.0#, 0.0#)) '750,0
        zeilen.Add(New Honorarzeile("1.000", "24.507", "49.014", "73.522", "98.029", 0.0#, 0.0#)) '1000,0
        zeilen.Add(New Honorarzeile("1.500", "28.966", "57.932", "86.898", "115.864", 0.0#, 0.0#)) '1500,0
        zeilen.Add(New Honorarzeile("2.500", "36.065", "72.131", "108.196", "144.261", 0.0#, 0.0#)) '2500,0
        zeilen.Add(New Honorarzeile("5.000", "49.288", "98.575", "147.863", "197.150", 0.0#, 0.0#)) '5000,0
        ' This 10.000 ha row is the last of the base set and the point where the AHO set below
        ' begins.
        zeilen.Add(New Honorarzeile("10.000", "69.015", "138.029", "207.044", "276.058", 0.0#, 0.0#)) '10000,0


        Dim zeilen2013aho As List(Of Honorarzeile) = tafel.Honorarzeilen2013AHO

        ' This row repeats the base set's 10.000 ha row string for string, so both sets give the
        ' same amounts at their shared boundary.
        zeilen2013aho.Add(New Honorarzeile("10.000", "69.015", "138.029", "207.044", "276.058", 0.0#, 0.0#)) '10000,0
        zeilen2013aho.Add(New Honorarzeile("11.000", "72.570", "145.140", "217.710", "290.280", 0.0#, 0.0#)) '11000,0
        zeilen2013aho.Add(New Honorarzeile("12.000", "76.023", "152.046", "228.069", "304.092", 0.0#, 0.0#)) '12000,0
        zeilen2013aho.Add(New Honorarzeile("13.000", "79.387", "158.773", "238.160", "317.547", 0.0#, 0.0#)) '13000,0
        zeilen2013aho.Add(New Honorarzeile("14.000", "82.672", "165.345", "248.017", "330.690", 0.0#, 0.0#)) '14000,0
        zeilen2013aho.Add(New Honorarzeile("15.000", "85.889", "171.778", "257.667", "343.556", 0.0#, 0.0#)) '15000,0
        zeilen2013aho.Add(New Honorarzeile("16.000", "89.044", "178.087", "267.131", "356.174", 0.0#, 0.0#)) '16000,0
        zeilen2013aho.Add(New Honorarzeile("17.000", "92.143", "184.285", "276.428", "368.570", 0.0#, 0.0#)) '17000,0
        zeilen2013aho.Add(New Honorarzeile("18.000", "95.191", "190.382", "285.573", "380.765", 0.0#, 0.0#)) '18000,0
        zeilen2013aho.Add(New Honorarzeile("19.000", "98.194", "196.388", "294.582", "392.775", 0.0#, 0.0#)) '19000,0
        zeilen2013aho.Add(New Honorarzeile("20.000", "101.155", "202.309", "303.464", "404.618", 0.0#, 0.0#)) '20000,0
        ' From 20.000 ha on, the step between rows widens from 1.000 to 2.000 ha, up to the final
        ' row at 30.000.
        zeilen2013aho.Add(New Honorarzeile("22.000", "106.963", "213.926", "320.888", "427.851", 0.0#, 0.0#)) '22000,0
        zeilen2013aho.Add(New Honorarzeile("24.000", "112.638", "225.277", "337.915", "450.554", 0.0#, 0.0#)) '24000,0
        zeilen2013aho.Add(New Honorarzeile("26.000", "118.199", "236.398", "354.597", "472.796", 0.0#, 0.0#)) '26000,0
        zeilen2013aho.Add(New Honorarzeile("28.000", "123.659", "247.317", "370.976", "494.635", 0.0#, 0.0#)) '28000,0
        zeilen2013aho.Add(New Honorarzeile("30.000", "129.029", "258.058", "387.087", "516.116", 0.0#, 0.0#)) '30000,0

        ' Registration comes last, once phases, zones and both row sets are complete.
        mHonorartafeln.Add(tafel)


    End Sub

End Class
