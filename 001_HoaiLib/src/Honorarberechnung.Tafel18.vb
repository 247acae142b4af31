' Builds fee table 18 and registers it with the Honorarberechnung instance. AddTafel18 creates one
' Honorartafel headed "§ 94" and fills it with three Leistungsphasen, five Honorarzonen and four
' separate sets of Honorarzeile rows: 2002, 1996, 1991 and RifT. It then appends the finished
' table to mHonorartafeln, which is the only class state it touches. Every row is given as text: a
' cost figure followed by six amounts, with dots grouping the thousands. Any numeric handling of
' these strings happens outside this method, so the text must stay in this format.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Builds the whole table in one pass without reading any other table. Nothing here checks
    ''' whether a table with Tafelindex 18 is already in mHonorartafeln, so a second call passes a
    ''' second, separate object to mHonorartafeln.Add.
    ''' </summary>
    Private Sub AddTafel18()
        'Tafel 18 - Baugrundbeurteilung, Gründungsberatung
        Dim Tafel As New Honorartafel("§ 94", _
                                      "Baugrundbeurteilung, Gründungsberatung", "Anrechenbare Kosten", "Waehrung", "", "", True)
        ' Sets the index on the same object the With block fills, so its place before the rows has
        ' no effect on them. The value 18 matches the method name and the "Tafel 18" comment
        ' above, and must be kept in step with them.
        Tafel.Tafelindex = 18
        With Tafel
            ' The three phases are added in a fixed order, and that order is their position in the
            ' list. Their first figures add up to the whole: 15 + 35 + 50 = 100. In each phase the
            ' two figures are equal.
            .Leistungsphasen.Add(New Leistungsphase("Klären der Aufgabenstellung", 15, 15))
            .Leistungsphasen.Add(New Leistungsphase("Auswerten und Darstellen der Baugrunderkundungen", 35, 35))
            .Leistungsphasen.Add(New Leistungsphase("Vorschlag für die Gründung", 50, 50))

            .Zonen.Add(New Honorarzone("I"))
            .Zonen.Add(New Honorarzone("II"))
            .Zonen.Add(New Honorarzone("III"))
            .Zonen.Add(New Honorarzone("IV"))
            .Zonen.Add(New Honorarzone("V"))


            ' 2002 set, 27 rows in ascending order of cost, from 51.129 up to 25.564.594. The cost
            ' steps widen as costs grow: 25.000 to 50.000 at the low end, 500.000 from 1.000.000
            ' to 5.000.000, then 7.500.000, 10.000.000 and 5.000.000 steps. Example: the 100.000
            ' row runs from 682 in its first amount to 3.208 in its sixth, rising at each step.
            .Honorarzeilen2002.Add(New Honorarzeile("51.129", "476", "859", "1.237", "1.621", "1.999", "2.383"))
            .Honorarzeilen2002.Add(New Honorarzeile("75.000", "585", "1.036", "1.481", "1.931", "2.376", "2.827"))
            .Honorarzeilen2002.Add(New Honorarzeile("100.000", "682", "1.188", "1.694", "2.196", "2.701", "3.208"))
            .Honorarzeilen2002.Add(New Honorarzeile("150.000", "838", "1.440", "2.037", "2.639", "3.236", "3.838"))
            .Honorarzeilen2002.Add(New Honorarzeile("200.000", "979", "1.658", "2.336", "3.009", "3.687", "4.365"))
            .Honorarzeilen2002.Add(New Honorarzeile("250.000", "1.097", "1.841", "2.585", "3.333", "4.078", "4.822"))
            .Honorarzeilen2002.Add(New Honorarzeile("300.000", "1.212", "2.016", "2.821", "3.622", "4.427", "5.232"))
            .Honorarzeilen2002.Add(New Honorarzeile("350.000", "1.314", "2.170", "3.026", "3.886", "4.742", "5.598"))
            .Honorarzeilen2002.Add(New Honorarzeile("400.000", "1.409", "2.316", "3.222", "4.125", "5.031", "5.937"))
            .Honorarzeilen2002.Add(New Honorarzeile("450.000", "1.496", "2.448", "3.400", "4.351", "5.303", "6.256"))
            .Honorarzeilen2002.Add(New Honorarzeile("500.000", "1.581", "2.574", "3.571", "4.564", "5.562", "6.555"))
            .Honorarzeilen2002.Add(New Honorarzeile("750.000", "1.954", "3.132", "4.312", "5.486", "6.665", "7.843"))
            .Honorarzeilen2002.Add(New Honorarzeile("1.000.000", "2.282", "3.608", "4.935", "6.261", "7.587", "8.914"))
            .Honorarzeilen2002.Add(New Honorarzeile("1.500.000", "2.817", "4.386", "5.955", "7.528", "9.097", "10.666"))
            .Honorarzeilen2002.Add(New Honorarzeile("2.000.000", "3.282", "5.049", "6.820", "8.587", "10.359", "12.126"))
            .Honorarzeilen2002.Add(New Honorarzeile("2.500.000", "3.687", "5.626", "7.566", "9.510", "11.449", "13.388"))
            .Honorarzeilen2002.Add(New Honorarzeile("3.000.000", "4.056", "6.148", "8.239", "10.331", "12.422", "14.513"))
            .Honorarzeilen2002.Add(New Honorarzeile("3.500.000", "4.400", "6.628", "8.856", "11.085", "13.313", "15.541"))
            .Honorarzeilen2002.Add(New Honorarzeile("4.000.000", "4.719", "7.073", "9.424", "11.779", "14.130", "16.485"))
            .Honorarzeilen2002.Add(New Honorarzeile("4.500.000", "5.017", "7.489", "9.960", "12.427", "14.898", "17.370"))
            .Honorarzeilen2002.Add(New Honorarzeile("5.000.000", "5.304", "7.887", "10.466", "13.047", "15.626", "18.209"))
            .Honorarzeilen2002.Add(New Honorarzeile("7.500.000", "6.567", "9.609", "12.651", "15.693", "18.734", "21.776"))
            .Honorarzeilen2002.Add(New Honorarzeile("10.000.000", "7.640", "11.063", "14.485", "17.907", "21.330", "24.752"))
            .Honorarzeilen2002.Add(New Honorarzeile("15.000.000", "9.450", "13.484", "17.518", "21.552", "25.586", "29.620"))
            .Honorarzeilen2002.Add(New Honorarzeile("20.000.000", "10.998", "15.530", "20.061", "24.598", "29.130", "33.661"))
            .Honorarzeilen2002.Add(New Honorarzeile("25.000.000", "12.369", "17.327", "22.289", "27.248", "32.211", "37.169"))
            ' This top row of the 2002 set is repeated value for value as the first row of the
            ' RifT set. A change to either copy has to be made to both, or the two sets will
            ' disagree at 25.564.594.
            .Honorarzeilen2002.Add(New Honorarzeile("25.564.594", "12.522", "17.527", "22.538", "27.543", "32.554", "37.560"))

            ' 1996 set, 26 rows from 100.000 to 50.000.000. The cost steps are 100.000 between
            ' 200.000 and 1.000.000, 1.000.000 between 2.000.000 and 10.000.000, and 10.000.000
            ' from 20.000.000 on. Every amount here ends in a zero, unlike the 2002 figures.
            .Honorarzeilen1996.Add(New Honorarzeile("100.000", "930", "1.680", "2.420", "3.170", "3.910", "4.660"))
            .Honorarzeilen1996.Add(New Honorarzeile("150.000", "1.160", "2.050", "2.930", "3.820", "4.700", "5.590"))
            .Honorarzeilen1996.Add(New Honorarzeile("200.000", "1.350", "2.350", "3.350", "4.340", "5.340", "6.340"))
            .Honorarzeilen1996.Add(New Honorarzeile("300.000", "1.660", "2.850", "4.030", "5.220", "6.400", "7.590"))
            .Honorarzeilen1996.Add(New Honorarzeile("400.000", "1.940", "3.280", "4.620", "5.950", "7.290", "8.630"))
            .Honorarzeilen1996.Add(New Honorarzeile("500.000", "2.170", "3.640", "5.110", "6.590", "8.060", "9.530"))
            .Honorarzeilen1996.Add(New Honorarzeile("600.000", "2.400", "3.990", "5.580", "7.160", "8.750", "10.340"))
            .Honorarzeilen1996.Add(New Honorarzeile("700.000", "2.600", "4.290", "5.980", "7.680", "9.370", "11.060"))
            .Honorarzeilen1996.Add(New Honorarzeile("800.000", "2.790", "4.580", "6.370", "8.150", "9.940", "11.730"))
            .Honorarzeilen1996.Add(New Honorarzeile("900.000", "2.960", "4.840", "6.720", "8.600", "10.480", "12.360"))
            .Honorarzeilen1996.Add(New Honorarzeile("1.000.000", "3.130", "5.090", "7.060", "9.020", "10.990", "12.950"))
            .Honorarzeilen1996.Add(New Honorarzeile("1.500.000", "3.870", "6.200", "8.530", "10.850", "13.180", "15.510"))
            .Honorarzeilen1996.Add(New Honorarzeile("2.000.000", "4.520", "7.140", "9.760", "12.380", "15.000", "17.620"))
            .Honorarzeilen1996.Add(New Honorarzeile("3.000.000", "5.580", "8.680", "11.780", "14.890", "17.990", "21.090"))
            .Honorarzeilen1996.Add(New Honorarzeile("4.000.000", "6.500", "9.990", "13.490", "16.980", "20.480", "23.970"))
            .Honorarzeilen1996.Add(New Honorarzeile("5.000.000", "7.300", "11.130", "14.960", "18.800", "22.630", "26.460"))
            .Honorarzeilen1996.Add(New Honorarzeile("6.000.000", "8.030", "12.160", "16.290", "20.420", "24.550", "28.680"))
            .Honorarzeilen1996.Add(New Honorarzeile("7.000.000", "8.710", "13.110", "17.510", "21.910", "26.310", "30.710"))
            .Honorarzeilen1996.Add(New Honorarzeile("8.000.000", "9.340", "13.990", "18.630", "23.280", "27.920", "32.570"))
            .Honorarzeilen1996.Add(New Honorarzeile("9.000.000", "9.930", "14.810", "19.690", "24.560", "29.440", "34.320"))
            .Honorarzeilen1996.Add(New Honorarzeile("10.000.000", "10.500", "15.600", "20.690", "25.790", "30.880", "35.980"))
            .Honorarzeilen1996.Add(New Honorarzeile("15.000.000", "13.010", "19.020", "25.030", "31.040", "37.050", "43.060"))
            .Honorarzeilen1996.Add(New Honorarzeile("20.000.000", "15.130", "21.890", "28.650", "35.410", "42.170", "48.930"))
            .Honorarzeilen1996.Add(New Honorarzeile("30.000.000", "18.720", "26.690", "34.660", "42.630", "50.600", "58.570"))
            .Honorarzeilen1996.Add(New Honorarzeile("40.000.000", "21.780", "30.730", "39.680", "48.640", "57.590", "66.540"))
            .Honorarzeilen1996.Add(New Honorarzeile("50.000.000", "24.490", "34.280", "44.080", "53.870", "63.670", "73.460"))

            ' 1991 set, covering the same 26 cost figures as the 1996 set, row for row. Its
            ' amounts are lower throughout; at 100.000, for example, the first amount is 880
            ' against 930 in 1996.
            .Honorarzeilen1991.Add(New Honorarzeile("100.000", "880", "1.580", "2.290", "2.990", "3.700", "4.400"))
            .Honorarzeilen1991.Add(New Honorarzeile("150.000", "1.090", "1.930", "2.760", "3.600", "4.430", "5.270"))
            .Honorarzeilen1991.Add(New Honorarzeile("200.000", "1.270", "2.210", "3.160", "4.090", "5.040", "5.980"))
            .Honorarzeilen1991.Add(New Honorarzeile("300.000", "1.570", "2.700", "3.810", "4.930", "6.040", "7.160"))
            .Honorarzeilen1991.Add(New Honorarzeile("400.000", "1.830", "3.090", "4.360", "5.610", "6.880", "8.140"))
            .Honorarzeilen1991.Add(New Honorarzeile("500.000", "2.050", "3.430", "4.820", "6.220", "7.600", "8.990"))
            .Honorarzeilen1991.Add(New Honorarzeile("600.000", "2.260", "3.750", "5.250", "6.750", "8.250", "9.750"))
            .Honorarzeilen1991.Add(New Honorarzeile("700.000", "2.450", "4.050", "5.640", "7.240", "8.830", "10.430"))
            .Honorarzeilen1991.Add(New Honorarzeile("800.000", "2.630", "4.310", "6.010", "7.690", "9.380", "11.070"))
            .Honorarzeilen1991.Add(New Honorarzeile("900.000", "2.790", "4.570", "6.340", "8.120", "9.890", "11.660"))
            .Honorarzeilen1991.Add(New Honorarzeile("1.000.000", "2.950", "4.810", "6.660", "8.510", "10.360", "12.220"))
            .Honorarzeilen1991.Add(New Honorarzeile("1.500.000", "3.650", "5.850", "8.040", "10.240", "12.430", "14.630"))
            .Honorarzeilen1991.Add(New Honorarzeile("2.000.000", "4.260", "6.730", "9.210", "11.670", "14.150", "16.620"))
            .Honorarzeilen1991.Add(New Honorarzeile("3.000.000", "5.260", "8.180", "11.110", "14.050", "16.970", "19.900"))
            .Honorarzeilen1991.Add(New Honorarzeile("4.000.000", "6.130", "9.430", "12.720", "16.020", "19.310", "22.610"))
            .Honorarzeilen1991.Add(New Honorarzeile("5.000.000", "6.890", "10.510", "14.110", "17.730", "21.340", "24.960"))
            .Honorarzeilen1991.Add(New Honorarzeile("6.000.000", "7.580", "11.470", "15.370", "19.270", "23.170", "27.060"))
            .Honorarzeilen1991.Add(New Honorarzeile("7.000.000", "8.220", "12.360", "16.520", "20.670", "24.830", "28.970"))
            .Honorarzeilen1991.Add(New Honorarzeile("8.000.000", "8.810", "13.200", "17.580", "21.970", "26.350", "30.730"))
            .Honorarzeilen1991.Add(New Honorarzeile("9.000.000", "9.370", "13.970", "18.580", "23.180", "27.790", "32.380"))
            .Honorarzeilen1991.Add(New Honorarzeile("10.000.000", "9.910", "14.720", "19.530", "24.320", "29.130", "33.940"))
            .Honorarzeilen1991.Add(New Honorarzeile("15.000.000", "12.270", "17.940", "23.610", "29.280", "34.950", "40.620"))
            .Honorarzeilen1991.Add(New Honorarzeile("20.000.000", "14.270", "20.650", "27.030", "33.400", "39.780", "46.160"))
            .Honorarzeilen1991.Add(New Honorarzeile("30.000.000", "17.660", "25.180", "32.690", "40.220", "47.730", "55.250"))
            .Honorarzeilen1991.Add(New Honorarzeile("40.000.000", "20.550", "29.000", "37.430", "45.880", "54.320", "62.770"))
            ' Top row of the 1991 set. Its six amounts rise in equal steps of 9.240: 23.100,
            ' 32.340, 41.580, 50.820, 60.060, 69.300. This gives a quick check when retyping the
            ' row.
            .Honorarzeilen1991.Add(New Honorarzeile("50.000.000", "23.100", "32.340", "41.580", "50.820", "60.060", "69.300"))

            ' RifT set, 18 rows, starting at the exact top row of the 2002 set and continuing up
            ' to 500.000.000. The cost steps are 5.000.000 up to 75.000.000, then 100.000.000,
            ' 50.000.000 steps to 300.000.000, and 100.000.000 steps to 500.000.000.
            .HonorarzeilenRifT.Add(New Honorarzeile("25.564.594", "12.522", "17.527", "22.538", "27.543", "32.554", "37.560"))
            .HonorarzeilenRifT.Add(New Honorarzeile("30.000.000", "13.501", "18.911", "24.276", "29.686", "35.096", "40.460"))
            .HonorarzeilenRifT.Add(New Honorarzeile("35.000.000", "14.516", "20.333", "26.098", "31.915", "37.731", "43.540"))
            .HonorarzeilenRifT.Add(New Honorarzeile("40.000.000", "15.474", "21.648", "27.814", "33.989", "40.163", "46.379"))
            .HonorarzeilenRifT.Add(New Honorarzeile("45.000.000", "16.342", "22.866", "29.391", "35.957", "42.482", "49.015"))
            .HonorarzeilenRifT.Add(New Honorarzeile("50.000.000", "17.152", "24.026", "30.901", "37.787", "44.622", "51.497"))
            .HonorarzeilenRifT.Add(New Honorarzeile("55.000.000", "17.952", "25.138", "32.324", "39.510", "46.683", "53.869"))
            .HonorarzeilenRifT.Add(New Honorarzeile("60.000.000", "18.715", "26.200", "33.686", "41.172", "48.658", "56.106"))
            .HonorarzeilenRifT.Add(New Honorarzeile("65.000.000", "19.428", "27.214", "34.963", "42.749", "50.498", "58.270"))
            .HonorarzeilenRifT.Add(New Honorarzeile("70.000.000", "20.128", "28.179", "36.213", "44.264", "52.299", "60.349"))
            .HonorarzeilenRifT.Add(New Honorarzeile("75.000.000", "20.794", "29.094", "37.394", "45.730", "54.030", "62.330"))
            .HonorarzeilenRifT.Add(New Honorarzeile("100.000.000", "23.764", "33.315", "42.818", "52.327", "61.831", "71.335"))
            .HonorarzeilenRifT.Add(New Honorarzeile("150.000.000", "28.758", "40.283", "51.804", "63.327", "74.800", "86.323"))
            .HonorarzeilenRifT.Add(New Honorarzeile("200.000.000", "32.961", "46.157", "59.353", "72.502", "85.693", "98.889"))
            .HonorarzeilenRifT.Add(New Honorarzeile("250.000.000", "36.611", "51.275", "65.938", "80.551", "95.215", "109.879"))
            .HonorarzeilenRifT.Add(New Honorarzeile("300.000.000", "39.901", "55.881", "71.862", "87.791", "103.772", "119.753"))
            .HonorarzeilenRifT.Add(New Honorarzeile("400.000.000", "45.702", "63.955", "82.257", "100.507", "118.808", "137.062"))
            ' Top row of the RifT set, at 500.000.000, runs from 50.769 to 152.302. No set in this
            ' table goes past this cost figure.
            .HonorarzeilenRifT.Add(New Honorarzeile("500.000.000", "50.769", "71.092", "91.374", "111.696", "131.979", "152.302"))


        End With
        ' The table is appended only after every phase, zone and row is in place. mHonorartafeln
        ' never receives a partly filled table 18 from this method.
        mHonorartafeln.Add(Tafel)
    End Sub

End Class
