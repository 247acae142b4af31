Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Builds the § 30 table and appends it to mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2009_05()
        ' The unit string " ha" carries its own leading space, and Tafelindex is set to 5 to match
        ' the _05 suffix of this method. The two empty strings and the True flag are passed the
        ' same way for the § 31 table below.
        Dim tafel As New Honorartafel("§ 30", "Landschaftsrahmenplan", "Fläche", " ha", "", "", True) With {.Tafelindex = 5}
        With tafel.Leistungsphasen
            ' The phase shares add up to 100 (20 + 20 + 50 + 10). Keep that total when changing a
            ' share.
            .Add(New Leistungsphase("Landschaftsanalyse", 20, 20))
            ' Both numeric arguments are equal in every phase of both tables here, so a changed
            ' share appears twice in its line.
            .Add(New Leistungsphase("Landschaftsdiagnose", 20, 20))
            .Add(New Leistungsphase("Entwurf", 50, 50))
            .Add(New Leistungsphase("Endgültige Planfassung", 10, 10))
        End With
        With tafel.Zonen
            ' Each Honorarzeile below holds one more amount than there are zones: three amounts
            ' for these two zones.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
        End With
        With tafel.Honorarzeilen2009
            ' Numbers use a dot as thousands separator, so "5.000" is 5000 ha. Rows run in
            ' ascending area order.
            .Add(New Honorarzeile("5.000", "32.402", "40.500", "48.599"))
            ' The three amounts in a row rise from left to right, and the middle one lies close to
            ' the midpoint of the outer two. For 6.000 ha, (37.249 + 55.877) / 2 = 46.563.
            .Add(New Honorarzeile("6.000", "37.249", "46.563", "55.877"))
            .Add(New Honorarzeile("7.000", "41.822", "52.278", "62.732"))
            .Add(New Honorarzeile("8.000", "46.130", "57.665", "69.194"))
            .Add(New Honorarzeile("9.000", "50.021", "62.530", "75.032"))
            .Add(New Honorarzeile("10.000", "53.526", "66.911", "80.297"))
            ' Area steps are not even. They widen from 1.000 ha to 2.000 ha here, to 5.000 ha from
            ' 20.000 and to 10.000 ha from 50.000, so each row states its own area.
            .Add(New Honorarzeile("12.000", "60.005", "75.005", "89.999"))
            .Add(New Honorarzeile("14.000", "65.696", "82.125", "98.548"))
            .Add(New Honorarzeile("16.000", "71.140", "88.930", "106.714"))
            .Add(New Honorarzeile("18.000", "76.168", "95.213", "114.256"))
            .Add(New Honorarzeile("20.000", "81.534", "101.922", "122.305"))
            .Add(New Honorarzeile("25.000", "94.897", "118.626", "142.349"))
            .Add(New Honorarzeile("30.000", "106.106", "132.636", "159.159"))
            .Add(New Honorarzeile("35.000", "115.611", "144.520", "173.423"))
            .Add(New Honorarzeile("40.000", "123.789", "154.739", "185.683"))
            .Add(New Honorarzeile("45.000", "130.419", "163.029", "195.633"))
            .Add(New Honorarzeile("50.000", "138.002", "172.505", "207.005"))
            .Add(New Honorarzeile("60.000", "151.894", "189.868", "227.842"))
            .Add(New Honorarzeile("70.000", "164.463", "205.582", "246.695"))
            .Add(New Honorarzeile("80.000", "174.317", "217.899", "261.476"))
            .Add(New Honorarzeile("90.000", "184.171", "230.216", "276.255"))
            ' This 100.000 ha row is the largest area of the table, and the 5.000 ha row is the
            ' smallest.
            .Add(New Honorarzeile("100.000", "194.531", "243.163", "291.789"))
        End With
        ' The table is appended only after its phases, zones and rows are filled, so
        ' mHonorartafeln receives it complete.
        mHonorartafeln.Add(tafel)
    End Sub
    ''' <summary>
    ''' Builds the § 31 table the same way as AddTafel2009_05 and appends it to mHonorartafeln. It
    ''' uses Tafelindex 6, three zones and a much smaller area range of 5 ha to 10.000 ha.
    ''' </summary>
    Private Sub AddTafel2009_06()
        Dim tafel As New Honorartafel("§ 31", "Pflege- und Entwicklungsplan", "Fläche", " ha", "", "", True) With {.Tafelindex = 6}
        With tafel.Leistungsphasen
            ' These shares also total 100 (5 + 50 + 40 + 5).
            .Add(New Leistungsphase("Zusammenstellen der Ausgangsbedingungen", 5, 5))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlage", 50, 50))
            .Add(New Leistungsphase("Konzept der Pflege- und Entwicklungsmaßnahmen", 40, 40))
            .Add(New Leistungsphase("Endgültige Planfassung", 5, 5))
        End With
        With tafel.Zonen
            ' Adding a zone here means adding one amount to every row below, which gives the four
            ' amounts per row for three zones.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With
        With tafel.Honorarzeilen2009
            ' The areas rise row by row. "1.000" follows "500", so it stands for 1000 ha, not 1
            ' ha.
            .Add(New Honorarzeile("5", "2.576", "5.146", "7.722", "10.293"))
            ' For 10 ha the four amounts 3.240, 6.474, 9.702 and 12.936 rise in near equal steps
            ' of about 3.230. The zone III amount is therefore roughly three times the first.
            .Add(New Honorarzeile("10", "3.240", "6.474", "9.702", "12.936"))
            .Add(New Honorarzeile("15", "3.713", "7.424", "11.136", "14.848"))
            .Add(New Honorarzeile("20", "4.083", "8.161", "12.239", "16.316"))
            .Add(New Honorarzeile("30", "4.736", "9.477", "14.224", "18.965"))
            .Add(New Honorarzeile("40", "5.326", "10.658", "15.984", "21.316"))
            .Add(New Honorarzeile("50", "5.843", "11.688", "17.525", "23.368"))
            .Add(New Honorarzeile("75", "6.940", "13.886", "20.837", "27.784"))
            .Add(New Honorarzeile("100", "7.868", "15.731", "23.599", "31.462"))
            .Add(New Honorarzeile("150", "9.342", "18.673", "28.008", "37.340"))
            .Add(New Honorarzeile("200", "10.432", "20.871", "31.310", "41.748"))
            .Add(New Honorarzeile("300", "11.906", "23.813", "35.719", "47.626"))
            .Add(New Honorarzeile("400", "13.009", "26.017", "39.032", "52.041"))
            .Add(New Honorarzeile("500", "13.897", "27.789", "41.676", "55.568"))
            .Add(New Honorarzeile("1.000", "17.570", "35.134", "52.704", "70.269"))
            .Add(New Honorarzeile("2.500", "26.389", "52.773", "79.160", "105.544"))
            ' The areas 5.000 and 10.000 ha also appear in the § 30 table, but with other amounts
            ' and a different count of amounts per row. Rows therefore cannot be copied between
            ' the two tables.
            .Add(New Honorarzeile("5.000", "37.412", "74.824", "112.231", "149.643"))
            .Add(New Honorarzeile("10.000", "52.114", "104.222", "156.336", "208.445"))
        End With
        ' Appending last keeps the § 31 table out of mHonorartafeln until all its rows are in
        ' place.
        mHonorartafeln.Add(tafel)
    End Sub

End Class
