' Registers one fee table: AddTafel14 builds a Honorartafel, gives it index 14, and fills its nine
' Leistungsphase entries, its three Honorarzone entries and its seven row collections. Adding it
' to mHonorartafeln is the last step. Every row is a Honorarzeile whose amounts are passed as
' strings with dots grouping thousands, followed by two zeros. Within each collection, the rows
' are added in ascending order of their first string. Honorarzeilen2002 ends at 3.834.689, and
' HonorarzeilenRifT, HonorarzeilenAHOi, HonorarzeilenAHOh and HonorarzeilenHIVKom each open with
' that identical row, so they continue upward from it.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' The whole table is built in the local variable tafel, and this method adds nothing to
    ''' mHonorartafeln until the final Add, so an exception part-way through adds no table. Each
    ''' call creates a new Honorartafel, so a second call adds a second object with the same
    ''' Tafelindex rather than replacing the first.
    ''' </summary>
    Private Sub AddTafel14()
        Dim tafel As New Honorartafel("§ 74", "Technische Ausrüstung", "Anrechenbare Kosten", "Waehrung", "", "", True)
        ' Tafelindex is set before any collection is filled and before the table is stored, so the
        ' stored object already carries 14, matching the number in the method name.
        tafel.Tafelindex = 14
        ' The two numbers of each phase are equal, and each column sums to 100: 3 + 11 + 15 + 6 +
        ' 18 + 6 + 5 + 33 + 3 = 100. Changing one phase without offsetting another breaks that
        ' total, and the phases keep the order in which they are listed here.
        With tafel.Leistungsphasen
            .Add(New Leistungsphase("Grundlagenermittlung", 3, 3))
            .Add(New Leistungsphase("Vorplanung", 11, 11))
            .Add(New Leistungsphase("Entwurfsplanung", 15, 15))
            .Add(New Leistungsphase("Genehmigungsplanung", 6, 6))
            .Add(New Leistungsphase("Ausführungsplanung", 18, 18))
            .Add(New Leistungsphase("Vorbereitung der Vergabe", 6, 6))
            .Add(New Leistungsphase("Mitwirkung bei der Vergabe", 5, 5))
            ' Objektüberwachung carries 33 of the 100, the largest single share in this table.
            .Add(New Leistungsphase("Objektüberwachung", 33, 33))
            .Add(New Leistungsphase("Objektbetreuung und Dokumentation", 3, 3))
        End With
        ' The zones are added as the Roman numerals I, II and III, in that order; each Honorarzone
        ' receives only its label here.
        With tafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With
        ' Each Honorarzeile takes a first amount and four further amounts as strings, then 0 and
        ' 0, which every row in this method passes. Within a row the four amounts rise in nearly
        ' even steps: 1.478, 1.917, 2.357 and 2.797 differ by 439, 440 and 440.
        With tafel.Honorarzeilen2002
            ' At 5.113, this is the smallest first amount of any collection in this table; the
            ' other collections start at 10.000 or at 3.834.689.
            .Add(New Honorarzeile("5.113", "1.478", "1.917", "2.357", "2.797", 0, 0))
            .Add(New Honorarzeile("7.500", "2.031", "2.624", "3.216", "3.809", 0, 0))
            .Add(New Honorarzeile("10.000", "2.556", "3.289", "4.019", "4.752", 0, 0))
            .Add(New Honorarzeile("15.000", "3.548", "4.528", "5.503", "6.484", 0, 0))
            .Add(New Honorarzeile("20.000", "4.473", "5.693", "6.914", "8.134", 0, 0))
            .Add(New Honorarzeile("25.000", "5.347", "6.808", "8.273", "9.734", 0, 0))
            .Add(New Honorarzeile("30.000", "6.177", "7.882", "9.593", "11.298", 0, 0))
            .Add(New Honorarzeile("35.000", "6.976", "8.913", "10.847", "12.784", 0, 0))
            .Add(New Honorarzeile("40.000", "7.733", "9.901", "12.063", "14.230", 0, 0))
            .Add(New Honorarzeile("45.000", "8.487", "10.856", "13.219", "15.588", 0, 0))
            ' Up to 50.000 the first amounts lie at most 5.000 apart. Beyond that the gaps widen
            ' to 25.000, 50.000, 250.000 and 500.000, so fewer rows cover the larger amounts.
            .Add(New Honorarzeile("50.000", "9.234", "11.810", "14.380", "16.956", 0, 0))
            .Add(New Honorarzeile("75.000", "12.568", "16.041", "19.518", "22.991", 0, 0))
            .Add(New Honorarzeile("100.000", "15.622", "19.854", "24.082", "28.314", 0, 0))
            .Add(New Honorarzeile("150.000", "21.105", "26.593", "32.082", "37.571", 0, 0))
            .Add(New Honorarzeile("200.000", "26.415", "32.827", "39.235", "45.647", 0, 0))
            .Add(New Honorarzeile("250.000", "31.956", "39.250", "46.548", "53.842", 0, 0))
            .Add(New Honorarzeile("300.000", "37.512", "45.677", "53.843", "62.008", 0, 0))
            .Add(New Honorarzeile("350.000", "43.175", "52.249", "61.323", "70.397", 0, 0))
            .Add(New Honorarzeile("400.000", "48.818", "58.870", "68.926", "78.978", 0, 0))
            .Add(New Honorarzeile("450.000", "54.510", "65.482", "76.452", "87.424", 0, 0))
            .Add(New Honorarzeile("500.000", "60.231", "72.092", "83.957", "95.818", 0, 0))
            .Add(New Honorarzeile("750.000", "87.896", "103.271", "118.651", "134.025", 0, 0))
            .Add(New Honorarzeile("1.000.000", "114.267", "131.760", "149.249", "166.741", 0, 0))
            .Add(New Honorarzeile("1.500.000", "164.316", "182.612", "200.903", "219.199", 0, 0))
            .Add(New Honorarzeile("2.000.000", "212.619", "231.248", "249.881", "268.510", 0, 0))
            .Add(New Honorarzeile("2.500.000", "259.767", "280.334", "300.907", "321.474", 0, 0))
            .Add(New Honorarzeile("3.000.000", "304.679", "326.477", "348.271", "370.069", 0, 0))
            .Add(New Honorarzeile("3.500.000", "345.783", "368.653", "391.527", "414.398", 0, 0))
            .Add(New Honorarzeile("3.750.000", "365.114", "388.450", "411.792", "435.128", 0, 0))
            ' 3.834.689 is the largest first amount here. The same row, with 371.515, 394.999,
            ' 418.487 and 441.971, also opens HonorarzeilenRifT, HonorarzeilenAHOi,
            ' HonorarzeilenAHOh and HonorarzeilenHIVKom, so any edit here must be repeated in
            ' those four rows to keep them identical.
            .Add(New Honorarzeile("3.834.689", "371.515", "394.999", "418.487", "441.971", 0, 0))
        End With
        ' Honorarzeilen1996 uses exactly the first amounts of Honorarzeilen1991, from 10.000 to
        ' 7.500.000, but with larger fee amounts: at 1.000.000 the first column holds 120.330
        ' against 113.520, a ratio of about 1,06.
        With tafel.Honorarzeilen1996
            .Add(New Honorarzeile("10.000", "2.890", "3.750", "4.610", "5.470", 0, 0))
            .Add(New Honorarzeile("15.000", "4.050", "5.230", "6.410", "7.590", 0, 0))
            .Add(New Honorarzeile("20.000", "5.090", "6.550", "8.000", "9.460", 0, 0))
            ' From 20.000 up to 100.000 the first amounts advance by 10.000, both here and in
            ' Honorarzeilen1991, and not by 5.000 as in Honorarzeilen2002.
            .Add(New Honorarzeile("30.000", "7.070", "9.020", "10.960", "12.910", 0, 0))
            .Add(New Honorarzeile("40.000", "8.910", "11.340", "13.770", "16.200", 0, 0))
            .Add(New Honorarzeile("50.000", "10.650", "13.560", "16.480", "19.390", 0, 0))
            .Add(New Honorarzeile("60.000", "12.300", "15.700", "19.110", "22.510", 0, 0))
            .Add(New Honorarzeile("70.000", "13.890", "17.750", "21.600", "25.460", 0, 0))
            .Add(New Honorarzeile("80.000", "15.390", "19.710", "24.020", "28.340", 0, 0))
            .Add(New Honorarzeile("90.000", "16.900", "21.610", "26.310", "31.020", 0, 0))
            .Add(New Honorarzeile("100.000", "18.390", "23.520", "28.640", "33.770", 0, 0))
            .Add(New Honorarzeile("150.000", "25.020", "31.930", "38.850", "45.760", 0, 0))
            .Add(New Honorarzeile("200.000", "31.090", "39.500", "47.900", "56.310", 0, 0))
            .Add(New Honorarzeile("300.000", "42.000", "52.900", "63.800", "74.700", 0, 0))
            .Add(New Honorarzeile("400.000", "52.600", "65.300", "77.990", "90.690", 0, 0))
            .Add(New Honorarzeile("500.000", "63.730", "78.190", "92.660", "107.120", 0, 0))
            .Add(New Honorarzeile("600.000", "74.840", "91.040", "107.240", "123.440", 0, 0))
            .Add(New Honorarzeile("700.000", "86.200", "104.230", "122.260", "140.290", 0, 0))
            .Add(New Honorarzeile("800.000", "97.470", "117.480", "137.500", "157.510", 0, 0))
            .Add(New Honorarzeile("900.000", "108.880", "130.700", "152.510", "174.330", 0, 0))
            .Add(New Honorarzeile("1.000.000", "120.330", "143.920", "167.520", "191.110", 0, 0))
            .Add(New Honorarzeile("1.500.000", "175.570", "206.100", "236.640", "267.170", 0, 0))
            .Add(New Honorarzeile("2.000.000", "228.130", "262.700", "297.260", "331.830", 0, 0))
            .Add(New Honorarzeile("3.000.000", "327.990", "363.860", "399.720", "435.590", 0, 0))
            .Add(New Honorarzeile("4.000.000", "424.360", "460.850", "497.350", "533.840", 0, 0))
            .Add(New Honorarzeile("5.000.000", "518.450", "559.140", "599.840", "640.530", 0, 0))
            .Add(New Honorarzeile("6.000.000", "607.730", "650.660", "693.580", "736.510", 0, 0))
            .Add(New Honorarzeile("7.000.000", "688.830", "733.890", "778.960", "824.020", 0, 0))
            ' 7.500.000 is the top first amount here. The 7.500.000 row of HonorarzeilenAHOi
            ' repeats 726.620 and 864.420 and differs by one unit in the two middle amounts
            ' (772.551 and 818.489).
            .Add(New Honorarzeile("7.500.000", "726.620", "772.550", "818.490", "864.420", 0, 0))
        End With
        ' Honorarzeilen1991 has the same 29 first amounts as Honorarzeilen1996. Its last row
        ' scales by the same factor: 685.490 × 1,06 ≈ 726.620, the first amount of the 1996 top
        ' row.
        With tafel.Honorarzeilen1991
            .Add(New Honorarzeile("10.000", "2.730", "3.540", "4.350", "5.160", 0, 0))
            .Add(New Honorarzeile("15.000", "3.820", "4.920", "6.050", "7.160", 0, 0))
            .Add(New Honorarzeile("20.000", "4.800", "6.180", "7.540", "8.920", 0, 0))
            .Add(New Honorarzeile("30.000", "6.670", "8.500", "10.350", "12.180", 0, 0))
            .Add(New Honorarzeile("40.000", "8.410", "10.700", "13.000", "15.280", 0, 0))
            .Add(New Honorarzeile("50.000", "10.050", "12.800", "15.500", "18.290", 0, 0))
            .Add(New Honorarzeile("60.000", "11.600", "14.810", "18.030", "21.240", 0, 0))
            .Add(New Honorarzeile("70.000", "13.100", "16.740", "20.390", "24.020", 0, 0))
            .Add(New Honorarzeile("80.000", "14.520", "18.600", "22.660", "26.740", 0, 0))
            .Add(New Honorarzeile("90.000", "15.940", "20.380", "24.820", "29.260", 0, 0))
            .Add(New Honorarzeile("100.000", "17.350", "22.180", "27.010", "31.860", 0, 0))
            .Add(New Honorarzeile("150.000", "23.600", "30.120", "36.640", "43.170", 0, 0))
            .Add(New Honorarzeile("200.000", "29.330", "37.260", "45.180", "53.120", 0, 0))
            .Add(New Honorarzeile("300.000", "39.620", "49.900", "60.190", "70.470", 0, 0))
            .Add(New Honorarzeile("400.000", "49.620", "61.610", "73.580", "85.560", 0, 0))
            .Add(New Honorarzeile("500.000", "60.120", "73.760", "87.420", "101.060", 0, 0))
            .Add(New Honorarzeile("600.000", "70.600", "85.880", "101.170", "116.450", 0, 0))
            .Add(New Honorarzeile("700.000", "81.320", "98.330", "115.350", "132.350", 0, 0))
            .Add(New Honorarzeile("800.000", "91.950", "110.840", "129.710", "148.590", 0, 0))
            .Add(New Honorarzeile("900.000", "102.720", "123.300", "143.890", "164.460", 0, 0))
            .Add(New Honorarzeile("1.000.000", "113.520", "135.780", "158.030", "180.290", 0, 0))
            .Add(New Honorarzeile("1.500.000", "165.630", "194.430", "223.240", "252.050", 0, 0))
            .Add(New Honorarzeile("2.000.000", "215.220", "247.840", "280.450", "313.050", 0, 0))
            .Add(New Honorarzeile("3.000.000", "309.420", "343.250", "377.110", "410.930", 0, 0))
            .Add(New Honorarzeile("4.000.000", "400.340", "434.760", "469.200", "503.620", 0, 0))
            .Add(New Honorarzeile("5.000.000", "489.100", "527.490", "565.880", "604.270", 0, 0))
            .Add(New Honorarzeile("6.000.000", "573.330", "613.820", "654.320", "694.820", 0, 0))
            .Add(New Honorarzeile("7.000.000", "649.840", "692.360", "734.870", "777.380", 0, 0))
            .Add(New Honorarzeile("7.500.000", "685.490", "728.810", "772.160", "815.490", 0, 0))
        End With
        ' HonorarzeilenRifT runs from 3.834.689 up to 500.000.000, the widest range in this table.
        ' From 4.000.000 its gaps are 1.500.000 up to 10.000.000, then 2.500.000 up to 25.000.000,
        ' 5.000.000 up to 75.000.000, one gap of 25.000.000 to 100.000.000, 50.000.000 up to
        ' 300.000.000, and 100.000.000 above that.
        With tafel.HonorarzeilenRifT
            .Add(New Honorarzeile("3.834.689", "371.515", "394.999", "418.487", "441.971", 0, 0))
            .Add(New Honorarzeile("4.000.000", "383.892", "408.154", "432.427", "456.696", 0, 0))
            .Add(New Honorarzeile("5.500.000", "494.733", "525.983", "557.270", "588.557", 0, 0))
            .Add(New Honorarzeile("7.000.000", "599.648", "637.533", "675.442", "713.352", 0, 0))
            .Add(New Honorarzeile("8.500.000", "700.141", "744.379", "788.636", "832.892", 0, 0))
            ' At 10.000.000 the first column holds 797.102, against 968.827 in HonorarzeilenAHOi,
            ' 797.239 in HonorarzeilenAHOh and 802.279 in HonorarzeilenHIVKom for the same first
            ' amount.
            .Add(New Honorarzeile("10.000.000", "797.102", "847.472", "897.843", "948.254", 0, 0))
            .Add(New Honorarzeile("12.500.000", "951.980", "1.012.177", "1.072.375", "1.132.532", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.100.875", "1.170.473", "1.240.071", "1.309.662", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.244.795", "1.323.441", "1.402.173", "1.480.862", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.384.552", "1.472.071", "1.559.608", "1.647.136", 0, 0))
            .Add(New Honorarzeile("22.500.000", "1.520.784", "1.616.907", "1.713.072", "1.809.236", 0, 0))
            .Add(New Honorarzeile("25.000.000", "1.653.994", "1.758.508", "1.863.113", "1.967.678", 0, 0))
            .Add(New Honorarzeile("30.000.000", "1.912.275", "2.033.134", "2.154.051", "2.274.961", 0, 0))
            .Add(New Honorarzeile("35.000.000", "2.162.240", "2.298.880", "2.435.658", "2.572.307", 0, 0))
            .Add(New Honorarzeile("40.000.000", "2.405.020", "2.557.024", "2.709.139", "2.861.143", 0, 0))
            .Add(New Honorarzeile("45.000.000", "2.641.713", "2.808.648", "2.975.686", "3.142.703", 0, 0))
            .Add(New Honorarzeile("50.000.000", "2.873.051", "3.054.637", "3.236.325", "3.417.933", 0, 0))
            .Add(New Honorarzeile("55.000.000", "3.099.740", "3.295.655", "3.491.672", "3.687.587", 0, 0))
            .Add(New Honorarzeile("60.000.000", "3.322.270", "3.532.247", "3.742.327", "3.952.342", 0, 0))
            .Add(New Honorarzeile("65.000.000", "3.541.073", "3.764.868", "3.988.765", "4.212.611", 0, 0))
            .Add(New Honorarzeile("70.000.000", "3.756.472", "3.993.839", "4.231.380", "4.468.835", 0, 0))
            .Add(New Honorarzeile("75.000.000", "3.968.752", "4.219.517", "4.470.521", "4.721.389", 0, 0))
            .Add(New Honorarzeile("100.000.000", "4.989.034", "5.304.312", "5.619.799", "5.935.180", 0, 0))
            .Add(New Honorarzeile("150.000.000", "6.889.846", "7.325.230", "7.760.963", "8.196.450", 0, 0))
            .Add(New Honorarzeile("200.000.000", "8.666.133", "9.213.759", "9.761.838", "10.309.613", 0, 0))
            .Add(New Honorarzeile("250.000.000", "10.353.191", "11.007.469", "11.662.208", "12.316.639", 0, 0))
            .Add(New Honorarzeile("300.000.000", "11.972.452", "12.729.065", "13.486.184", "14.242.995", 0, 0))
            .Add(New Honorarzeile("400.000.000", "15.053.397", "16.004.668", "16.956.637", "17.908.205", 0, 0))
            ' With 17.983.909 at 500.000.000, the first column is about 3,6 % of the first amount
            ' here, against about 9,7 % at 3.834.689 (371.515).
            .Add(New Honorarzeile("500.000.000", "17.983.909", "19.120.401", "20.257.701", "21.394.455", 0, 0))
        End With
        ' HonorarzeilenAHOi steps by 1.250.000 from 5.000.000 to 22.500.000, and each step adds
        ' 121.103 or 121.104 to the first column. That column is therefore proportional to the
        ' first amount, at about 9,69 %: 5.000.000 gives 484.413, 10.000.000 gives 968.827 and
        ' 20.000.000 gives 1.937.654.
        With tafel.HonorarzeilenAHOi
            .Add(New Honorarzeile("3.834.689", "371.515", "394.999", "418.487", "441.971", 0, 0))
            .Add(New Honorarzeile("5.000.000", "484.413", "515.034", "545.660", "576.280", 0, 0))
            .Add(New Honorarzeile("6.250.000", "605.517", "643.792", "682.075", "720.350", 0, 0))
            .Add(New Honorarzeile("7.500.000", "726.620", "772.551", "818.489", "864.420", 0, 0))
            .Add(New Honorarzeile("8.750.000", "847.724", "901.309", "954.904", "1.008.490", 0, 0))
            .Add(New Honorarzeile("10.000.000", "968.827", "1.030.068", "1.091.319", "1.152.560", 0, 0))
            .Add(New Honorarzeile("11.250.000", "1.089.930", "1.158.826", "1.227.734", "1.296.630", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.211.034", "1.287.585", "1.364.149", "1.440.700", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.332.137", "1.416.343", "1.500.564", "1.584.770", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.453.240", "1.545.102", "1.636.979", "1.728.840", 0, 0))
            .Add(New Honorarzeile("16.250.000", "1.574.344", "1.673.860", "1.773.394", "1.872.910", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.695.447", "1.802.619", "1.909.809", "2.016.980", 0, 0))
            .Add(New Honorarzeile("18.750.000", "1.816.551", "1.931.377", "2.046.224", "2.161.050", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.937.654", "2.060.136", "2.182.639", "2.305.120", 0, 0))
            .Add(New Honorarzeile("21.250.000", "2.058.757", "2.188.894", "2.319.053", "2.449.190", 0, 0))
            .Add(New Honorarzeile("22.500.000", "2.179.861", "2.317.653", "2.455.468", "2.593.260", 0, 0))
        End With
        ' HonorarzeilenAHOh uses the same 1.250.000 grid but stops one step lower, at 21.250.000.
        ' Its first-column increments shrink from 89.288 (5.000.000 → 6.250.000) to 78.427
        ' (10.000.000 → 11.250.000).
        With tafel.HonorarzeilenAHOh
            .Add(New Honorarzeile("3.834.689", "371.515", "394.999", "418.487", "441.971", 0, 0))
            .Add(New Honorarzeile("5.000.000", "458.965", "487.969", "516.994", "546.005", 0, 0))
            .Add(New Honorarzeile("6.250.000", "548.253", "582.900", "617.571", "652.226", 0, 0))
            .Add(New Honorarzeile("7.500.000", "633.956", "674.019", "714.110", "754.182", 0, 0))
            .Add(New Honorarzeile("8.750.000", "716.788", "762.086", "807.415", "852.723", 0, 0))
            .Add(New Honorarzeile("10.000.000", "797.239", "847.622", "898.039", "948.432", 0, 0))
            .Add(New Honorarzeile("11.250.000", "875.666", "931.004", "986.381", "1.041.732", 0, 0))
            ' Starting with the step into this row, each step of 1.250.000 adds 97.296 or 97.297.
            ' From 11.250.000 on, the first column is therefore about 7,78 % of the first amount:
            ' 12.500.000 gives 972.962 and 21.250.000 gives 1.654.036.
            .Add(New Honorarzeile("12.500.000", "972.962", "1.034.449", "1.095.979", "1.157.480", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.070.258", "1.137.894", "1.205.577", "1.273.228", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.167.555", "1.241.339", "1.315.175", "1.388.976", 0, 0))
            .Add(New Honorarzeile("16.250.000", "1.264.851", "1.344.784", "1.424.773", "1.504.724", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.362.147", "1.448.228", "1.534.370", "1.620.472", 0, 0))
            .Add(New Honorarzeile("18.750.000", "1.459.443", "1.551.673", "1.643.968", "1.736.220", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.556.740", "1.655.118", "1.753.566", "1.851.968", 0, 0))
            .Add(New Honorarzeile("21.250.000", "1.654.036", "1.758.563", "1.863.164", "1.967.716", 0, 0))
        End With
        ' In HonorarzeilenHIVKom the first amounts lie 250.000 apart from 4.000.000 to 5.000.000,
        ' then 500.000 apart up to 15.000.000, and 2.500.000 apart up to 80.000.000.
        With tafel.HonorarzeilenHIVKom
            .Add(New Honorarzeile("3.834.689", "371.515", "394.999", "418.487", "441.971", 0, 0))
            .Add(New Honorarzeile("4.000.000", "384.325", "408.619", "432.917", "457.211", 0, 0))
            .Add(New Honorarzeile("4.250.000", "403.503", "429.009", "454.519", "480.025", 0, 0))
            .Add(New Honorarzeile("4.500.000", "422.459", "449.163", "475.872", "502.577", 0, 0))
            .Add(New Honorarzeile("4.750.000", "441.210", "469.099", "496.993", "524.883", 0, 0))
            .Add(New Honorarzeile("5.000.000", "459.767", "488.829", "517.896", "546.959", 0, 0))
            ' The gap widens to 500.000 at this row. The first-column increment per 500.000 falls
            ' from 36.578 (5.000.000 → 5.500.000) to 29.848 (14.500.000 → 15.000.000).
            .Add(New Honorarzeile("5.500.000", "496.345", "527.720", "559.100", "590.475", 0, 0))
            .Add(New Honorarzeile("6.000.000", "532.275", "565.921", "599.572", "633.218", 0, 0))
            .Add(New Honorarzeile("6.500.000", "567.619", "603.499", "639.385", "675.265", 0, 0))
            .Add(New Honorarzeile("7.000.000", "602.432", "640.512", "678.599", "716.680", 0, 0))
            .Add(New Honorarzeile("7.500.000", "636.758", "677.008", "717.266", "757.516", 0, 0))
            .Add(New Honorarzeile("8.000.000", "670.636", "713.028", "755.427", "797.819", 0, 0))
            .Add(New Honorarzeile("8.500.000", "704.100", "748.608", "793.122", "837.630", 0, 0))
            .Add(New Honorarzeile("9.000.000", "737.179", "783.777", "830.383", "876.981", 0, 0))
            .Add(New Honorarzeile("9.500.000", "769.898", "818.564", "867.239", "915.905", 0, 0))
            .Add(New Honorarzeile("10.000.000", "802.279", "852.992", "903.714", "954.427", 0, 0))
            .Add(New Honorarzeile("10.500.000", "834.343", "887.083", "939.832", "992.572", 0, 0))
            .Add(New Honorarzeile("11.000.000", "866.108", "920.856", "975.614", "1.030.362", 0, 0))
            .Add(New Honorarzeile("11.500.000", "897.590", "954.328", "1.011.076", "1.067.814", 0, 0))
            .Add(New Honorarzeile("12.000.000", "928.804", "987.515", "1.046.236", "1.104.947", 0, 0))
            .Add(New Honorarzeile("12.500.000", "959.763", "1.020.431", "1.081.109", "1.141.777", 0, 0))
            .Add(New Honorarzeile("13.000.000", "990.479", "1.053.088", "1.115.708", "1.178.318", 0, 0))
            .Add(New Honorarzeile("13.500.000", "1.020.963", "1.085.499", "1.150.047", "1.214.583", 0, 0))
            .Add(New Honorarzeile("14.000.000", "1.051.226", "1.117.675", "1.184.136", "1.250.585", 0, 0))
            .Add(New Honorarzeile("14.500.000", "1.081.276", "1.149.625", "1.217.986", "1.286.335", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.111.124", "1.181.360", "1.251.607", "1.321.843", 0, 0))
            ' From 15.000.000 on the gap is 2.500.000, and the 17.500.000 row lies 146.452 above
            ' the 15.000.000 row in the first column (1.257.576 against 1.111.124).
            .Add(New Honorarzeile("17.500.000", "1.257.576", "1.337.070", "1.416.576", "1.496.069", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.399.954", "1.488.447", "1.576.955", "1.665.448", 0, 0))
            .Add(New Honorarzeile("22.500.000", "1.538.861", "1.636.135", "1.733.425", "1.830.699", 0, 0))
            .Add(New Honorarzeile("25.000.000", "1.674.758", "1.780.622", "1.886.504", "1.992.368", 0, 0))
            .Add(New Honorarzeile("27.500.000", "1.808.001", "1.922.288", "2.036.594", "2.150.880", 0, 0))
            .Add(New Honorarzeile("30.000.000", "1.938.879", "2.061.438", "2.184.018", "2.306.578", 0, 0))
            .Add(New Honorarzeile("32.500.000", "2.067.624", "2.198.322", "2.329.042", "2.459.739", 0, 0))
            .Add(New Honorarzeile("35.000.000", "2.194.434", "2.333.147", "2.471.884", "2.610.597", 0, 0))
            .Add(New Honorarzeile("37.500.000", "2.319.471", "2.466.089", "2.612.731", "2.759.348", 0, 0))
            .Add(New Honorarzeile("40.000.000", "2.442.878", "2.597.296", "2.751.740", "2.906.158", 0, 0))
            .Add(New Honorarzeile("42.500.000", "2.564.775", "2.726.898", "2.889.049", "3.051.172", 0, 0))
            .Add(New Honorarzeile("45.000.000", "2.685.268", "2.855.008", "3.024.776", "3.194.516", 0, 0))
            .Add(New Honorarzeile("47.500.000", "2.804.450", "2.981.723", "3.159.027", "3.336.300", 0, 0))
            .Add(New Honorarzeile("50.000.000", "2.922.404", "3.107.133", "3.291.894", "3.476.623", 0, 0))
            .Add(New Honorarzeile("52.500.000", "3.039.201", "3.231.314", "3.423.459", "3.615.571", 0, 0))
            .Add(New Honorarzeile("55.000.000", "3.154.910", "3.354.336", "3.553.796", "3.753.223", 0, 0))
            .Add(New Honorarzeile("57.500.000", "3.269.587", "3.476.262", "3.682.973", "3.889.648", 0, 0))
            .Add(New Honorarzeile("60.000.000", "3.383.287", "3.597.149", "3.811.048", "4.024.910", 0, 0))
            .Add(New Honorarzeile("62.500.000", "3.496.058", "3.717.049", "3.938.077", "4.159.068", 0, 0))
            .Add(New Honorarzeile("65.000.000", "3.607.944", "3.836.008", "4.064.110", "4.292.173", 0, 0))
            .Add(New Honorarzeile("67.500.000", "3.718.987", "3.954.069", "4.189.192", "4.424.274", 0, 0))
            .Add(New Honorarzeile("70.000.000", "3.829.223", "4.071.274", "4.313.365", "4.555.416", 0, 0))
            .Add(New Honorarzeile("72.500.000", "3.938.687", "4.187.657", "4.436.669", "4.685.639", 0, 0))
            .Add(New Honorarzeile("75.000.000", "4.047.410", "4.303.253", "4.559.139", "4.814.981", 0, 0))
            .Add(New Honorarzeile("77.500.000", "4.155.422", "4.418.092", "4.680.807", "4.943.478", 0, 0))
            ' 80.000.000 is the top first amount of this collection; its first column, 4.262.751,
            ' is about 5,33 % of it.
            .Add(New Honorarzeile("80.000.000", "4.262.751", "4.532.205", "4.801.706", "5.071.161", 0, 0))
        End With
        ' The table is appended only after every collection has been filled, and this method does
        ' not touch tafel again afterwards.
        mHonorartafeln.Add(tafel)
    End Sub

End Class
