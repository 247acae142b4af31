Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Holds no state of its own: it creates a new table, fills it completely and only then hands
    ''' it to `mHonorartafeln`, so nothing outside this routine ever sees a half-built table.
    ''' </summary>
    Private Sub AddTafel15()

        ' Besides the four descriptive strings, two empty strings and True are passed; they are
        ' kept exactly as the constructor receives them.
        Dim t = New Honorartafel("§ 78", "Wärmeschutz", "Anrechenbare Kosten", "Waehrung", "", "", True)
        With t
            ' Tafelindex is set explicitly to 15, matching the routine name, since nothing in the
            ' constructor call carries the index.
            .Tafelindex = 15

            ' Phases are added in order, and the first percentage values add up to 20 + 40 + 25 +
            ' 15 + 0 = 100, so the phases together cover the whole fee.
            With .Leistungsphasen
                ' Each phase is given two numbers, and in every phase of this table both numbers
                ' are equal.
                .Add(New Leistungsphase("Erarbeiten des Planungskonzepts", 20.0#, 20.0#))
                .Add(New Leistungsphase("Erarbeiten des Entwurfs", 40.0#, 40.0#))
                .Add(New Leistungsphase("Aufstellen des prüffähigen Nachweises (...)", 25.0#, 25.0#))
                .Add(New Leistungsphase("Abstimmen des geplanten Wärmeschutzes", 15.0#, 15.0#))
                ' This phase is still listed but carries 0 in both numbers, so choosing it adds
                ' nothing to the percentage total.
                .Add(New Leistungsphase("Mitwirken bei der Ausführungsüberwachung", 0.0#, 0.0#))
            End With

            ' Five zones are added, while every fee row below carries six values after its key, so
            ' the value columns do not map one-to-one onto these zone entries.
            With .Zonen
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
                .Add(New Honorarzone("IV"))
                .Add(New Honorarzone("V"))
            End With

            ' Keys in this list rise from 255.646 to 25.564.594 in uneven steps, and all amounts
            ' are written as strings with a dot between groups of three digits.
            With .Honorarzeilen2002
                ' Within this row the values rise from left to right, 542 up to 1.094, as they do
                ' in the other rows shown.
                .Add(New Honorarzeile("255.646", "542", "624", "736", "900", "1.012", "1.094"))
                .Add(New Honorarzeile("500.000", "698", "829", "1.010", "1.271", "1.452", "1.583"))
                .Add(New Honorarzeile("2.500.000", "1.894", "2.196", "2.594", "3.193", "3.590", "3.892"))
                .Add(New Honorarzeile("5.000.000", "2.851", "3.305", "3.909", "4.815", "5.420", "5.873"))
                ' At 25.000.000 the row runs from 11.808 to 20.589. The next and last row sits
                ' only 564.594 higher, at 25.564.594.
                .Add(New Honorarzeile("25.000.000", "11.808", "13.124", "14.881", "17.516", "19.273", "20.589"))

                ' eigentlich gar kein richtiger Wert:
                .Add(New Honorarzeile("25.564.594", "12.061", "13.401", "15.190", "17.875", "19.664", "21.004"))
            End With

            ' This list has its own keys, 500.000 to 50.000.000, and does not share rows with the
            ' 2002 list.
            With .Honorarzeilen1996
                .Add(New Honorarzeile("500.000", "1.060", "1.220", "1.440", "1.760", "1.980", "2.140"))
                .Add(New Honorarzeile("1.000.000", "1.380", "1.640", "2.000", "2.520", "2.880", "3.140"))
                .Add(New Honorarzeile("5.000.000", "3.770", "4.370", "5.160", "6.350", "7.140", "7.740"))
                .Add(New Honorarzeile("10.000.000", "5.660", "6.560", "7.760", "9.560", "10.760", "11.660"))
                .Add(New Honorarzeile("50.000.000", "23.590", "26.210", "29.710", "34.960", "38.460", "41.080"))
            End With

            ' This list uses the same five keys as the 1996 list but with lower amounts, for
            ' example 1.000 instead of 1.060 at key 500.000.
            With .Honorarzeilen1991
                .Add(New Honorarzeile("500.000", "1.000", "1.150", "1.350", "1.660", "1.860", "2.020"))
                .Add(New Honorarzeile("1.000.000", "1.300", "1.550", "1.880", "2.380", "2.710", "2.960"))
                .Add(New Honorarzeile("5.000.000", "3.560", "4.100", "4.950", "6.000", "6.800", "7.300"))
                .Add(New Honorarzeile("10.000.000", "5.340", "6.320", "7.650", "9.100", "10.100", "11.000"))
                .Add(New Honorarzeile("50.000.000", "22.250", "24.730", "28.030", "32.980", "36.280", "38.750"))
            End With

            ' The first row here is identical, key and all six values, to the last row of the 2002
            ' list, so this list continues upward from where that one ends.
            With .HonorarzeilenRifT
                'rIFT
                .Add(New Honorarzeile("25.564.594", "12.061", "13.401", "15.190", "17.875", "19.664", "21.004"))
                ' From here the keys rise in steps of 5.000.000 up to 75.000.000, then in wider
                ' steps up to 500.000.000.
                .Add(New Honorarzeile("30.000.000", "13.396", "14.860", "16.871", "19.844", "21.811", "23.319"))
                .Add(New Honorarzeile("35.000.000", "14.811", "16.466", "18.641", "21.960", "24.171", "25.791"))
                .Add(New Honorarzeile("40.000.000", "16.168", "17.982", "20.349", "23.976", "26.352", "28.156"))
                .Add(New Honorarzeile("45.000.000", "17.478", "19.400", "22.008", "25.894", "28.461", "30.425"))
                .Add(New Honorarzeile("50.000.000", "18.738", "20.800", "23.578", "27.754", "30.521", "32.595"))
                .Add(New Honorarzeile("55.000.000", "19.949", "22.162", "25.089", "29.527", "32.494", "34.706"))
                .Add(New Honorarzeile("60.000.000", "21.111", "23.436", "26.589", "31.277", "34.406", "36.731"))
                .Add(New Honorarzeile("65.000.000", "22.225", "24.686", "28.017", "32.954", "36.270", "38.731"))
                .Add(New Honorarzeile("70.000.000", "23.325", "25.937", "29.417", "34.604", "38.050", "40.660"))
                .Add(New Honorarzeile("75.000.000", "24.425", "27.153", "30.783", "36.186", "39.799", "42.526"))
                .Add(New Honorarzeile("100.000.000", "29.459", "32.779", "37.113", "43.703", "48.036", "51.311"))
                .Add(New Honorarzeile("150.000.000", "38.457", "42.738", "48.424", "56.984", "62.670", "66.948"))
                .Add(New Honorarzeile("200.000.000", "46.427", "51.612", "58.509", "68.833", "75.728", "80.866"))
                .Add(New Honorarzeile("250.000.000", "53.736", "59.730", "67.736", "79.672", "87.633", "93.621"))
                .Add(New Honorarzeile("300.000.000", "60.587", "67.337", "76.309", "89.801", "98.811", "105.517"))
                .Add(New Honorarzeile("400.000.000", "73.162", "81.318", "92.143", "108.410", "119.287", "127.392"))
                ' This last row, at 500.000.000, is the highest key of all five lists in this
                ' table.
                .Add(New Honorarzeile("500.000.000", "84.706", "94.126", "106.666", "125.545", "138.090", "147.504"))
            End With

            ' This list also starts with the final 2002 row, but its rows differ from the RifT
            ' list at equal keys. At 30.000.000, for example, this list gives 13.415 where the
            ' RifT list gives 13.396.
            With .HonorarzeilenHIVKom
                'HIV-Komfort
                .Add(New Honorarzeile("25.564.594", "12.061", "13.401", "15.190", "17.875", "19.664", "21.004"))
                ' The first step is 26.000.000 − 25.564.594 = 435.406; from here the keys rise in
                ' steps of 500.000 up to 35.000.000.
                .Add(New Honorarzeile("26.000.000", "12.197", "13.552", "15.362", "18.077", "19.886", "21.241"))
                .Add(New Honorarzeile("26.500.000", "12.353", "13.725", "15.557", "18.307", "20.140", "21.512"))
                .Add(New Honorarzeile("27.000.000", "12.507", "13.897", "15.752", "18.536", "20.392", "21.781"))
                .Add(New Honorarzeile("27.500.000", "12.661", "14.068", "15.946", "18.764", "20.642", "22.049"))
                .Add(New Honorarzeile("28.000.000", "12.814", "14.237", "16.138", "18.990", "20.891", "22.315"))
                .Add(New Honorarzeile("28.500.000", "12.965", "14.406", "16.329", "19.215", "21.138", "22.579"))
                .Add(New Honorarzeile("29.000.000", "13.116", "14.573", "16.519", "19.439", "21.384", "22.842"))
                .Add(New Honorarzeile("29.500.000", "13.266", "14.740", "16.708", "19.661", "21.629", "23.103"))
                .Add(New Honorarzeile("30.000.000", "13.415", "14.906", "16.896", "19.882", "21.872", "23.362"))
                .Add(New Honorarzeile("30.500.000", "13.564", "15.071", "17.082", "20.102", "22.114", "23.621"))
                .Add(New Honorarzeile("31.000.000", "13.711", "15.234", "17.268", "20.320", "22.354", "23.878"))
                .Add(New Honorarzeile("31.500.000", "13.858", "15.397", "17.453", "20.538", "22.593", "24.133"))
                .Add(New Honorarzeile("32.000.000", "14.004", "15.560", "17.637", "20.754", "22.831", "24.387"))
                .Add(New Honorarzeile("32.500.000", "14.149", "15.721", "17.820", "20.969", "23.068", "24.640"))
                .Add(New Honorarzeile("33.000.000", "14.293", "15.881", "18.001", "21.183", "23.303", "24.891"))
                .Add(New Honorarzeile("33.500.000", "14.437", "16.041", "18.182", "21.396", "23.538", "25.142"))
                .Add(New Honorarzeile("34.000.000", "14.580", "16.200", "18.362", "21.608", "23.771", "25.391"))
                .Add(New Honorarzeile("34.500.000", "14.722", "16.358", "18.542", "21.819", "24.003", "25.638"))
                .Add(New Honorarzeile("35.000.000", "14.864", "16.515", "18.720", "22.029", "24.234", "25.885"))
                ' From 35.000.000 the step widens to 2.500.000, which continues to the end of the
                ' list.
                .Add(New Honorarzeile("37.500.000", "15.562", "17.291", "19.599", "23.063", "25.372", "27.101"))
                .Add(New Honorarzeile("40.000.000", "16.244", "18.049", "20.459", "24.075", "26.484", "28.289"))
                .Add(New Honorarzeile("42.500.000", "16.913", "18.792", "21.300", "25.066", "27.574", "29.453"))
                .Add(New Honorarzeile("45.000.000", "17.568", "19.520", "22.126", "26.037", "28.643", "30.595"))
                .Add(New Honorarzeile("47.500.000", "18.211", "20.235", "22.936", "26.990", "29.692", "31.715"))
                .Add(New Honorarzeile("50.000.000", "18.844", "20.937", "23.732", "27.927", "30.722", "32.816"))
                .Add(New Honorarzeile("52.500.000", "19.465", "21.628", "24.515", "28.848", "31.735", "33.898"))
                .Add(New Honorarzeile("55.000.000", "20.077", "22.307", "25.285", "29.755", "32.733", "34.963"))
                .Add(New Honorarzeile("57.500.000", "20.679", "22.977", "26.044", "30.648", "33.715", "36.012"))
                .Add(New Honorarzeile("60.000.000", "21.273", "23.636", "26.792", "31.528", "34.683", "37.047"))
                .Add(New Honorarzeile("62.500.000", "21.859", "24.287", "27.529", "32.395", "35.638", "38.066"))
                .Add(New Honorarzeile("65.000.000", "22.436", "24.929", "28.257", "33.252", "36.580", "39.072"))
                .Add(New Honorarzeile("67.500.000", "23.007", "25.563", "28.975", "34.097", "37.509", "40.066"))
                .Add(New Honorarzeile("70.000.000", "23.570", "26.189", "29.685", "34.932", "38.428", "41.047"))
                .Add(New Honorarzeile("72.500.000", "24.127", "26.807", "30.386", "35.757", "39.335", "42.016"))
                .Add(New Honorarzeile("75.000.000", "24.677", "27.418", "31.079", "36.572", "40.232", "42.974"))
                .Add(New Honorarzeile("77.500.000", "25.221", "28.023", "31.764", "37.379", "41.120", "43.922"))
                .Add(New Honorarzeile("80.000.000", "25.759", "28.621", "32.442", "38.176", "41.997", "44.859"))
                .Add(New Honorarzeile("82.500.000", "26.292", "29.213", "33.113", "38.966", "42.866", "45.787"))
                .Add(New Honorarzeile("85.000.000", "26.819", "29.799", "33.777", "39.747", "43.725", "46.705"))
                .Add(New Honorarzeile("87.500.000", "27.341", "30.379", "34.434", "40.521", "44.577", "47.614"))
                .Add(New Honorarzeile("90.000.000", "27.858", "30.953", "35.086", "41.287", "45.420", "48.515"))
                .Add(New Honorarzeile("92.500.000", "28.371", "31.523", "35.731", "42.047", "46.255", "49.407"))
                .Add(New Honorarzeile("95.000.000", "28.878", "32.087", "36.370", "42.799", "47.083", "50.291"))
                .Add(New Honorarzeile("97.500.000", "29.382", "32.646", "37.004", "43.545", "47.903", "51.168"))
                .Add(New Honorarzeile("100.000.000", "29.881", "33.201", "37.633", "44.285", "48.717", "52.037"))
                .Add(New Honorarzeile("102.500.000", "30.376", "33.750", "38.256", "45.018", "49.524", "52.898"))
                .Add(New Honorarzeile("105.000.000", "30.866", "34.296", "38.874", "45.745", "50.324", "53.753"))
                .Add(New Honorarzeile("107.500.000", "31.353", "34.837", "39.487", "46.467", "51.118", "54.601"))
                .Add(New Honorarzeile("110.000.000", "31.836", "35.373", "40.096", "47.183", "51.905", "55.442"))
                .Add(New Honorarzeile("112.500.000", "32.316", "35.906", "40.700", "47.894", "52.687", "56.277"))
                ' This list stops at 115.000.000, well below the 500.000.000 reached by the RifT
                ' list.
                .Add(New Honorarzeile("115.000.000", "32.792", "36.435", "41.299", "48.599", "53.463", "57.106"))
            End With

            ' The table is added only after all its lists are filled, as the last step of the
            ' routine.
            mHonorartafeln.Add(t)

        End With

    End Sub

End Class
