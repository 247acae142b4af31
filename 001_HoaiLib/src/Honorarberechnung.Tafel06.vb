Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Builds the table for landscape plans in one pass. It creates the Honorartafel, sets its
    ''' index, and fills in its phases and zones. It then adds three lists of fee rows, for 2002,
    ''' 1996 and 1991, and only at the end adds the table to mHonorartafeln. Each row's first string
    ''' is the area key. All three lists use the same 26 keys in the same ascending order, so a row
    ''' added or removed in one list needs the same change in the other two.
    ''' </summary>
    Private Sub AddTafel06()
        ' The unit " ha" keeps its leading space so it can follow a number directly.
        Dim tafel As New Honorartafel("§ 45b", _
                                      "Landschaftspläne", _
                                      "Fläche", " ha", _
                                      "Landschaftsplan", _
                                      "Landschaftspfl. Begleitplan", _
                                      True)

        ' The index matches the 06 in this method's name.
        tafel.Tafelindex = 6

        '-----------------------------------------------------------
        '-- Leistungsphasen --------------------------------------
        '-----------------------------------------------------------

        With tafel.Leistungsphasen
            ' The shares add up to 100 (3 + 37 + 50 + 10 + 0), and both share columns are
            ' identical in every phase. Any edit must keep that total in both columns.
            .Add(New Leistungsphase("Klären der Aufgabenstellung", 3.0, 3.0))
            ' The two middle phases carry most of the total: 37 + 50 = 87 of the 100, which leaves
            ' 13 for the other three phases together.
            .Add(New Leistungsphase("Ermitteln der Planungsvorgaben", 37.0, 37.0))
            .Add(New Leistungsphase("Vorläufige Planfassung (Vorentwurf)", 50.0, 50.0))
            ' This phase brings the running sum to 3 + 37 + 50 + 10 = 100, so the zero-share phase
            ' after it leaves the total unchanged in both columns.
            .Add(New Leistungsphase("Entwurf", 10.0, 10.0))
            ' This phase is listed with a share of zero in both columns, so it adds nothing to the
            ' fee from this table.
            .Add(New Leistungsphase("Genehmigungsfähige Planfassung", 0.0, 0.0))
        End With

        '-----------------------------------------------------------
        '-- Zonen --------------------------------------------------
        '-----------------------------------------------------------

        With tafel.Zonen
            ' Each fee row carries four amounts against these three zones. Keep the number and
            ' order of zones in step with the amount columns.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        '-----------------------------------------------------------
        '-- Honorarzeilen 2002 ----------------------------------
        '-----------------------------------------------------------

        With tafel.Honorarzeilen2002
            ' The 2002 amounts are the 1996 amounts converted at the fixed euro rate of 1.95583
            ' and rounded to whole units, e.g. 22.460 / 1.95583 ≈ 11.484 and 35.940 / 1.95583 ≈
            ' 18.376. A changed 1996 value needs the matching 2002 value changed too.
            .Add(New Honorarzeile("1.000", "11.484", "13.779", "16.080", "18.376", 0.0, 0.0))
            ' The area keys step by 300 from 1.000 to 2.500, by 500 from 3.000 to 10.000 and by
            ' 1.000 from 11.000 to 15.000, giving 26 rows. In every list the amounts rise along
            ' each row and down each column.
            .Add(New Honorarzeile("1.300", "13.928", "16.714", "19.501", "22.287", 0.0, 0.0))
            .Add(New Honorarzeile("1.600", "16.597", "19.915", "23.228", "26.546", 0.0, 0.0))
            .Add(New Honorarzeile("1.900", "18.877", "22.655", "26.429", "30.207", 0.0, 0.0))
            .Add(New Honorarzeile("2.200", "21.004", "25.207", "29.404", "33.607", 0.0, 0.0))
            ' A check of the conversion on this row: 44.920 / 1.95583 ≈ 22.967 and 71.870 /
            ' 1.95583 ≈ 36.747, which match the 1996 row for the same key 2.500.
            .Add(New Honorarzeile("2.500", "22.967", "27.559", "32.155", "36.747", 0.0, 0.0))
            .Add(New Honorarzeile("3.000", "25.994", "31.194", "36.389", "41.588", 0.0, 0.0))
            .Add(New Honorarzeile("3.500", "28.893", "34.671", "40.448", "46.226", 0.0, 0.0))
            .Add(New Honorarzeile("4.000", "31.669", "38.004", "44.339", "50.674", 0.0, 0.0))
            .Add(New Honorarzeile("4.500", "34.328", "41.195", "48.056", "54.923", 0.0, 0.0))
            ' Another check: the 1996 amount 72.100 for key 5.000 gives 72.100 / 1.95583 ≈ 36.864,
            ' the first amount here.
            .Add(New Honorarzeile("5.000", "36.864", "44.237", "51.605", "58.978", 0.0, 0.0))
            .Add(New Honorarzeile("5.500", "39.267", "47.121", "54.974", "62.828", 0.0, 0.0))
            .Add(New Honorarzeile("6.000", "41.558", "49.871", "58.180", "66.494", 0.0, 0.0))
            .Add(New Honorarzeile("6.500", "43.726", "52.474", "61.217", "69.965", 0.0, 0.0))
            .Add(New Honorarzeile("7.000", "45.776", "54.928", "64.080", "73.232", 0.0, 0.0))
            .Add(New Honorarzeile("7.500", "47.734", "57.280", "66.826", "76.372", 0.0, 0.0))
            .Add(New Honorarzeile("8.000", "49.611", "59.535", "69.454", "79.378", 0.0, 0.0))
            .Add(New Honorarzeile("8.500", "51.410", "61.692", "71.975", "82.257", 0.0, 0.0))
            .Add(New Honorarzeile("9.000", "53.128", "63.753", "74.373", "84.997", 0.0, 0.0))
            .Add(New Honorarzeile("9.500", "54.759", "65.711", "76.663", "87.615", 0.0, 0.0))
            ' For key 10.000 the 1996 amount converts as 110.140 / 1.95583 ≈ 56.314, the first
            ' amount on this row.
            .Add(New Honorarzeile("10.000", "56.314", "67.577", "78.836", "90.100", 0.0, 0.0))
            .Add(New Honorarzeile("11.000", "59.254", "71.105", "82.957", "94.809", 0.0, 0.0))
            .Add(New Honorarzeile("12.000", "62.122", "74.541", "86.966", "99.385", 0.0, 0.0))
            .Add(New Honorarzeile("13.000", "64.893", "77.875", "90.851", "103.833", 0.0, 0.0))
            .Add(New Honorarzeile("14.000", "67.593", "81.111", "94.630", "108.148", 0.0, 0.0))
            ' This is the top key, 15.000. The final two numeric arguments are 0.0 on every row of
            ' all three lists, so only the string amounts differ between rows.
            .Add(New Honorarzeile("15.000", "70.205", "84.246", "98.291", "112.331", 0.0, 0.0))
        End With

        '-----------------------------------------------------------
        '-- Honorarzeilen 1996 ----------------------------------
        '-----------------------------------------------------------

        With tafel.Honorarzeilen1996
            ' The 1996 amounts are the 1991 amounts raised by 12.3 % and rounded to tens, e.g.
            ' 20.000 × 1.123 = 22.460 and 40.000 × 1.123 = 44.920.
            .Add(New Honorarzeile("1.000", "22.460", "26.950", "31.450", "35.940", 0.0, 0.0))
            .Add(New Honorarzeile("1.300", "27.240", "32.690", "38.140", "43.590", 0.0, 0.0))
            .Add(New Honorarzeile("1.600", "32.460", "38.950", "45.430", "51.920", 0.0, 0.0))
            .Add(New Honorarzeile("1.900", "36.920", "44.310", "51.690", "59.080", 0.0, 0.0))
            .Add(New Honorarzeile("2.200", "41.080", "49.300", "57.510", "65.730", 0.0, 0.0))
            ' On this row the 1991 amounts for 2.500 give 40.000 × 1.123 = 44.920 and 64.000 ×
            ' 1.123 = 71.872, rounded to 71.870.
            .Add(New Honorarzeile("2.500", "44.920", "53.900", "62.890", "71.870", 0.0, 0.0))
            .Add(New Honorarzeile("3.000", "50.840", "61.010", "71.170", "81.340", 0.0, 0.0))
            .Add(New Honorarzeile("3.500", "56.510", "67.810", "79.110", "90.410", 0.0, 0.0))
            .Add(New Honorarzeile("4.000", "61.940", "74.330", "86.720", "99.110", 0.0, 0.0))
            .Add(New Honorarzeile("4.500", "67.140", "80.570", "93.990", "107.420", 0.0, 0.0))
            ' For key 5.000: 64.200 × 1.123 ≈ 72.097, rounded to tens as 72.100, and 102.720 ×
            ' 1.123 ≈ 115.355, shown as 115.350.
            .Add(New Honorarzeile("5.000", "72.100", "86.520", "100.930", "115.350", 0.0, 0.0))
            .Add(New Honorarzeile("5.500", "76.800", "92.160", "107.520", "122.880", 0.0, 0.0))
            .Add(New Honorarzeile("6.000", "81.280", "97.540", "113.790", "130.050", 0.0, 0.0))
            .Add(New Honorarzeile("6.500", "85.520", "102.630", "119.730", "136.840", 0.0, 0.0))
            .Add(New Honorarzeile("7.000", "89.530", "107.430", "125.330", "143.230", 0.0, 0.0))
            .Add(New Honorarzeile("7.500", "93.360", "112.030", "130.700", "149.370", 0.0, 0.0))
            .Add(New Honorarzeile("8.000", "97.030", "116.440", "135.840", "155.250", 0.0, 0.0))
            .Add(New Honorarzeile("8.500", "100.550", "120.660", "140.770", "160.880", 0.0, 0.0))
            .Add(New Honorarzeile("9.000", "103.910", "124.690", "145.460", "166.240", 0.0, 0.0))
            .Add(New Honorarzeile("9.500", "107.100", "128.520", "149.940", "171.360", 0.0, 0.0))
            ' For key 10.000: 98.080 × 1.123 ≈ 110.144, rounded to tens as 110.140, which is then
            ' the source of the 2002 value 56.314.
            .Add(New Honorarzeile("10.000", "110.140", "132.170", "154.190", "176.220", 0.0, 0.0))
            .Add(New Honorarzeile("11.000", "115.890", "139.070", "162.250", "185.430", 0.0, 0.0))
            .Add(New Honorarzeile("12.000", "121.500", "145.790", "170.090", "194.380", 0.0, 0.0))
            .Add(New Honorarzeile("13.000", "126.920", "152.310", "177.690", "203.080", 0.0, 0.0))
            .Add(New Honorarzeile("14.000", "132.200", "158.640", "185.080", "211.520", 0.0, 0.0))
            ' On the top row the last column follows the same rule: 195.640 × 1.123 ≈ 219.704,
            ' rounded to 219.700.
            .Add(New Honorarzeile("15.000", "137.310", "164.770", "192.240", "219.700", 0.0, 0.0))
        End With

        '-----------------------------------------------------------
        '-- Honorarzeilen 1991 ----------------------------------
        '-----------------------------------------------------------

        With tafel.Honorarzeilen1991
            ' The first 1991 row has evenly spaced amounts (20.000, 24.000, 28.000, 32.000), 4.000
            ' apart.
            .Add(New Honorarzeile("1.000", "20.000", "24.000", "28.000", "32.000", 0.0, 0.0))
            ' Within each 1991 row the four amounts are close to evenly spaced. Here they are
            ' 24.260, 29.110, 33.970 and 38.820, about 4.850 apart, and the fourth is about 1.6
            ' times the first (38.820 / 24.260 ≈ 1.600).
            .Add(New Honorarzeile("1.300", "24.260", "29.110", "33.970", "38.820", 0.0, 0.0))
            .Add(New Honorarzeile("1.600", "28.900", "34.680", "40.450", "46.230", 0.0, 0.0))
            .Add(New Honorarzeile("1.900", "32.880", "39.460", "46.030", "52.610", 0.0, 0.0))
            .Add(New Honorarzeile("2.200", "36.580", "43.900", "51.220", "58.530", 0.0, 0.0))
            ' Like the first row, this row is evenly spaced, here 8.000 apart. It is also exactly
            ' double the first row, for key 2.500 against key 1.000: 40.000 = 2 × 20.000 and
            ' 64.000 = 2 × 32.000.
            .Add(New Honorarzeile("2.500", "40.000", "48.000", "56.000", "64.000", 0.0, 0.0))
            .Add(New Honorarzeile("3.000", "45.270", "54.320", "63.370", "72.430", 0.0, 0.0))
            .Add(New Honorarzeile("3.500", "50.320", "60.380", "70.450", "80.510", 0.0, 0.0))
            .Add(New Honorarzeile("4.000", "55.160", "66.190", "77.220", "88.260", 0.0, 0.0))
            .Add(New Honorarzeile("4.500", "59.790", "71.740", "83.700", "95.660", 0.0, 0.0))
            .Add(New Honorarzeile("5.000", "64.200", "77.040", "89.880", "102.720", 0.0, 0.0))
            .Add(New Honorarzeile("5.500", "68.390", "82.070", "95.740", "109.420", 0.0, 0.0))
            .Add(New Honorarzeile("6.000", "72.380", "86.860", "101.340", "115.810", 0.0, 0.0))
            .Add(New Honorarzeile("6.500", "76.160", "91.390", "106.620", "121.850", 0.0, 0.0))
            .Add(New Honorarzeile("7.000", "79.720", "95.660", "111.600", "127.550", 0.0, 0.0))
            .Add(New Honorarzeile("7.500", "83.130", "99.760", "116.380", "133.010", 0.0, 0.0))
            .Add(New Honorarzeile("8.000", "86.410", "103.690", "120.970", "138.250", 0.0, 0.0))
            .Add(New Honorarzeile("8.500", "89.540", "107.450", "125.350", "143.260", 0.0, 0.0))
            .Add(New Honorarzeile("9.000", "92.530", "111.030", "129.540", "148.040", 0.0, 0.0))
            .Add(New Honorarzeile("9.500", "95.370", "114.450", "133.520", "152.600", 0.0, 0.0))
            ' The same ratio holds at key 10.000: 156.920 / 98.080 ≈ 1.600.
            .Add(New Honorarzeile("10.000", "98.080", "117.690", "137.310", "156.920", 0.0, 0.0))
            .Add(New Honorarzeile("11.000", "103.200", "123.840", "144.480", "165.120", 0.0, 0.0))
            .Add(New Honorarzeile("12.000", "108.190", "129.820", "151.460", "173.100", 0.0, 0.0))
            .Add(New Honorarzeile("13.000", "113.020", "135.630", "158.230", "180.840", 0.0, 0.0))
            .Add(New Honorarzeile("14.000", "117.720", "141.270", "164.810", "188.360", 0.0, 0.0))
            ' The ratio still holds at the top key: 195.640 / 122.280 ≈ 1.600, the same as 32.000
            ' / 20.000 on the first row.
            .Add(New Honorarzeile("15.000", "122.280", "146.730", "171.190", "195.640", 0.0, 0.0))
        End With

        ' The table is appended only after all phases, zones and rows are filled, so the list
        ' never holds a partly built table.
        Me.mHonorartafeln.Add(tafel)
    End Sub


End Class
