Option Explicit On
Option Infer Off

Partial Public Class Honorarberechnung

#Region "Fields"
#End Region

#Region "Methods"
    ''' <summary>
    ''' Builds the thermal insulation fee table with index 14 and appends it to mHonorartafeln,
    ''' which must already exist or the final Add throws NullReferenceException.
    ''' </summary>
    Private Sub AddTafel2009_14()
        'Index 14
        Dim tafel14 As New Honorartafel("Anlage 1.2.2", "Wärmeschutz", _
                                        "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 14}
        ' The phase shares are 20 + 40 + 25 + 15 + 0, which totals 100.
        With tafel14.Leistungsphasen
            ' Each phase passes its share twice, and the two numbers are equal in every phase of
            ' this table; the phases are added in the order they will appear in Leistungsphasen.
            .Add(New Leistungsphase("Erarbeiten des Planungskonzeptes (...)", 20, 20))
            .Add(New Leistungsphase("Erarbeiten des Entwurfs (...)", 40, 40))
            .Add(New Leistungsphase("Aufstellen des prüffähigen Nachweises (...)", 25, 25))
            .Add(New Leistungsphase("Abstimmen des geplanten Wärmeschutzes (...)", 15, 15))
            ' This phase is listed with a share of 0 in both values, so it adds nothing to the 100
            ' total.
            .Add(New Leistungsphase("Mitwirken bei der Ausführungsüberwachung", 0, 0))
        End With
        With tafel14.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With
        ' Costs are text with '.' grouping thousands, so "2.500.000" is two and a half million.
        ' Rows run in ascending cost order from 255.646 to 25.564.594.
        With tafel14.Honorarzeilen2009
            ' Fee values use the same '.' grouping as costs, so "1.113" is one thousand one
            ' hundred thirteen; within this row they rise from left to right, from 596 up to
            ' 1.203.
            .Add(New Honorarzeile("255.646", "596", "686", "810", "990", "1.113", "1.203"))
            .Add(New Honorarzeile("500.000", "768", "912", "1.111", "1.398", "1.597", "1.741"))
            ' From the previous row to this one the cost grows fivefold, 500.000 to 2.500.000,
            ' while the first fee column only goes from 768 to 2.083, about 2.7 times.
            .Add(New Honorarzeile("2.500.000", "2.083", "2.416", "2.853", "3.512", "3.949", "4.281"))
            .Add(New Honorarzeile("5.000.000", "3.136", "3.636", "4.300", "5.297", "5.962", "6.460"))
            ' The following and final row of this list is only 564.594 higher, so the basic range
            ' ends at 25.564.594 rather than at a round figure.
            .Add(New Honorarzeile("25.000.000", "12.989", "14.436", "16.369", "19.268", "21.200", "22.648"))
            ' The last fee column here is 23.104, the same value that the first row of the
            ' extended list repeats for this cost.
            .Add(New Honorarzeile("25.564.594", "13.267", "14.741", "16.709", "19.663", "21.630", "23.104"))
        End With
        ' The extended range begins with the same cost, 25.564.594, as the last row of the basic
        ' range, so the two ranges meet at that value. After that row it steps by 2.500.000 up to
        ' 130.000.000.
        With tafel14.Honorarzeilen2009HIVKom
            ' This list sits beside Honorarzeilen2009 on the same table object, so both are
            ' carried along with tafel14 once it is added to mHonorartafeln.
            .Add(New Honorarzeile("25.564.594", "13.267", "14.741", "16.710", "19.663", "21.630", "23.104"))
            ' The step from the first row here is 1.935.406; from this row on each step is exactly
            ' 2.500.000, giving 43 rows in all up to 130.000.000.
            .Add(New Honorarzeile("27.500.000", "13.927", "15.474", "17.541", "20.641", "22.706", "24.253"))
            .Add(New Honorarzeile("30.000.000", "14.757", "16.396", "18.586", "21.871", "24.059", "25.698"))
            .Add(New Honorarzeile("32.500.000", "15.564", "17.293", "19.603", "23.067", "25.374", "27.104"))
            .Add(New Honorarzeile("35.000.000", "16.350", "18.167", "20.593", "24.232", "26.656", "28.473"))
            .Add(New Honorarzeile("37.500.000", "17.118", "19.020", "21.560", "25.370", "27.908", "29.810"))
            .Add(New Honorarzeile("40.000.000", "17.869", "19.854", "22.506", "26.483", "29.132", "31.118"))
            .Add(New Honorarzeile("42.500.000", "18.604", "20.671", "23.432", "27.573", "30.331", "32.398"))
            .Add(New Honorarzeile("45.000.000", "19.325", "21.472", "24.340", "28.641", "31.507", "33.654"))
            .Add(New Honorarzeile("47.500.000", "20.033", "22.258", "25.231", "29.690", "32.660", "34.886"))
            ' Worked figure: doubling the cost from 25.000.000 in the basic list to 50.000.000
            ' here raises the first fee column from 12.989 to 20.728, only about 1.6 times, so
            ' fees grow more slowly than cost.
            .Add(New Honorarzeile("50.000.000", "20.728", "23.031", "26.107", "30.721", "33.794", "36.097"))
            .Add(New Honorarzeile("52.500.000", "21.411", "23.790", "26.968", "31.734", "34.908", "37.287"))
            .Add(New Honorarzeile("55.000.000", "22.084", "24.538", "27.816", "32.731", "36.006", "38.459"))
            .Add(New Honorarzeile("57.500.000", "22.747", "25.274", "28.651", "33.713", "37.086", "39.613"))
            ' At 60.000.000 the first column is 23.400 and the second 26.000, a ratio near 1.11
            ' that holds across the extended rows, for example 14.741 over 13.267 at the start and
            ' 43.484 over 39.136 at the end.
            .Add(New Honorarzeile("60.000.000", "23.400", "26.000", "29.473", "34.681", "38.151", "40.751"))
            .Add(New Honorarzeile("62.500.000", "24.044", "26.716", "30.284", "35.636", "39.201", "41.872"))
            .Add(New Honorarzeile("65.000.000", "24.680", "27.422", "31.085", "36.578", "40.237", "42.979"))
            .Add(New Honorarzeile("67.500.000", "25.307", "28.119", "31.875", "37.508", "41.260", "44.072"))
            .Add(New Honorarzeile("70.000.000", "25.927", "28.807", "32.656", "38.426", "42.270", "45.151"))
            .Add(New Honorarzeile("72.500.000", "26.539", "29.488", "33.427", "39.334", "43.268", "46.217"))
            .Add(New Honorarzeile("75.000.000", "27.144", "30.160", "34.189", "40.231", "44.255", "47.271"))
            .Add(New Honorarzeile("77.500.000", "27.743", "30.825", "34.943", "41.118", "45.231", "48.313"))
            .Add(New Honorarzeile("80.000.000", "28.335", "31.483", "35.689", "41.995", "46.196", "49.344"))
            .Add(New Honorarzeile("82.500.000", "28.921", "32.134", "36.427", "42.864", "47.152", "50.365"))
            .Add(New Honorarzeile("85.000.000", "29.501", "32.779", "37.157", "43.723", "48.097", "51.375"))
            .Add(New Honorarzeile("87.500.000", "30.075", "33.417", "37.881", "44.575", "49.034", "52.375"))
            .Add(New Honorarzeile("90.000.000", "30.644", "34.049", "38.597", "45.418", "49.961", "53.366"))
            .Add(New Honorarzeile("92.500.000", "31.208", "34.675", "39.307", "46.253", "50.880", "54.347"))
            .Add(New Honorarzeile("95.000.000", "31.766", "35.296", "40.010", "47.081", "51.791", "55.320"))
            .Add(New Honorarzeile("97.500.000", "32.320", "35.911", "40.708", "47.901", "52.693", "56.284"))
            ' Doubling again to 100.000.000 takes the first column from 20.728 to 32.869, about
            ' 1.59 times, and the last column from 36.097 to 57.240.
            .Add(New Honorarzeile("100.000.000", "32.869", "36.521", "41.399", "48.715", "53.588", "57.240"))
            .Add(New Honorarzeile("102.500.000", "33.413", "37.125", "42.085", "49.522", "54.475", "58.188"))
            .Add(New Honorarzeile("105.000.000", "33.953", "37.725", "42.765", "50.322", "55.356", "59.128"))
            .Add(New Honorarzeile("107.500.000", "34.489", "38.320", "43.439", "51.116", "56.229", "60.061"))
            .Add(New Honorarzeile("110.000.000", "35.020", "38.911", "44.109", "51.903", "57.095", "60.986"))
            .Add(New Honorarzeile("112.500.000", "35.547", "39.497", "44.773", "52.685", "57.955", "61.905"))
            .Add(New Honorarzeile("115.000.000", "36.071", "40.079", "45.432", "53.461", "58.809", "62.816"))
            .Add(New Honorarzeile("117.500.000", "36.591", "40.656", "46.087", "54.231", "59.656", "63.721"))
            .Add(New Honorarzeile("120.000.000", "37.107", "41.229", "46.737", "54.996", "60.497", "64.620"))
            .Add(New Honorarzeile("122.500.000", "37.619", "41.799", "47.382", "55.755", "61.333", "65.512"))
            .Add(New Honorarzeile("125.000.000", "38.128", "42.364", "48.023", "56.510", "62.162", "66.399"))
            .Add(New Honorarzeile("127.500.000", "38.634", "42.926", "48.660", "57.259", "62.987", "67.279"))
            ' This is the highest cost anywhere in the table; no row lies above 130.000.000, where
            ' the last fee column reaches 68.154.
            .Add(New Honorarzeile("130.000.000", "39.136", "43.484", "49.292", "58.003", "63.805", "68.154"))
        End With
        ' The table is appended only after its phases, zones and both row lists are filled.
        mHonorartafeln.Add(tafel14)
    End Sub
#End Region

End Class
