' Builds one fee table, keyed by area in hectares, and appends it to the class's mHonorartafeln
' collection once it is fully filled. The table gets four work phases, three zones and three row
' sets (Honorarzeilen2002, Honorarzeilen1996 and Honorarzeilen1991), each with the same eighteen
' area keys. The method only supplies data, and how the rows are read is left to Honorartafel and
' Honorarzeile.
Partial Public Class Honorarberechnung

#Region "Honorartafeln"

    ''' <summary>
    ''' Each call creates and appends a new table, and nothing here checks whether a table with
    ''' index 10 is already in the list.
    ''' </summary>
    Private Sub AddTafel10()
        ' Tafelindex is set through the object initializer rather than the constructor. The unit
        ' string " ha" is passed with its leading space as given.
        Dim Tafel As New Honorartafel("§ 49d", "Pflege- und Entwicklungspläne", "Fläche", " ha", "", "", True) With {.Tafelindex = 10}

        With Tafel.Leistungsphasen
            ' In both numeric columns the four phases sum to 100 (5 + 50 + 40 + 5 = 100), and in
            ' every phase the two values are equal.
            .Add(New Leistungsphase("Zusammenstellen der Angebotsbedingungen", 5, 5))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlage", 50, 50))
            .Add(New Leistungsphase("Konzept der Pflege- und Entwicklungsmaßnahmen", 40, 40))
            .Add(New Leistungsphase("Endgültige Planfassung", 5, 5))
        End With

        With Tafel.Zonen
            ' Three zones are added, while each fee row below carries four value strings after its
            ' area key. The code here does not tie those values to zones.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        With Tafel.Honorarzeilen2002
            ' Each row passes the area key and its values as strings in German notation, with a
            ' dot as thousands separator (for example "10.000" and "189.495"), followed by two
            ' zero arguments. Converting them is left to Honorarzeile. Keys rise from 5 to 10.000,
            ' and values rise along each row and down each column.
            .Add(New Honorarzeile("5", "2.342", "4.678", "7.020", "9.357", 0, 0))
            .Add(New Honorarzeile("10", "2.945", "5.885", "8.820", "11.760", 0, 0))
            .Add(New Honorarzeile("15", "3.375", "6.749", "10.124", "13.498", 0, 0))
            .Add(New Honorarzeile("20", "3.712", "7.419", "11.126", "14.833", 0, 0))
            .Add(New Honorarzeile("30", "4.305", "8.615", "12.931", "17.241", 0, 0))
            .Add(New Honorarzeile("40", "4.842", "9.689", "14.531", "19.378", 0, 0))
            .Add(New Honorarzeile("50", "5.312", "10.625", "15.932", "21.244", 0, 0))
            .Add(New Honorarzeile("75", "6.309", "12.624", "18.943", "25.258", 0, 0))
            .Add(New Honorarzeile("100", "7.153", "14.301", "21.454", "28.602", 0, 0))
            .Add(New Honorarzeile("150", "8.493", "16.975", "25.462", "33.945", 0, 0))
            .Add(New Honorarzeile("200", "9.484", "18.974", "28.464", "37.953", 0, 0))
            .Add(New Honorarzeile("300", "10.824", "21.648", "32.472", "43.296", 0, 0))
            .Add(New Honorarzeile("400", "11.826", "23.652", "35.484", "47.310", 0, 0))
            .Add(New Honorarzeile("500", "12.634", "25.263", "37.887", "50.516", 0, 0))
            .Add(New Honorarzeile("1.000", "15.973", "31.940", "47.913", "63.881", 0, 0))
            .Add(New Honorarzeile("2.500", "23.990", "47.975", "71.964", "95.949", 0, 0))
            .Add(New Honorarzeile("5.000", "34.011", "68.022", "102.028", "136.039", 0, 0))
            .Add(New Honorarzeile("10.000", "47.376", "94.747", "142.124", "189.495", 0, 0))
        End With

        With Tafel.Honorarzeilen1996
            ' This set uses the same eighteen area keys in the same order as the 2002 set, so a
            ' given row position refers to the same area in every set.
            .Add(New Honorarzeile("5", "4.580", "9.150", "13.730", "18.300", 0, 0))
            .Add(New Honorarzeile("10", "5.760", "11.510", "17.250", "23.000", 0, 0))
            .Add(New Honorarzeile("15", "6.600", "13.200", "19.800", "26.400", 0, 0))
            .Add(New Honorarzeile("20", "7.260", "14.510", "21.760", "29.010", 0, 0))
            .Add(New Honorarzeile("30", "8.420", "16.850", "25.290", "33.720", 0, 0))
            .Add(New Honorarzeile("40", "9.470", "18.950", "28.420", "37.900", 0, 0))
            .Add(New Honorarzeile("50", "10.390", "20.780", "31.160", "41.550", 0, 0))
            .Add(New Honorarzeile("75", "12.340", "24.690", "37.050", "49.400", 0, 0))
            .Add(New Honorarzeile("100", "13.990", "27.970", "41.960", "55.940", 0, 0))
            .Add(New Honorarzeile("150", "16.610", "33.200", "49.800", "66.390", 0, 0))
            .Add(New Honorarzeile("200", "18.550", "37.110", "55.670", "74.230", 0, 0))
            .Add(New Honorarzeile("300", "21.170", "42.340", "63.510", "84.680", 0, 0))
            .Add(New Honorarzeile("400", "23.130", "46.260", "69.400", "92.530", 0, 0))
            .Add(New Honorarzeile("500", "24.710", "49.410", "74.100", "98.800", 0, 0))
            .Add(New Honorarzeile("1.000", "31.240", "62.470", "93.710", "124.940", 0, 0))
            .Add(New Honorarzeile("2.500", "46.920", "93.830", "140.750", "187.660", 0, 0))
            .Add(New Honorarzeile("5.000", "66.520", "133.040", "199.550", "266.070", 0, 0))
            .Add(New Honorarzeile("10.000", "92.660", "185.310", "277.970", "370.620", 0, 0))
        End With

        With Tafel.Honorarzeilen1991
            ' The third set repeats the identical key sequence. For example, the row for 100 reads
            ' 13.380 / 26.750 / 40.130 / 53.500 here, against 13.990 / 27.970 / 41.960 / 55.940 in
            ' the 1996 set.
            .Add(New Honorarzeile("5", "4.380", "8.750", "13.130", "17.500", 0, 0))
            .Add(New Honorarzeile("10", "5.500", "11.000", "16.500", "22.000", 0, 0))
            .Add(New Honorarzeile("15", "6.310", "12.620", "18.940", "25.250", 0, 0))
            .Add(New Honorarzeile("20", "6.940", "13.880", "20.810", "27.750", 0, 0))
            .Add(New Honorarzeile("30", "8.060", "16.120", "24.190", "32.250", 0, 0))
            .Add(New Honorarzeile("40", "9.060", "18.120", "27.190", "36.250", 0, 0))
            .Add(New Honorarzeile("50", "9.940", "19.880", "29.810", "39.750", 0, 0))
            .Add(New Honorarzeile("75", "11.810", "23.620", "35.440", "47.250", 0, 0))
            .Add(New Honorarzeile("100", "13.380", "26.750", "40.130", "53.500", 0, 0))
            .Add(New Honorarzeile("150", "15.880", "31.750", "47.630", "63.500", 0, 0))
            .Add(New Honorarzeile("200", "17.750", "35.500", "53.250", "71.000", 0, 0))
            .Add(New Honorarzeile("300", "20.250", "40.500", "60.750", "81.000", 0, 0))
            .Add(New Honorarzeile("400", "22.130", "44.250", "66.380", "88.500", 0, 0))
            .Add(New Honorarzeile("500", "23.630", "47.250", "70.880", "94.500", 0, 0))
            .Add(New Honorarzeile("1.000", "29.880", "59.750", "89.630", "119.500", 0, 0))
            .Add(New Honorarzeile("2.500", "44.880", "89.750", "134.630", "179.500", 0, 0))
            .Add(New Honorarzeile("5.000", "63.630", "127.250", "190.880", "254.500", 0, 0))
            .Add(New Honorarzeile("10.000", "88.630", "177.250", "265.880", "354.500", 0, 0))
        End With

        ' The table is appended only after every collection is filled, so code that reads
        ' mHonorartafeln after this call sees it complete.
        mHonorartafeln.Add(Tafel)
    End Sub

#End Region

End Class
