Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Puts exactly one table into mHonorartafeln on each call, so a second call would add a second
    ''' table with the same index.
    ''' </summary>
    Private Sub AddTafel17()
        ' The arguments give the section label, the title, the column header for the cost column
        ' and a currency label, followed by two empty strings and True. The object initializer
        ' sets Tafelindex to 17 before any list is filled.
        Dim t As New Honorartafel("§ 89", "Raumakustische Planung und Überwachung", "Anrechenbare Kosten", _
                              "Waehrung", "", "", True) With {.Tafelindex = 17}
        ' Each phase carries two equal percentages, and across the five phases each column sums to
        ' 20 + 35 + 25 + 5 + 15 = 100. A new or changed phase has to keep that total if the shares
        ' are meant to cover the whole fee.
        With t.Leistungsphasen
            .Add(New Leistungsphase("Erarbeiten des Planungskonzepts", 20.0, 20.0))
            .Add(New Leistungsphase("Erarbeiten des raumakustischen Entwurfs", 35.0, 35.0))
            .Add(New Leistungsphase("Mitwirken bei der Ausführungsplanung", 25.0, 25.0))
            ' The "(...)" inside this phase name and the next one is literal text, so it appears
            ' in the name exactly as written.
            .Add(New Leistungsphase("Mitwirken bei der (...) Vergabe", 5.0, 5.0))
            .Add(New Leistungsphase("Mitwirken bei der Überwachung (...)", 15.0, 15.0))
        End With
        With t.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With
        ' Holds 22 rows whose cost values rise from 51.129 to 7.669.378. The grid runs in steps of
        ' 50.000 up to 500.000, then in steps of 250.000 up to 1.000.000, then in steps of 500.000
        ' up to 5.000.000, and ends with 7.500.000 and 7.669.378.
        With t.Honorarzeilen2002
            ' Every value is a string that uses a period to group digits, as "1.000.000" shows.
            ' New rows should follow the same format and keep the cost values ascending. Within a
            ' row the six amounts also rise from left to right, here from 1.084 to 2.715.
            .Add(New Honorarzeile("51.129", "1.084", "1.411", "1.738", "2.061", "2.388", "2.715")) '   2002
            .Add(New Honorarzeile("100.000", "1.245", "1.621", "1.993", "2.368", "2.740", "3.116")) ' ' 2002
            .Add(New Honorarzeile("150.000", "1.405", "1.827", "2.248", "2.664", "3.085", "3.507")) ' ' 2002
            .Add(New Honorarzeile("200.000", "1.556", "2.022", "2.493", "2.959", "3.430", "3.897")) ' ' 2002
            .Add(New Honorarzeile("250.000", "1.706", "2.217", "2.734", "3.245", "3.762", "4.273")) ' ' 2002
            .Add(New Honorarzeile("300.000", "1.861", "2.417", "2.974", "3.530", "4.087", "4.644")) ' ' 2002
            .Add(New Honorarzeile("350.000", "1.998", "2.600", "3.201", "3.802", "4.404", "5.005")) ' ' 2002
            .Add(New Honorarzeile("400.000", "2.142", "2.784", "3.426", "4.072", "4.714", "5.356")) ' ' 2002
            .Add(New Honorarzeile("450.000", "2.287", "2.969", "3.655", "4.338", "5.024", "5.706")) ' ' 2002
            .Add(New Honorarzeile("500.000", "2.420", "3.146", "3.873", "4.603", "5.330", "6.056")) ' ' 2002
            .Add(New Honorarzeile("750.000", "3.094", "4.021", "4.943", "5.871", "6.793", "7.721")) ' ' 2002
            .Add(New Honorarzeile("1.000.000", "3.731", "4.849", "5.967", "7.089", "8.207", "9.325")) ' ' 2002
            .Add(New Honorarzeile("1.500.000", "4.958", "6.442", "7.926", "9.414", "10.898", "12.381")) ' ' 2002
            .Add(New Honorarzeile("2.000.000", "6.132", "7.971", "9.806", "11.646", "13.480", "15.319")) ' ' 2002
            .Add(New Honorarzeile("2.500.000", "7.270", "9.451", "11.631", "13.812", "15.992", "18.172")) ' ' 2002
            .Add(New Honorarzeile("3.000.000", "8.387", "10.904", "13.420", "15.932", "18.448", "20.964")) ' ' 2002
            .Add(New Honorarzeile("3.500.000", "9.485", "12.328", "15.175", "18.016", "20.863", "23.706")) ' ' 2002
            .Add(New Honorarzeile("4.000.000", "10.568", "13.735", "16.904", "20.075", "23.244", "26.411")) ' ' 2002
            .Add(New Honorarzeile("4.500.000", "11.635", "15.124", "18.612", "22.106", "25.594", "29.083")) ' ' 2002
            .Add(New Honorarzeile("5.000.000", "12.692", "16.501", "20.305", "24.115", "27.919", "31.728")) ' ' 2002
            .Add(New Honorarzeile("7.500.000", "17.858", "23.213", "28.569", "33.925", "39.281", "44.636")) ' ' 2002
            ' This last row has the same cost value and the same six amounts as the first row of
            ' HonorarzeilenRifT. The two lists therefore meet at 7.669.378.
            .Add(New Honorarzeile("7.669.378", "18.207", "23.668", "29.128", "34.589", "40.049", "45.510")) ' ' 2002
        End With
        ' Holds 21 rows on a different grid: steps of 100.000 from 100.000 to 1.000.000, then
        ' 1.500.000 and 2.000.000, then steps of 1.000.000 up to 10.000.000, and a final row at
        ' 15.000.000. Every amount in this list is a multiple of ten.
        With t.Honorarzeilen1996
            .Add(New Honorarzeile("100.000", "2.120", "2.760", "3.400", "4.030", "4.670", "5.310")) '' 1996
            .Add(New Honorarzeile("200.000", "2.450", "3.190", "3.920", "4.660", "5.390", "6.130")) '' 1996
            .Add(New Honorarzeile("300.000", "2.770", "3.600", "4.430", "5.250", "6.080", "6.910")) '' 1996
            .Add(New Honorarzeile("400.000", "3.070", "3.990", "4.920", "5.840", "6.770", "7.690")) '' 1996
            .Add(New Honorarzeile("500.000", "3.370", "4.380", "5.400", "6.410", "7.430", "8.440")) '' 1996
            .Add(New Honorarzeile("600.000", "3.680", "4.780", "5.880", "6.980", "8.080", "9.180")) '' 1996
            .Add(New Honorarzeile("700.000", "3.950", "5.140", "6.330", "7.520", "8.710", "9.900")) '' 1996
            .Add(New Honorarzeile("800.000", "4.240", "5.510", "6.780", "8.060", "9.330", "10.600")) '' 1996
            .Add(New Honorarzeile("900.000", "4.530", "5.880", "7.240", "8.590", "9.950", "11.300")) '' 1996
            .Add(New Honorarzeile("1.000.000", "4.790", "6.230", "7.670", "9.120", "10.560", "12.000")) '' 1996
            .Add(New Honorarzeile("1.500.000", "6.140", "7.980", "9.810", "11.650", "13.480", "15.320")) '' 1996
            .Add(New Honorarzeile("2.000.000", "7.410", "9.630", "11.850", "14.080", "16.300", "18.520")) '' 1996
            .Add(New Honorarzeile("3.000.000", "9.860", "12.810", "15.760", "18.720", "21.670", "24.620")) '' 1996
            .Add(New Honorarzeile("4.000.000", "12.200", "15.860", "19.510", "23.170", "26.820", "30.480")) '' 1996
            .Add(New Honorarzeile("5.000.000", "14.470", "18.810", "23.150", "27.490", "31.830", "36.170")) '' 1996
            .Add(New Honorarzeile("6.000.000", "16.700", "21.710", "26.720", "31.720", "36.730", "41.740")) '' 1996
            .Add(New Honorarzeile("7.000.000", "18.890", "24.550", "30.220", "35.880", "41.550", "47.210")) '' 1996
            .Add(New Honorarzeile("8.000.000", "21.050", "27.360", "33.670", "39.990", "46.300", "52.610")) '' 1996
            .Add(New Honorarzeile("9.000.000", "23.180", "30.130", "37.080", "44.040", "50.990", "57.940")) '' 1996
            .Add(New Honorarzeile("10.000.000", "25.290", "32.880", "40.460", "48.050", "55.630", "63.220")) '' 1996
            .Add(New Honorarzeile("15.000.000", "35.610", "46.290", "56.970", "67.650", "78.330", "89.010")) '' 1996
        End With
        ' Uses exactly the same 21 cost values as Honorarzeilen1996, but with lower amounts. For
        ' example, the 100.000 row starts at 2.000 here and at 2.120 in the 1996 list.
        With t.Honorarzeilen1991
            .Add(New Honorarzeile("100.000", "2.000", "2.610", "3.200", "3.810", "4.400", "5.010")) '' 1991
            .Add(New Honorarzeile("200.000", "2.310", "3.000", "3.700", "4.390", "5.080", "5.780")) '' 1991
            .Add(New Honorarzeile("300.000", "2.610", "3.390", "4.180", "4.960", "5.740", "6.520")) '' 1991
            .Add(New Honorarzeile("400.000", "2.900", "3.770", "4.640", "5.510", "6.380", "7.250")) '' 1991
            .Add(New Honorarzeile("500.000", "3.180", "4.140", "5.090", "6.050", "7.010", "7.960")) '' 1991
            .Add(New Honorarzeile("600.000", "3.470", "4.500", "5.530", "6.580", "7.610", "8.660")) '' 1991
            .Add(New Honorarzeile("700.000", "3.730", "4.850", "5.970", "7.100", "8.210", "9.340")) '' 1991
            .Add(New Honorarzeile("800.000", "4.000", "5.200", "6.400", "7.600", "8.800", "10.000")) '' 1991
            .Add(New Honorarzeile("900.000", "4.270", "5.540", "6.820", "8.110", "9.380", "10.660")) '' 1991
            .Add(New Honorarzeile("1.000.000", "4.520", "5.890", "7.240", "8.600", "9.960", "11.320")) '' 1991
            .Add(New Honorarzeile("1.500.000", "5.790", "7.510", "9.250", "10.990", "12.720", "14.450")) '' 1991
            .Add(New Honorarzeile("2.000.000", "6.990", "9.090", "11.180", "13.280", "15.370", "17.470")) '' 1991
            .Add(New Honorarzeile("3.000.000", "9.300", "12.080", "14.860", "17.660", "20.440", "23.230")) '' 1991
            .Add(New Honorarzeile("4.000.000", "11.510", "14.950", "18.400", "21.860", "25.300", "28.750")) '' 1991
            .Add(New Honorarzeile("5.000.000", "13.650", "17.740", "21.840", "25.940", "30.020", "34.120")) '' 1991
            .Add(New Honorarzeile("6.000.000", "15.750", "20.470", "25.190", "29.930", "34.640", "39.380")) '' 1991
            .Add(New Honorarzeile("7.000.000", "17.820", "23.160", "28.500", "33.860", "39.180", "44.540")) '' 1991
            .Add(New Honorarzeile("8.000.000", "19.860", "25.810", "31.760", "37.730", "43.660", "49.630")) '' 1991
            .Add(New Honorarzeile("9.000.000", "21.870", "28.420", "34.970", "41.560", "48.080", "54.660")) '' 1991
            .Add(New Honorarzeile("10.000.000", "23.860", "31.010", "38.160", "45.340", "52.460", "59.640")) '' 1991
            .Add(New Honorarzeile("15.000.000", "33.590", "43.660", "53.720", "63.830", "73.870", "83.970")) '' 1991
        End With

        ' Starts at the cost value where Honorarzeilen2002 ends, repeating that row unchanged, and
        ' continues the same six columns up to 500.000.000. A value from 7.669.378 upward can
        ' therefore be looked up here on a grid that joins without a gap.
        With t.HonorarzeilenRifT
            .Add(New Honorarzeile("7.669.378", "18.207", "23.668", "29.128", "34.589", "40.049", "45.510"))
            .Add(New Honorarzeile("10.000.000", "21.139", "27.448", "33.756", "40.113", "46.468", "52.777"))
            .Add(New Honorarzeile("15.000.000", "26.532", "34.498", "42.417", "50.387", "58.357", "66.324"))
            .Add(New Honorarzeile("20.000.000", "31.182", "40.566", "49.899", "59.282", "68.619", "78.003"))
            .Add(New Honorarzeile("25.000.000", "35.373", "45.975", "56.571", "67.218", "77.813", "88.415"))
            .Add(New Honorarzeile("30.000.000", "39.212", "50.969", "62.682", "74.491", "86.204", "98.006"))
            .Add(New Honorarzeile("35.000.000", "42.753", "55.574", "68.387", "81.259", "94.029", "106.901"))
            .Add(New Honorarzeile("40.000.000", "46.085", "59.913", "73.742", "87.580", "101.357", "115.238"))
            .Add(New Honorarzeile("45.000.000", "49.262", "64.009", "78.797", "93.585", "108.321", "123.160"))
            .Add(New Honorarzeile("50.000.000", "52.253", "67.939", "83.597", "99.335", "114.942", "130.691"))
            .Add(New Honorarzeile("55.000.000", "55.164", "71.684", "88.193", "104.803", "121.298", "137.870"))
            .Add(New Honorarzeile("60.000.000", "57.913", "75.272", "92.630", "110.053", "127.373", "144.783"))
            .Add(New Honorarzeile("65.000.000", "60.577", "78.749", "96.884", "115.143", "133.227", "151.450"))
            .Add(New Honorarzeile("70.000.000", "63.157", "82.093", "101.014", "120.052", "138.922", "157.909"))
            .Add(New Honorarzeile("75.000.000", "65.672", "85.358", "105.011", "124.799", "144.435", "164.172"))
            ' After 75.000.000 the steps widen from 5.000.000 to 50.000.000, and from 300.000.000
            ' they widen to 100.000.000. This is why only 22 rows are needed to reach 500.000.000.
            .Add(New Honorarzeile("100.000.000", "77.147", "100.303", "123.409", "146.621", "169.680", "192.888"))
            .Add(New Honorarzeile("150.000.000", "96.891", "125.946", "154.996", "184.149", "213.101", "242.253"))
            .Add(New Honorarzeile("200.000.000", "113.974", "148.132", "182.291", "216.598", "250.654", "284.915"))
            .Add(New Honorarzeile("250.000.000", "129.237", "167.990", "206.698", "245.605", "284.256", "323.112"))
            .Add(New Honorarzeile("300.000.000", "143.228", "186.177", "229.074", "272.176", "314.978", "358.028"))
            .Add(New Honorarzeile("400.000.000", "168.364", "218.820", "269.225", "319.928", "370.231", "420.837"))
            .Add(New Honorarzeile("500.000.000", "190.904", "248.127", "305.301", "362.780", "419.851", "477.228"))
        End With

        ' The table is added here, after all four row lists, the zones and the phases are in
        ' place.
        mHonorartafeln.Add(t)
    End Sub

End Class
