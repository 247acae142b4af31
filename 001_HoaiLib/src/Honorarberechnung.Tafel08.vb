' Builds the fee table for § 47a Landschaftsrahmenpläne and appends it to the class-level list
' mHonorartafeln, which this partial class shares with its other parts. AddTafel08 creates one
' Honorartafel with an area basis in hectares, sets its index to 8, and adds four work phases and
' two zones. It then fills three separate row sets, Honorarzeilen2002, Honorarzeilen1996 and
' Honorarzeilen1991, each with the same 22 area steps. Each call builds and appends a new table
' object, so calling it twice would put two copies of this table in the list.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Windows.Forms

Partial Public Class Honorarberechnung

    Private Sub AddTafel08()
        ' § 47a Landschaftsrahmenpläne

        Dim tafel As New Honorartafel("§ 47a", "Landschaftsrahmenpläne", "Fläche", " ha", "", "", True)
        ' The index is set by hand and is not derived from the table's position in mHonorartafeln,
        ' so it has to be kept in step with however the other tables are numbered.
        tafel.Tafelindex = 8

        ' The four phase weights add up to 100 (20 + 20 + 50 + 10). If a phase is changed or
        ' added, the total should stay at 100 so the phases still cover the whole fee.
        With tafel.Leistungsphasen
            .Add(New Leistungsphase("Landschaftsanalyse", 20, 20))
            .Add(New Leistungsphase("Landschaftsdiagnose", 20, 20))
            .Add(New Leistungsphase("Entwurf", 50, 50))
            .Add(New Leistungsphase("Endgültige Planfassung", 10, 10))
        End With

        ' Only two zones are added here, but each row below carries three string values followed
        ' by three zeros, so zone count and value count per row do not match one to one.
        With tafel.Zonen
            .Add(New Honorarzone("N"))
            .Add(New Honorarzone("S"))
        End With

        ' The rows go up in fixed steps: 1.000 up to 10.000, then 2.000 up to 20.000, then 5.000
        ' up to 50.000, then 10.000 up to 100.000. All values are passed as strings with dots
        ' between digit groups, and Honorarzeile does the conversion. New rows must keep ascending
        ' order and use the same format.
        With tafel.Honorarzeilen2002
            ' In each row the middle value sits at or near the midpoint of the outer two, for
            ' example (29.456 + 44.181) / 2 = 36.818,5, given here as 36.818.
            .Add(New Honorarzeile("5.000", "29.456", "36.818", "44.181", 0, 0, 0))
            .Add(New Honorarzeile("6.000", "33.863", "42.330", "50.797", 0, 0, 0))
            .Add(New Honorarzeile("7.000", "38.020", "47.525", "57.029", 0, 0, 0))
            .Add(New Honorarzeile("8.000", "41.936", "52.423", "62.904", 0, 0, 0))
            .Add(New Honorarzeile("9.000", "45.474", "56.845", "68.211", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "48.660", "60.828", "72.997", 0, 0, 0))
            .Add(New Honorarzeile("12.000", "54.550", "68.186", "81.817", 0, 0, 0))
            .Add(New Honorarzeile("14.000", "59.724", "74.659", "89.589", 0, 0, 0))
            .Add(New Honorarzeile("16.000", "64.673", "80.845", "97.013", 0, 0, 0))
            .Add(New Honorarzeile("18.000", "69.244", "86.557", "103.869", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "74.122", "92.656", "111.186", 0, 0, 0))
            .Add(New Honorarzeile("25.000", "86.270", "107.842", "129.408", 0, 0, 0))
            .Add(New Honorarzeile("30.000", "96.460", "120.578", "144.690", 0, 0, 0))
            .Add(New Honorarzeile("35.000", "105.101", "131.382", "157.657", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "112.535", "140.672", "168.803", 0, 0, 0))
            .Add(New Honorarzeile("45.000", "118.563", "148.208", "177.848", 0, 0, 0))
            .Add(New Honorarzeile("50.000", "125.456", "156.823", "188.186", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "138.085", "172.607", "207.129", 0, 0, 0))
            .Add(New Honorarzeile("70.000", "149.512", "186.893", "224.268", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "158.470", "198.090", "237.705", 0, 0, 0))
            .Add(New Honorarzeile("90.000", "167.428", "209.287", "251.141", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "176.846", "221.057", "265.263", 0, 0, 0))
        End With
        ' This set uses exactly the same 22 area steps as the 2002 set, so a row added or removed
        ' in one set should be matched in the other two.
        With tafel.Honorarzeilen1996
            .Add(New Honorarzeile("5.000", "57.610", "72.010", "86.410", 0, 0, 0))
            .Add(New Honorarzeile("6.000", "66.230", "82.790", "99.350", 0, 0, 0))
            .Add(New Honorarzeile("7.000", "74.360", "92.950", "111.540", 0, 0, 0))
            .Add(New Honorarzeile("8.000", "82.020", "102.530", "123.030", 0, 0, 0))
            .Add(New Honorarzeile("9.000", "88.940", "111.180", "133.410", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "95.170", "118.970", "142.770", 0, 0, 0))
            .Add(New Honorarzeile("12.000", "106.690", "133.360", "160.020", 0, 0, 0))
            .Add(New Honorarzeile("14.000", "116.810", "146.020", "175.220", 0, 0, 0))
            .Add(New Honorarzeile("16.000", "126.490", "158.120", "189.740", 0, 0, 0))
            .Add(New Honorarzeile("18.000", "135.430", "169.290", "203.150", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "144.970", "181.220", "217.460", 0, 0, 0))
            .Add(New Honorarzeile("25.000", "168.730", "210.920", "253.100", 0, 0, 0))
            .Add(New Honorarzeile("30.000", "188.660", "235.830", "282.990", 0, 0, 0))
            .Add(New Honorarzeile("35.000", "205.560", "256.960", "308.350", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "220.100", "275.130", "330.150", 0, 0, 0))
            .Add(New Honorarzeile("45.000", "231.890", "289.870", "347.840", 0, 0, 0))
            .Add(New Honorarzeile("50.000", "245.370", "306.720", "368.060", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "270.070", "337.590", "405.110", 0, 0, 0))
            .Add(New Honorarzeile("70.000", "292.420", "365.530", "438.630", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "309.940", "387.430", "464.910", 0, 0, 0))
            .Add(New Honorarzeile("90.000", "327.460", "409.330", "491.190", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "345.880", "432.350", "518.810", 0, 0, 0))
        End With
        ' The 1991 values are rounded to tens. In the 5.000 row, the midpoint (51.300 + 76.950) /
        ' 2 = 64.125 appears as 64.130.
        With tafel.Honorarzeilen1991
            .Add(New Honorarzeile("5.000", "51.300", "64.130", "76.950", 0, 0, 0))
            .Add(New Honorarzeile("6.000", "58.980", "73.730", "88.470", 0, 0, 0))
            .Add(New Honorarzeile("7.000", "66.220", "82.780", "99.330", 0, 0, 0))
            .Add(New Honorarzeile("8.000", "73.040", "91.300", "109.560", 0, 0, 0))
            .Add(New Honorarzeile("9.000", "79.200", "99.000", "118.800", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "84.750", "105.940", "127.130", 0, 0, 0))
            .Add(New Honorarzeile("12.000", "95.000", "118.750", "142.500", 0, 0, 0))
            .Add(New Honorarzeile("14.000", "104.020", "130.030", "156.030", 0, 0, 0))
            .Add(New Honorarzeile("16.000", "112.640", "140.800", "168.960", 0, 0, 0))
            .Add(New Honorarzeile("18.000", "120.600", "150.750", "180.900", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "129.100", "161.380", "193.650", 0, 0, 0))
            .Add(New Honorarzeile("25.000", "150.250", "187.810", "225.380", 0, 0, 0))
            .Add(New Honorarzeile("30.000", "168.000", "210.000", "252.000", 0, 0, 0))
            .Add(New Honorarzeile("35.000", "183.050", "228.810", "274.580", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "196.000", "245.000", "294.000", 0, 0, 0))
            .Add(New Honorarzeile("45.000", "206.500", "258.130", "309.750", 0, 0, 0))
            .Add(New Honorarzeile("50.000", "218.500", "273.130", "327.750", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "240.500", "300.630", "360.750", 0, 0, 0))
            .Add(New Honorarzeile("70.000", "260.400", "325.500", "390.600", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "276.000", "345.000", "414.000", 0, 0, 0))
            .Add(New Honorarzeile("90.000", "291.600", "364.500", "437.400", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "308.000", "385.000", "462.000", 0, 0, 0))
        End With

        ' The table is added only after its phases, zones and all three row sets are filled, so
        ' the list never holds a half-built table from this method.
        mHonorartafeln.Add(tafel)
    End Sub

End Class
