' Assembles one fee table for land-use plans under § 20, keyed by area in hectares, and adds it to
' the class's shared list mHonorartafeln. The table object is filled in a fixed order: work
' phases, fee zones, a base row set, and then a second row set that continues the base rows past
' their range. Nothing is computed here. All figures are literals, and lookups against them happen
' elsewhere in the class.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Each call builds a fresh table object with Tafelindex 1 and appends it to mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2013_01()

        'Punkt 1 Flächennutzungspläne
        Dim neu As New Honorartafel("§ 20", "Flächennutzungspläne", "Fläche", " ha", "", "", True) With {.Tafelindex = 1}

        With neu
            With .Leistungsphasen
                ' The three phase shares add up to 100 (60 + 30 + 10), and each phase is given the
                ' same number in both positions.
                .Add(New Leistungsphase("Vorentwurf für die frühzeitigen Beteiligungen", 60, 60))
                .Add(New Leistungsphase("Entwurf zur öffentlichen Auslegung", 30, 30))
                .Add(New Leistungsphase("Plan zur Beschlussfassung", 10, 10))
            End With

            ' Three zones are listed, while each row below carries four amounts, one more than the
            ' zone count.
            With .Zonen
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
            End With

            With .Honorarzeilen2013
                ' Rows are added in rising order of the area key, from 1.000 to 15.000, in steps
                ' that widen from 250 to 1.000. Within each row the four amounts rise from left to
                ' right. All values are passed as strings that use dots as thousands separators.
                .Add(New Honorarzeile("1.000", "70.439", "85.269", "100.098", "114.927", 0, 0))
                .Add(New Honorarzeile("1.250", "78.957", "95.579", "112.202", "128.824", 0, 0))
                .Add(New Honorarzeile("1.500", "86.492", "104.700", "122.909", "141.118", 0, 0))
                .Add(New Honorarzeile("1.750", "93.260", "112.894", "132.527", "152.161", 0, 0))
                .Add(New Honorarzeile("2.000", "99.407", "120.334", "141.262", "162.190", 0, 0))
                .Add(New Honorarzeile("2.500", "111.311", "134.745", "158.178", "181.612", 0, 0))
                .Add(New Honorarzeile("3.000", "121.868", "147.525", "173.181", "198.838", 0, 0))
                .Add(New Honorarzeile("3.500", "131.387", "159.047", "186.707", "214.367", 0, 0))
                .Add(New Honorarzeile("4.000", "140.069", "169.557", "199.045", "228.533", 0, 0))
                .Add(New Honorarzeile("5.000", "155.461", "188.190", "220.918", "253.647", 0, 0))
                .Add(New Honorarzeile("6.000", "168.813", "204.352", "239.892", "275.431", 0, 0))
                .Add(New Honorarzeile("7.000", "180.589", "218.607", "256.626", "294.645", 0, 0))
                .Add(New Honorarzeile("8.000", "191.097", "231.328", "271.559", "311.790", 0, 0))
                .Add(New Honorarzeile("9.000", "200.556", "242.779", "285.001", "327.224", 0, 0))
                .Add(New Honorarzeile("10.000", "209.126", "253.153", "297.179", "341.206", 0, 0))
                .Add(New Honorarzeile("11.000", "216.893", "262.555", "308.217", "353.878", 0, 0))
                .Add(New Honorarzeile("12.000", "223.912", "271.052", "318.191", "365.331", 0, 0))
                .Add(New Honorarzeile("13.000", "230.331", "278.822", "327.313", "375.804", 0, 0))
                .Add(New Honorarzeile("14.000", "236.214", "285.944", "335.673", "385.402", 0, 0))
                .Add(New Honorarzeile("15.000", "241.614", "292.480", "343.346", "394.213", 0, 0))
            End With


            ' The extension set begins with an exact copy of the base set's last row at 15.000, so
            ' both sets share that boundary value. The extension then runs in steps of 1.000 up to
            ' 30.000.
            With .Honorarzeilen2013AHO
                .Add(New Honorarzeile("15.000", "241.614", "292.480", "343.346", "394.213", 0, 0))
                .Add(New Honorarzeile("16.000", "246.699", "298.636", "350.573", "402.510", 0, 0))
                .Add(New Honorarzeile("17.000", "251.389", "304.313", "357.237", "410.161", 0, 0))
                .Add(New Honorarzeile("18.000", "255.715", "309.550", "363.385", "417.220", 0, 0))
                .Add(New Honorarzeile("19.000", "259.706", "314.381", "369.056", "423.731", 0, 0))
                .Add(New Honorarzeile("20.000", "263.386", "318.836", "374.286", "429.736", 0, 0))
                .Add(New Honorarzeile("21.000", "266.777", "322.941", "379.104", "435.268", 0, 0))
                .Add(New Honorarzeile("22.000", "269.898", "326.718", "383.539", "440.360", 0, 0))
                .Add(New Honorarzeile("23.000", "272.765", "330.189", "387.614", "445.038", 0, 0))
                .Add(New Honorarzeile("24.000", "275.395", "333.373", "391.350", "449.328", 0, 0))
                .Add(New Honorarzeile("25.000", "277.800", "336.284", "394.769", "453.253", 0, 0))
                .Add(New Honorarzeile("26.000", "279.994", "338.940", "397.886", "456.832", 0, 0))
                .Add(New Honorarzeile("27.000", "281.987", "341.353", "400.719", "460.085", 0, 0))
                .Add(New Honorarzeile("28.000", "283.791", "343.536", "403.282", "463.027", 0, 0))
                .Add(New Honorarzeile("29.000", "285.414", "345.501", "405.588", "465.675", 0, 0))
                .Add(New Honorarzeile("30.000", "286.865", "347.257", "407.650", "468.043", 0, 0))
            End With

        End With

        ' The table is appended only after all its rows are filled, so this method never puts a
        ' half-built table into the list.
        mHonorartafeln.Add(neu)

    End Sub


End Class
