' Builds one fee table for Grünordnungspläne and adds it to the class's shared mHonorartafeln
' list. AddTafel2013_04 fills the table's phases, zones and two sets of fee rows, and registers
' the table only after all of them are in place.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' The table is assembled locally and added to mHonorartafeln only in its final step, so no
    ''' caller sees a partly filled table.
    ''' </summary>
    Private Sub AddTafel2013_04()
        Dim tafel As New Honorartafel("§ 29", "Grünordnungspläne", "Fläche", " ha", "", "", True) With {
            .Tafelindex = 4
        }

        With tafel.Leistungsphasen
            ' Both numeric columns of the four phases sum to 3 + 37 + 50 + 10 = 100.
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlagen", 37, 37))
            .Add(New Leistungsphase("Vorläufige Fassung", 50, 50))
            .Add(New Leistungsphase("Abgestimmte Fassung", 10, 10))
        End With

        ' Zones are added in ascending order I, II, III.
        With tafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        With tafel.Honorarzeilen2013
            ' Keys and amounts are strings in German number format: the comma marks decimals
            ' ("1,5") and the dot groups thousands ("5.219"). The last two arguments are 0 in
            ' every row. Rows run in ascending key order from 1,5 to 250.
            .Add(New Honorarzeile("1,5", "5.219", "6.067", "6.980", "7.828", 0, 0))
            .Add(New Honorarzeile("2", "6.008", "6.985", "8.036", "9.013", 0, 0))
            .Add(New Honorarzeile("3", "7.450", "8.661", "9.965", "11.175", 0, 0))
            .Add(New Honorarzeile("4", "8.770", "10.195", "11.730", "13.155", 0, 0))
            .Add(New Honorarzeile("5", "10.006", "11.632", "13.383", "15.009", 0, 0))
            .Add(New Honorarzeile("10", "15.445", "17.955", "20.658", "23.167", 0, 0))
            .Add(New Honorarzeile("15", "20.183", "23.462", "26.994", "30.274", 0, 0))
            .Add(New Honorarzeile("20", "24.513", "28.496", "32.785", "36.769", 0, 0))
            .Add(New Honorarzeile("25", "28.560", "33.201", "38.199", "42.840", 0, 0))
            .Add(New Honorarzeile("30", "32.394", "37.658", "43.326", "48.590", 0, 0))
            .Add(New Honorarzeile("40", "39.580", "46.011", "52.938", "59.370", 0, 0))
            .Add(New Honorarzeile("50", "46.282", "53.803", "61.902", "69.423", 0, 0))
            .Add(New Honorarzeile("75", "61.579", "71.586", "82.362", "92.369", 0, 0))
            .Add(New Honorarzeile("100", "75.430", "87.687", "100.887", "113.145", 0, 0))
            .Add(New Honorarzeile("125", "88.255", "102.597", "118.042", "132.383", 0, 0))
            .Add(New Honorarzeile("150", "100.288", "116.585", "134.136", "150.433", 0, 0))
            .Add(New Honorarzeile("175", "111.675", "129.822", "149.366", "167.513", 0, 0))
            .Add(New Honorarzeile("200", "122.516", "142.425", "163.866", "183.774", 0, 0))
            .Add(New Honorarzeile("225", "133.555", "155.258", "178.630", "200.333", 0, 0))
            .Add(New Honorarzeile("250", "144.284", "167.730", "192.980", "216.426", 0, 0))
        End With

        With tafel.Honorarzeilen2013AHO
            ' The AHO rows start by repeating the 250 row that ends the 2013 list, with identical
            ' amounts. This means both lists share that boundary row. They then continue upward to
            ' 1.000.
            .Add(New Honorarzeile("250", "144.284", "167.730", "192.980", "216.426", 0, 0))
            .Add(New Honorarzeile("300", "164.957", "191.762", "220.630", "247.435", 0, 0))
            .Add(New Honorarzeile("350", "184.761", "214.785", "247.118", "277.142", 0, 0))
            .Add(New Honorarzeile("400", "203.852", "236.978", "272.653", "305.779", 0, 0))
            .Add(New Honorarzeile("450", "222.341", "258.471", "297.381", "333.511", 0, 0))
            .Add(New Honorarzeile("500", "240.310", "279.361", "321.415", "360.466", 0, 0))
            .Add(New Honorarzeile("600", "274.938", "319.615", "367.729", "412.407", 0, 0))
            .Add(New Honorarzeile("700", "308.114", "358.183", "412.103", "462.172", 0, 0))
            .Add(New Honorarzeile("800", "338.288", "393.260", "452.460", "507.432", 0, 0))
            .Add(New Honorarzeile("900", "367.125", "426.783", "491.030", "550.688", 0, 0))
            .Add(New Honorarzeile("1.000", "394.779", "458.930", "528.016", "592.168", 0, 0))
        End With

        ' Registration happens last, after every collection has been filled.
        mHonorartafeln.Add(tafel)
    End Sub

End Class
