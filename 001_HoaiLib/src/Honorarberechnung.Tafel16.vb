' Defines one fee table and appends it to the class's shared table collection: AddTafel16 creates
' a Honorartafel with index 16, fills its phases, zones and four sets of fee rows, and only then
' adds it to mHonorartafeln. All values are plain strings with dots as thousands separators, so
' turning them into numbers happens elsewhere. Within each row set the first value climbs from row
' to row, and the fee values climb with it. Option Strict Off permits implicit conversions and
' late binding in this partial file.
Option Strict Off
Option Explicit On
Imports System.Math

Partial Public Class Honorarberechnung
    ''' <summary>
    ''' Populates the table in full before it is added, so the shared collection never holds a
    ''' half-filled entry. The method takes no input and returns nothing; its only effect is the
    ''' single Add at the end.
    ''' </summary>
    Private Sub AddTafel16()

        ' The two empty positions leave those optional constructor arguments at their defaults,
        ' and True fills the one after them.
        Dim lTafel As New Honorartafel("§ 83", "Bauakustik", "Anrechenbare Kosten", "Waehrung", , , True)
        ' Set after construction, so the index is not one of the constructor arguments used above.
        lTafel.Tafelindex = 16

        ' Each phase gets two equal numbers. The first values add up to 100 (10 + 35 + 30 + 5 +
        ' 20), so they read as a complete percentage split across the five phases.
        With lTafel.Leistungsphasen
            .Add(New Leistungsphase("Erarbeiten des Planungskonzepts", 10, 10))
            .Add(New Leistungsphase("Erarbeiten des Entwurfs", 35, 35))
            ' Chr(252) and Chr(220) insert the ANSI characters ü and Ü, which keeps the source
            ' text pure ASCII while the stored names keep their umlauts.
            .Add(New Leistungsphase("Mitwirken bei der Ausf" & Chr(252) & "hrungsplanung", 30, 30))
            .Add(New Leistungsphase("Mitwirken bei der (...) Vergabe", 5, 5))
            .Add(New Leistungsphase("Mitwirken bei der " & Chr(220) & "berwachung (...)", 20, 20))
        End With

        ' Exactly three zones, named with Roman numerals. Each fee row below still carries four
        ' values after its first entry.
        With lTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        ' Each row holds a first value followed by four fee values, all as strings. For example,
        ' the row 300.000 gives 1.765, 2.027, 2.334 and 2.692, and each of these is larger than
        ' the matching value in the row for 255.646 above it.
        With lTafel.Honorarzeilen2002
            .Add(New Honorarzeile("255.646", "1.605", "1.841", "2.117", "2.439"))
            .Add(New Honorarzeile("300.000", "1.765", "2.027", "2.334", "2.692"))
            .Add(New Honorarzeile("350.000", "1.941", "2.228", "2.566", "2.959"))
            .Add(New Honorarzeile("400.000", "2.112", "2.420", "2.792", "3.216"))
            .Add(New Honorarzeile("450.000", "2.278", "2.610", "3.009", "3.463"))
            .Add(New Honorarzeile("500.000", "2.427", "2.784", "3.212", "3.704"))
            .Add(New Honorarzeile("750.000", "3.147", "3.610", "4.164", "4.799"))
            .Add(New Honorarzeile("1.000.000", "3.792", "4.347", "5.011", "5.777"))
            .Add(New Honorarzeile("1.500.000", "4.939", "5.663", "6.534", "7.531"))
            .Add(New Honorarzeile("2.000.000", "5.967", "6.843", "7.895", "9.099"))
            .Add(New Honorarzeile("2.500.000", "6.914", "7.931", "9.150", "10.549"))
            .Add(New Honorarzeile("3.000.000", "7.801", "8.949", "10.319", "11.896"))
            .Add(New Honorarzeile("3.500.000", "8.637", "9.907", "11.427", "13.170"))
            .Add(New Honorarzeile("4.000.000", "9.438", "10.823", "12.485", "14.389"))
            .Add(New Honorarzeile("4.500.000", "10.204", "11.705", "13.498", "15.558"))
            .Add(New Honorarzeile("5.000.000", "10.940", "12.548", "14.475", "16.686"))
            .Add(New Honorarzeile("7.500.000", "14.309", "16.412", "18.929", "21.818"))
            .Add(New Honorarzeile("10.000.000", "17.328", "19.876", "22.921", "26.425"))
            .Add(New Honorarzeile("15.000.000", "22.688", "26.025", "30.015", "34.600"))
            .Add(New Honorarzeile("20.000.000", "27.482", "31.524", "36.357", "41.915"))
            .Add(New Honorarzeile("25.000.000", "31.891", "36.579", "42.188", "48.633"))
            ' This closing row of the 2002 set reappears unchanged as the first row of the
            ' HonorarzeilenRifT set, so the two sets share the value 25.564.594 and its four fees.
            .Add(New Honorarzeile("25.564.594", "32.385", "37.145", "42.841", "49.386"))
        End With


        ' The 1996 set uses a different grid from the 2002 set. It starts at 500.000 and ends at
        ' 50.000.000, with 100.000 steps up to 1.000.000 and 1.000.000 steps from 1.000.000 to
        ' 10.000.000.
        With lTafel.Honorarzeilen1996
            .Add(New Honorarzeile("500.000", "3.140", "3.600", "4.140", "4.770"))
            .Add(New Honorarzeile("600.000", "3.500", "4.020", "4.630", "5.340"))
            .Add(New Honorarzeile("700.000", "3.850", "4.420", "5.090", "5.870"))
            .Add(New Honorarzeile("800.000", "4.190", "4.800", "5.540", "6.380"))
            .Add(New Honorarzeile("900.000", "4.520", "5.180", "5.970", "6.870"))
            .Add(New Honorarzeile("1.000.000", "4.810", "5.520", "6.370", "7.350"))
            .Add(New Honorarzeile("1.500.000", "6.250", "7.170", "8.270", "9.530"))
            .Add(New Honorarzeile("2.000.000", "7.530", "8.630", "9.950", "11.470"))
            .Add(New Honorarzeile("3.000.000", "9.810", "11.250", "12.980", "14.960"))
            .Add(New Honorarzeile("4.000.000", "11.850", "13.590", "15.680", "18.070"))
            .Add(New Honorarzeile("5.000.000", "13.730", "15.750", "18.170", "20.950"))
            .Add(New Honorarzeile("6.000.000", "15.490", "17.770", "20.490", "23.620"))
            .Add(New Honorarzeile("7.000.000", "17.150", "19.670", "22.690", "26.150"))
            .Add(New Honorarzeile("8.000.000", "18.740", "21.490", "24.790", "28.570"))
            .Add(New Honorarzeile("9.000.000", "20.260", "23.240", "26.800", "30.890"))
            .Add(New Honorarzeile("10.000.000", "21.720", "24.910", "28.740", "33.130"))
            .Add(New Honorarzeile("15.000.000", "28.430", "32.610", "37.610", "43.350"))
            .Add(New Honorarzeile("20.000.000", "34.420", "39.480", "45.530", "52.490"))
            .Add(New Honorarzeile("30.000.000", "45.080", "51.710", "59.640", "68.750"))
            .Add(New Honorarzeile("40.000.000", "54.590", "62.620", "72.220", "83.260"))
            .Add(New Honorarzeile("50.000.000", "63.340", "72.650", "83.790", "96.590"))
        End With


        ' The 1991 set has the same 21 first values as the 1996 set, but each fee is lower. At
        ' 500.000, for example, the first fee is 2.960 against 3.140.
        With lTafel.Honorarzeilen1991
            .Add(New Honorarzeile("500.000", "2.960", "3.390", "3.910", "4.500"))
            .Add(New Honorarzeile("600.000", "3.300", "3.780", "4.370", "5.040"))
            .Add(New Honorarzeile("700.000", "3.630", "4.170", "4.810", "5.540"))
            .Add(New Honorarzeile("800.000", "3.950", "4.530", "5.230", "6.020"))
            .Add(New Honorarzeile("900.000", "4.260", "4.880", "5.620", "6.480"))
            .Add(New Honorarzeile("1.000.000", "4.540", "5.210", "6.010", "6.930"))
            .Add(New Honorarzeile("1.500.000", "5.900", "6.770", "7.800", "8.990"))
            .Add(New Honorarzeile("2.000.000", "7.100", "8.150", "9.390", "10.820"))
            .Add(New Honorarzeile("3.000.000", "9.250", "10.620", "12.240", "14.110"))
            .Add(New Honorarzeile("4.000.000", "11.180", "12.830", "14.780", "17.050"))
            .Add(New Honorarzeile("5.000.000", "12.950", "14.860", "17.130", "19.760"))
            .Add(New Honorarzeile("6.000.000", "14.610", "16.760", "19.320", "22.280"))
            .Add(New Honorarzeile("7.000.000", "16.180", "18.570", "21.400", "24.670"))
            .Add(New Honorarzeile("8.000.000", "17.680", "20.280", "23.380", "26.950"))
            .Add(New Honorarzeile("9.000.000", "19.110", "21.920", "25.270", "29.140"))
            .Add(New Honorarzeile("10.000.000", "20.490", "23.520", "27.100", "31.250"))
            .Add(New Honorarzeile("15.000.000", "26.820", "30.780", "35.480", "40.900"))
            .Add(New Honorarzeile("20.000.000", "32.470", "37.270", "42.940", "49.520"))
            .Add(New Honorarzeile("30.000.000", "42.530", "48.810", "56.240", "64.860"))
            .Add(New Honorarzeile("40.000.000", "51.500", "59.100", "68.110", "78.550"))
            .Add(New Honorarzeile("50.000.000", "59.750", "68.570", "79.020", "91.120"))
        End With
        ' Continues the 2002 scale upward from its last row to 500.000.000. Steps are 5.000.000 up
        ' to 75.000.000, then wider above that, with a 100.000.000 step between the last two rows.
        With lTafel.HonorarzeilenRifT
            .Add(New Honorarzeile("25.564.594", "32.385", "37.145", "42.841", "49.386"))
            .Add(New Honorarzeile("30.000.000", "35.916", "41.248", "47.503", "54.802"))
            .Add(New Honorarzeile("35.000.000", "39.740", "45.592", "52.538", "60.599"))
            .Add(New Honorarzeile("40.000.000", "43.372", "49.766", "57.327", "66.139"))
            .Add(New Honorarzeile("45.000.000", "46.849", "53.752", "61.913", "71.434"))
            .Add(New Honorarzeile("50.000.000", "50.180", "57.583", "66.343", "76.525"))
            .Add(New Honorarzeile("55.000.000", "53.402", "61.266", "70.627", "81.420"))
            .Add(New Honorarzeile("60.000.000", "56.527", "64.841", "74.727", "86.195"))
            .Add(New Honorarzeile("65.000.000", "59.554", "68.318", "78.741", "90.799"))
            .Add(New Honorarzeile("70.000.000", "62.483", "71.733", "82.670", "95.313"))
            .Add(New Honorarzeile("75.000.000", "65.383", "75.030", "86.468", "99.711"))
            .Add(New Honorarzeile("100.000.000", "78.858", "90.488", "104.286", "120.250"))
            .Add(New Honorarzeile("150.000.000", "102.698", "117.850", "135.823", "156.614"))
            .Add(New Honorarzeile("200.000.000", "123.974", "142.254", "163.957", "189.035"))
            .Add(New Honorarzeile("250.000.000", "143.437", "164.589", "189.674", "218.729"))
            .Add(New Honorarzeile("300.000.000", "161.583", "185.409", "213.665", "246.404"))
            .Add(New Honorarzeile("400.000.000", "194.926", "223.679", "257.769", "297.250"))
            .Add(New Honorarzeile("500.000.000", "225.530", "258.818", "298.253", "343.888"))
        End With

        ' The table becomes visible to the rest of the class only at this point, once all of its
        ' collections are filled.
        mHonorartafeln.Add(lTafel)

    End Sub

End Class
