Partial Public Class Honorarberechnung

#Region "Honorartafeln"

    ''' <summary>
    ''' Builds one table in a local variable and fills it through the With blocks before it is added
    ''' to mHonorartafeln. Nothing here checks whether a table with index 4 is already in that
    ''' collection, so each call adds one more table.
    ''' </summary>
    Private Sub AddTafel04()
        ' All arguments are positional literals, so their order must match the Honorartafel
        ' constructor. The index is assigned afterwards as a property rather than passed here.
        Dim neueTafel As New Honorartafel("§ 38", "Flächennutzungspläne", "Verrechnungseinheiten", " VE", "", "", True)
        ' The index matches the number in the method name.
        neueTafel.Tafelindex = 4

        ' The five phase shares add up to 100 (3 + 20 + 40 + 30 + 7). Both figures are equal for
        ' every phase, so changing one share without the other makes the two columns disagree.
        With neueTafel.Leistungsphasen
            ' List position follows the order of the Add calls, so inserting a phase here shifts
            ' the position of every later phase.
            .Add(New Leistungsphase("Klären der Aufgabenstellung", 3.0, 3.0))
            .Add(New Leistungsphase("Ermitteln der Planungsvorgaben", 20.0, 20.0))
            .Add(New Leistungsphase("Vorentwurf", 40.0, 40.0))
            .Add(New Leistungsphase("Entwurf", 30.0, 30.0))
            .Add(New Leistungsphase("Genehmigungsfähige Planfassung", 7.0, 7.0))
        End With

        ' Zone labels are plain Roman numeral strings, added in ascending order so that a zone's
        ' list position grows with its numeral.
        With neueTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With

        ' Each row holds the unit count followed by six fee values, one more than the five zones,
        ' and the values rise from left to right. Dots are thousands separators, as the magnitudes
        ' show: "946" is followed by "1.063".
        With neueTafel.Honorarzeilen2002
            ' Each 2002 value equals the 1996 value in the same position divided by 1.95583 and
            ' rounded to a whole number. For example, 1.850 / 1.95583 ≈ 945.9 gives 946, and 3.020
            ' / 1.95583 ≈ 1544.1 gives 1.544. A change to one list therefore needs the matching
            ' change in the other.
            .Add(New Honorarzeile("5.000", "946", "1.063", "1.186", "1.304", "1.427", "1.544"))
            ' The steps between unit counts are uneven: 5.000 and 10.000 at first, then 20.000 up
            ' to 100.000, 50.000 up to 500.000 and 100.000 up to 1.000.000, followed by two steps
            ' of 500.000 and a final one of 1.000.000. All three lists use these 23 counts in the
            ' same order, so a row added to one list needs a counterpart in the other two.
            .Add(New Honorarzeile("10.000", "1.897", "2.132", "2.367", "2.608", "2.843", "3.078"))
            .Add(New Honorarzeile("20.000", "3.032", "3.410", "3.789", "4.172", "4.550", "4.929"))
            .Add(New Honorarzeile("40.000", "5.307", "5.972", "6.637", "7.296", "7.961", "8.625"))
            .Add(New Honorarzeile("60.000", "7.204", "8.104", "9.004", "9.899", "10.798", "11.698"))
            .Add(New Honorarzeile("80.000", "8.896", "10.011", "11.121", "12.235", "13.345", "14.459"))
            .Add(New Honorarzeile("100.000", "10.354", "11.647", "12.946", "14.239", "15.538", "16.832"))
            .Add(New Honorarzeile("150.000", "13.641", "15.349", "17.052", "18.759", "20.462", "22.170"))
            .Add(New Honorarzeile("200.000", "16.423", "18.478", "20.528", "22.584", "24.634", "26.689"))
            .Add(New Honorarzeile("250.000", "18.948", "21.316", "23.688", "26.055", "28.428", "30.795"))
            .Add(New Honorarzeile("300.000", "21.602", "24.302", "27.001", "29.701", "32.401", "35.100"))
            .Add(New Honorarzeile("350.000", "24.317", "27.359", "30.396", "33.438", "36.476", "39.518"))
            .Add(New Honorarzeile("400.000", "26.275", "29.558", "32.840", "36.128", "39.410", "42.693"))
            .Add(New Honorarzeile("450.000", "27.850", "31.332", "34.814", "38.301", "41.783", "45.265"))
            .Add(New Honorarzeile("500.000", "29.680", "33.392", "37.104", "40.811", "44.523", "48.235"))
            .Add(New Honorarzeile("600.000", "32.590", "36.665", "40.740", "44.810", "48.885", "52.960"))
            .Add(New Honorarzeile("700.000", "34.487", "38.797", "43.107", "47.422", "51.733", "56.043"))
            .Add(New Honorarzeile("800.000", "36.384", "40.929", "45.474", "50.025", "54.570", "59.116"))
            .Add(New Honorarzeile("900.000", "37.513", "42.202", "46.896", "51.584", "56.278", "60.966"))
            .Add(New Honorarzeile("1.000.000", "39.160", "44.053", "48.951", "53.844", "58.742", "63.635"))
            .Add(New Honorarzeile("1.500.000", "43.577", "49.023", "54.473", "59.918", "65.369", "70.814"))
            .Add(New Honorarzeile("2.000.000", "45.474", "51.160", "56.845", "62.526", "68.211", "73.897"))
            ' The fifth value here, 73.897, repeats the last value of the 2.000.000 row. The same
            ' overlap appears in the 1996 list (144.530) and the 1991 list (128.700), so it holds
            ' in all three editions.
            .Add(New Honorarzeile("3.000.000", "49.263", "55.419", "61.580", "67.736", "73.897", "80.053"))
        End With

        ' The 1996 values are not a constant multiple of the 1991 values. For example, 1.850 /
        ' 1.650 ≈ 1.12 in the first row, but 96.350 / 85.800 ≈ 1.123 in the last, so each edition
        ' has to be kept as its own list.
        With neueTafel.Honorarzeilen1996
            ' Within a row the last fee value is about 1.63 times the first. Here 3.020 / 1.850 ≈
            ' 1.632, while the top row gives 156.570 / 96.350 ≈ 1.625, so the spread narrows
            ' slightly as the unit count grows.
            .Add(New Honorarzeile("5.000", "1.850", "2.080", "2.320", "2.550", "2.790", "3.020"))
            .Add(New Honorarzeile("10.000", "3.710", "4.170", "4.630", "5.100", "5.560", "6.020"))
            .Add(New Honorarzeile("20.000", "5.930", "6.670", "7.410", "8.160", "8.900", "9.640"))
            .Add(New Honorarzeile("40.000", "10.380", "11.680", "12.980", "14.270", "15.570", "16.870"))
            .Add(New Honorarzeile("60.000", "14.090", "15.850", "17.610", "19.360", "21.120", "22.880"))
            .Add(New Honorarzeile("80.000", "17.400", "19.580", "21.750", "23.930", "26.100", "28.280"))
            .Add(New Honorarzeile("100.000", "20.250", "22.780", "25.320", "27.850", "30.390", "32.920"))
            .Add(New Honorarzeile("150.000", "26.680", "30.020", "33.350", "36.690", "40.020", "43.360"))
            .Add(New Honorarzeile("200.000", "32.120", "36.140", "40.150", "44.170", "48.180", "52.200"))
            .Add(New Honorarzeile("250.000", "37.060", "41.690", "46.330", "50.960", "55.600", "60.230"))
            .Add(New Honorarzeile("300.000", "42.250", "47.530", "52.810", "58.090", "63.370", "68.650"))
            .Add(New Honorarzeile("350.000", "47.560", "53.510", "59.450", "65.400", "71.340", "77.290"))
            .Add(New Honorarzeile("400.000", "51.390", "57.810", "64.230", "70.660", "77.080", "83.500"))
            .Add(New Honorarzeile("450.000", "54.470", "61.280", "68.090", "74.910", "81.720", "88.530"))
            .Add(New Honorarzeile("500.000", "58.050", "65.310", "72.570", "79.820", "87.080", "94.340"))
            .Add(New Honorarzeile("600.000", "63.740", "71.710", "79.680", "87.640", "95.610", "103.580"))
            .Add(New Honorarzeile("700.000", "67.450", "75.880", "84.310", "92.750", "101.180", "109.610"))
            .Add(New Honorarzeile("800.000", "71.160", "80.050", "88.940", "97.840", "106.730", "115.620"))
            .Add(New Honorarzeile("900.000", "73.370", "82.540", "91.720", "100.890", "110.070", "119.240"))
            .Add(New Honorarzeile("1.000.000", "76.590", "86.160", "95.740", "105.310", "114.890", "124.460"))
            .Add(New Honorarzeile("1.500.000", "85.230", "95.880", "106.540", "117.190", "127.850", "138.500"))
            .Add(New Honorarzeile("2.000.000", "88.940", "100.060", "111.180", "122.290", "133.410", "144.530"))
            .Add(New Honorarzeile("3.000.000", "96.350", "108.390", "120.440", "132.480", "144.530", "156.570"))
        End With

        ' Some 1991 rows rise by one exact constant from value to value. The 800.000 row steps by
        ' 7.920 from 63.360 to 102.960, and the 2.000.000 row steps by 9.900 from 79.200 to
        ' 128.700. Other rows, such as 200.000, do not rise evenly.
        With neueTafel.Honorarzeilen1991
            .Add(New Honorarzeile("5.000", "1.650", "1.860", "2.070", "2.270", "2.480", "2.690"))
            .Add(New Honorarzeile("10.000", "3.300", "3.710", "4.130", "4.540", "4.950", "5.360"))
            .Add(New Honorarzeile("20.000", "5.280", "5.940", "6.600", "7.260", "7.920", "8.580"))
            .Add(New Honorarzeile("40.000", "9.240", "10.400", "11.550", "12.710", "13.860", "15.020"))
            .Add(New Honorarzeile("60.000", "12.540", "14.110", "15.680", "17.240", "18.810", "20.380"))
            .Add(New Honorarzeile("80.000", "15.490", "17.430", "19.370", "21.300", "23.240", "25.180"))
            .Add(New Honorarzeile("100.000", "18.040", "20.300", "22.550", "24.810", "27.060", "29.320"))
            .Add(New Honorarzeile("150.000", "23.760", "26.730", "29.700", "32.670", "35.640", "38.610"))
            .Add(New Honorarzeile("200.000", "28.600", "32.180", "35.750", "39.330", "42.900", "46.480"))
            .Add(New Honorarzeile("250.000", "33.000", "37.130", "41.250", "45.380", "49.500", "53.630"))
            .Add(New Honorarzeile("300.000", "37.620", "42.320", "47.030", "51.730", "56.430", "61.130"))
            .Add(New Honorarzeile("350.000", "42.350", "47.650", "52.940", "58.240", "63.530", "68.830"))
            .Add(New Honorarzeile("400.000", "45.760", "51.480", "57.200", "62.920", "68.640", "74.360"))
            .Add(New Honorarzeile("450.000", "48.510", "54.580", "60.640", "66.710", "72.770", "78.840"))
            .Add(New Honorarzeile("500.000", "51.700", "58.160", "64.630", "71.090", "77.550", "84.010"))
            .Add(New Honorarzeile("600.000", "56.760", "63.860", "70.950", "78.050", "85.140", "92.240"))
            .Add(New Honorarzeile("700.000", "60.060", "67.570", "75.080", "82.580", "90.090", "97.600"))
            .Add(New Honorarzeile("800.000", "63.360", "71.280", "79.200", "87.120", "95.040", "102.960"))
            .Add(New Honorarzeile("900.000", "65.340", "73.510", "81.680", "89.840", "98.010", "106.180"))
            .Add(New Honorarzeile("1.000.000", "68.200", "76.730", "85.250", "93.780", "102.300", "110.830"))
            .Add(New Honorarzeile("1.500.000", "75.900", "85.390", "94.880", "104.360", "113.850", "123.340"))
            .Add(New Honorarzeile("2.000.000", "79.200", "89.100", "99.000", "108.900", "118.800", "128.700"))
            ' This is the last row of the last list. 3.000.000 is the largest unit count that any
            ' of the three lists defines for this table.
            .Add(New Honorarzeile("3.000.000", "85.800", "96.530", "107.250", "117.980", "128.700", "139.430"))
        End With

        ' The table is registered only after its phases, zones and all three row lists have been
        ' filled.
        mHonorartafeln.Add(neueTafel)
    End Sub

#End Region

End Class
