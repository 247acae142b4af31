' Builds one fee table for environmental impact studies and adds it to the class's shared
' mHonorartafeln collection. The constructor arguments name "Fläche" as the quantity and " ha" as
' its unit. Five Leistungsphase entries, three Honorarzone entries and three dated sets of
' Honorarzeile rows are attached to a single Honorartafel. The table is added to the collection
' only after all of them are in place. The 2002, 1996 and 1991 row sets each have the same 26 area
' keys, from 50 to 10.000.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Each call creates a fresh Honorartafel and passes it to mHonorartafeln.Add, so this method's
    ''' only lasting effect is on that shared collection.
    ''' </summary>
    Private Sub AddTafel09()

        ' The paragraph label, title, quantity name and unit are passed as plain strings, and the
        ' trailing two empty strings and True are passed as they stand. Tafelindex is set to 9 in
        ' the object initializer rather than through the constructor.
        Dim mHonorartafel = New Honorartafel("§ 48b", "Umweltverträglichkeitsstudien", "Fläche", " ha", "", "", True) With {.Tafelindex = 9}

        With mHonorartafel.Leistungsphasen
            ' Each phase carries the same number in both numeric arguments. Both columns add up to
            ' 100 (3 + 30 + 20 + 40 + 7 = 100), so changing one share changes that total unless
            ' another is adjusted.
            .Add(New Leistungsphase("Klären der Aufgabenstellung", 3.0, 3.0))
            .Add(New Leistungsphase("Ermitteln und Bewerten der Planungsgrundlage", 30.0, 30.0))
            .Add(New Leistungsphase("Konfliktanalyse und Alternativen", 20.0, 20.0))
            .Add(New Leistungsphase("Vorläufige Fassung der Studie", 40.0, 40.0))
            .Add(New Leistungsphase("Endgültige Fassung der Studie", 7.0, 7.0))
        End With

        With mHonorartafel.Zonen
            ' Only three zones are declared, while every row below carries four amounts. The
            ' amounts are therefore not one per zone, and how they map is left to the code that
            ' reads these rows.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        ' Rows are keyed by area in ascending order, with a dot as thousands separator, so "1.250"
        ' sits between "1.000" and "1.500". Within each row the four amounts rise from left to
        ' right. The last two arguments are 0.0 in every row of all three sets.
        With mHonorartafel.Honorarzeilen2002
            .Add(New Honorarzeile("50", "6.892", "8.416", "9.934", "11.458", 0.0, 0.0))
            .Add(New Honorarzeile("100", "9.188", "11.218", "13.242", "15.272", 0.0, 0.0))
            .Add(New Honorarzeile("250", "14.930", "18.453", "21.970", "25.493", 0.0, 0.0))
            .Add(New Honorarzeile("500", "23.110", "28.919", "34.727", "40.535", 0.0, 0.0))
            .Add(New Honorarzeile("750", "30.217", "38.142", "46.073", "53.998", 0.0, 0.0))
            .Add(New Honorarzeile("1.000", "36.747", "46.737", "56.728", "66.718", 0.0, 0.0))
            .Add(New Honorarzeile("1.250", "42.703", "54.545", "66.386", "78.228", 0.0, 0.0))
            .Add(New Honorarzeile("1.500", "48.230", "62.009", "75.789", "89.568", 0.0, 0.0))
            .Add(New Honorarzeile("1.750", "54.258", "69.669", "85.074", "100.484", 0.0, 0.0))
            .Add(New Honorarzeile("2.000", "59.714", "76.556", "93.398", "110.240", 0.0, 0.0))
            .Add(New Honorarzeile("2.500", "69.618", "89.236", "108.854", "128.472", 0.0, 0.0))
            .Add(New Honorarzeile("3.000", "79.235", "100.765", "122.296", "143.826", 0.0, 0.0))
            .Add(New Honorarzeile("3.500", "87.416", "110.858", "134.306", "157.749", 0.0, 0.0))
            .Add(New Honorarzeile("4.000", "95.310", "120.189", "145.074", "169.953", 0.0, 0.0))
            .Add(New Honorarzeile("4.500", "102.059", "128.759", "155.458", "182.158", 0.0, 0.0))
            .Add(New Honorarzeile("5.000", "109.094", "137.323", "165.556", "193.785", 0.0, 0.0))
            .Add(New Honorarzeile("5.500", "116.846", "145.790", "174.739", "203.683", 0.0, 0.0))
            .Add(New Honorarzeile("6.000", "124.019", "153.878", "183.733", "213.592", 0.0, 0.0))
            .Add(New Honorarzeile("6.500", "130.625", "161.727", "192.824", "223.925", 0.0, 0.0))
            .Add(New Honorarzeile("7.000", "136.653", "169.381", "202.109", "234.836", 0.0, 0.0))
            .Add(New Honorarzeile("7.500", "144.261", "178.712", "213.163", "247.614", 0.0, 0.0))
            .Add(New Honorarzeile("8.000", "151.583", "187.562", "223.542", "259.522", 0.0, 0.0))
            .Add(New Honorarzeile("8.500", "158.613", "196.842", "235.077", "273.306", 0.0, 0.0))
            .Add(New Honorarzeile("9.000", "165.362", "205.841", "246.320", "286.799", 0.0, 0.0))
            .Add(New Honorarzeile("9.500", "171.820", "215.003", "258.182", "301.366", 0.0, 0.0))
            ' 10.000 is the highest key in this set, as in the other two sets, so the table has no
            ' row for any larger area.
            .Add(New Honorarzeile("10.000", "177.991", "223.925", "269.860", "315.794", 0.0, 0.0))
        End With

        ' This set has the same keys as the 2002 set. Each amount is about 1.956 times the 2002
        ' amount in the same cell. For example, 13.480 / 6.892 ≈ 1.956 and 617.640 / 315.794 ≈
        ' 1.956, which gives a quick cross-check when editing either set.
        With mHonorartafel.Honorarzeilen1996
            .Add(New Honorarzeile("50", "13.480", "16.460", "19.430", "22.410", 0.0, 0.0))
            .Add(New Honorarzeile("100", "17.970", "21.940", "25.900", "29.870", 0.0, 0.0))
            .Add(New Honorarzeile("250", "29.200", "36.090", "42.970", "49.860", 0.0, 0.0))
            .Add(New Honorarzeile("500", "45.200", "56.560", "67.920", "79.280", 0.0, 0.0))
            .Add(New Honorarzeile("750", "59.100", "74.600", "90.110", "105.610", 0.0, 0.0))
            .Add(New Honorarzeile("1.000", "71.870", "91.410", "110.950", "130.490", 0.0, 0.0))
            .Add(New Honorarzeile("1.250", "83.520", "106.680", "129.840", "153.000", 0.0, 0.0))
            .Add(New Honorarzeile("1.500", "94.330", "121.280", "148.230", "175.180", 0.0, 0.0))
            .Add(New Honorarzeile("1.750", "106.120", "136.260", "166.390", "196.530", 0.0, 0.0))
            .Add(New Honorarzeile("2.000", "116.790", "149.730", "182.670", "215.610", 0.0, 0.0))
            .Add(New Honorarzeile("2.500", "136.160", "174.530", "212.900", "251.270", 0.0, 0.0))
            .Add(New Honorarzeile("3.000", "154.970", "197.080", "239.190", "281.300", 0.0, 0.0))
            .Add(New Honorarzeile("3.500", "170.970", "216.820", "262.680", "308.530", 0.0, 0.0))
            .Add(New Honorarzeile("4.000", "186.410", "235.070", "283.740", "332.400", 0.0, 0.0))
            .Add(New Honorarzeile("4.500", "199.610", "251.830", "304.050", "356.270", 0.0, 0.0))
            .Add(New Honorarzeile("5.000", "213.370", "268.580", "323.800", "379.010", 0.0, 0.0))
            .Add(New Honorarzeile("5.500", "228.530", "285.140", "341.760", "398.370", 0.0, 0.0))
            .Add(New Honorarzeile("6.000", "242.560", "300.960", "359.350", "417.750", 0.0, 0.0))
            .Add(New Honorarzeile("6.500", "255.480", "316.310", "377.130", "437.960", 0.0, 0.0))
            .Add(New Honorarzeile("7.000", "267.270", "331.280", "395.290", "459.300", 0.0, 0.0))
            .Add(New Honorarzeile("7.500", "282.150", "349.530", "416.910", "484.290", 0.0, 0.0))
            .Add(New Honorarzeile("8.000", "296.470", "366.840", "437.210", "507.580", 0.0, 0.0))
            .Add(New Honorarzeile("8.500", "310.220", "384.990", "459.770", "534.540", 0.0, 0.0))
            .Add(New Honorarzeile("9.000", "323.420", "402.590", "481.760", "560.930", 0.0, 0.0))
            .Add(New Honorarzeile("9.500", "336.050", "420.510", "504.960", "589.420", 0.0, 0.0))
            .Add(New Honorarzeile("10.000", "348.120", "437.960", "527.800", "617.640", 0.0, 0.0))
        End With

        With mHonorartafel.Honorarzeilen1991
            ' These amounts are about 0.89 of the 1996 amount in the same cell. For example,
            ' 12.000 / 13.480 ≈ 0.890 and 310.000 / 348.120 ≈ 0.890, so each 1991 amount is below
            ' its 1996 counterpart.
            .Add(New Honorarzeile("50", "12.000", "14.810", "17.480", "19.950", 0.0, 0.0))
            .Add(New Honorarzeile("100", "16.000", "19.750", "23.300", "26.600", 0.0, 0.0))
            .Add(New Honorarzeile("250", "26.000", "32.330", "38.470", "44.400", 0.0, 0.0))
            .Add(New Honorarzeile("500", "40.250", "50.500", "60.650", "70.600", 0.0, 0.0))
            .Add(New Honorarzeile("750", "52.630", "66.500", "80.280", "94.050", 0.0, 0.0))
            .Add(New Honorarzeile("1.000", "64.000", "81.420", "98.930", "116.200", 0.0, 0.0))
            .Add(New Honorarzeile("1.250", "74.380", "95.000", "115.630", "136.250", 0.0, 0.0))
            .Add(New Honorarzeile("1.500", "84.000", "108.000", "132.000", "156.000", 0.0, 0.0))
            .Add(New Honorarzeile("1.750", "94.500", "121.330", "148.170", "175.000", 0.0, 0.0))
            .Add(New Honorarzeile("2.000", "104.000", "133.330", "162.670", "192.000", 0.0, 0.0))
            .Add(New Honorarzeile("2.500", "121.250", "155.420", "189.580", "223.750", 0.0, 0.0))
            .Add(New Honorarzeile("3.000", "138.000", "175.500", "213.000", "250.500", 0.0, 0.0))
            .Add(New Honorarzeile("3.500", "152.250", "193.080", "233.920", "274.750", 0.0, 0.0))
            .Add(New Honorarzeile("4.000", "166.000", "209.330", "252.670", "296.000", 0.0, 0.0))
            .Add(New Honorarzeile("4.500", "177.750", "224.250", "270.750", "317.250", 0.0, 0.0))
            .Add(New Honorarzeile("5.000", "190.000", "239.170", "288.330", "337.500", 0.0, 0.0))
            .Add(New Honorarzeile("5.500", "203.500", "253.920", "304.330", "354.750", 0.0, 0.0))
            .Add(New Honorarzeile("6.000", "216.000", "268.000", "320.000", "372.000", 0.0, 0.0))
            .Add(New Honorarzeile("6.500", "227.500", "281.670", "335.830", "390.000", 0.0, 0.0))
            .Add(New Honorarzeile("7.000", "238.000", "295.000", "352.000", "409.000", 0.0, 0.0))
            .Add(New Honorarzeile("7.500", "251.250", "311.250", "371.250", "431.250", 0.0, 0.0))
            .Add(New Honorarzeile("8.000", "264.000", "326.670", "389.300", "452.000", 0.0, 0.0))
            .Add(New Honorarzeile("8.500", "276.250", "342.830", "409.420", "476.000", 0.0, 0.0))
            .Add(New Honorarzeile("9.000", "288.000", "358.500", "429.000", "499.500", 0.0, 0.0))
            .Add(New Honorarzeile("9.500", "299.250", "374.460", "449.670", "524.880", 0.0, 0.0))
            ' The last row of each set uses the same key, 10.000, which keeps the three sets
            ' aligned row for row.
            .Add(New Honorarzeile("10.000", "310.000", "390.000", "470.000", "550.000", 0.0, 0.0))
        End With

        ' The phases, zones and all three row sets are filled on mHonorartafel before this call.
        ' After it, the collection is the only place that still holds the table, since the local
        ' variable goes out of scope when the method ends.
        mHonorartafeln.Add(mHonorartafel)

    End Sub

End Class
