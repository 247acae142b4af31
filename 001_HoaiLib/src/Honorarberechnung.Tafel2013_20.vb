' Builds the Bauvermessung fee table (Anlage 1.4.8 (2), Tafelindex 20) and appends it to the
' class-level mHonorartafeln collection. The method fills the table's phases, then its zones, then
' its rows, and only then adds the table. All amounts are passed as German-formatted strings, with
' dots as thousands separators.
Partial Public Class Honorarberechnung

    Private Sub AddTafel2013_20()
        Dim mTafel20 As New Honorartafel("Anlage 1.4.8 (2)", "Bauvermessung", "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 20}

        ' The two numbers given for each phase are equal here, and each column sums to 100 (2 + 5
        ' + 16 + 62 + 15).
        mTafel20.Leistungsphasen.Add(New Leistungsphase("Baugeometrische Beratung", 2, 2))
        mTafel20.Leistungsphasen.Add(New Leistungsphase("Absteckungsunterlagen", 5, 5))
        mTafel20.Leistungsphasen.Add(New Leistungsphase("Bauvorbereitende Vermessung", 16, 16))
        mTafel20.Leistungsphasen.Add(New Leistungsphase("Bauausführungsvermessung", 62, 62))
        mTafel20.Leistungsphasen.Add(New Leistungsphase("Vermessungtechnische Überwachung", 15, 15))

        mTafel20.Zonen.Add(New Honorarzone("I"))
        mTafel20.Zonen.Add(New Honorarzone("II"))
        mTafel20.Zonen.Add(New Honorarzone("III"))
        mTafel20.Zonen.Add(New Honorarzone("IV"))
        mTafel20.Zonen.Add(New Honorarzone("V"))

        ' Each row pairs an anrechenbare Kosten value with six amounts, one more than the number
        ' of zones. Rows run in ascending cost order from 50.000 to 10.000.000 €. Within every row
        ' the amounts rise from left to right, for example from 4.282 to 6.840 at 50.000 €.
        With mTafel20.Honorarzeilen2013
            .Add(New Honorarzeile("50.000", "4.282", "4.782", "5.283", "5.839", "6.339", "6.840"))
            .Add(New Honorarzeile("75.000", "4.648", "5.191", "5.734", "6.338", "6.881", "7.424"))
            .Add(New Honorarzeile("100.000", "5.002", "5.586", "6.171", "6.820", "7.405", "7.989"))
            .Add(New Honorarzeile("150.000", "5.684", "6.349", "7.013", "7.751", "8.416", "9.080"))
            .Add(New Honorarzeile("200.000", "6.344", "7.086", "7.827", "8.651", "9.393", "10.134"))
            .Add(New Honorarzeile("250.000", "6.987", "7.804", "8.621", "9.528", "10.345", "11.162"))
            .Add(New Honorarzeile("300.000", "7.618", "8.508", "9.399", "10.388", "11.278", "12.169"))
            .Add(New Honorarzeile("400.000", "8.848", "9.883", "10.917", "12.066", "13.100", "14.134"))
            .Add(New Honorarzeile("500.000", "10.048", "11.222", "12.397", "13.702", "14.876", "16.051"))
            .Add(New Honorarzeile("600.000", "11.223", "12.535", "13.847", "15.304", "16.616", "17.928"))
            .Add(New Honorarzeile("750.000", "12.950", "14.464", "15.978", "17.659", "19.173", "20.687"))
            .Add(New Honorarzeile("1.000.000", "15.754", "17.596", "19.437", "21.483", "23.325", "25.166"))
            .Add(New Honorarzeile("1.500.000", "21.165", "23.639", "26.113", "28.862", "31.336", "33.810"))
            .Add(New Honorarzeile("2.000.000", "26.393", "29.478", "32.563", "35.990", "39.075", "42.160"))
            .Add(New Honorarzeile("2.500.000", "31.488", "35.168", "38.849", "42.938", "46.619", "50.299 "))
            .Add(New Honorarzeile("3.000.000", "36.480", "40.744", "45.008", "49.745", "54.009", "58.273"))
            .Add(New Honorarzeile("4.000.000", "46.224", "51.626", "57.029", "63.032", "68.435", "73.838"))
            .Add(New Honorarzeile("5.000.000", "55.720", "62.232", "68.745", "75.981", "82.494", "89.007"))
            .Add(New Honorarzeile("7.500.000", "78.690", "87.888", "97.085", "107.305", "116.502", "125.700"))
            .Add(New Honorarzeile("10.000.000", "100.876", "112.667", "124.458", "137.559", "149.350", "161.140"))
        End With

        ' Adding the table last means the shared collection only receives it once its phases,
        ' zones and rows are all set.
        mHonorartafeln.Add(mTafel20)
    End Sub
End Class
