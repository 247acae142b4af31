Partial Public Class Honorarberechnung

#Region "Fields"

#End Region

#Region "Private methods"

#Region "Add Honorartafeln"

    Private Sub AddTafel2009_01()
        ' § 20 Flächennutzungsplan
        Dim tafel As New Honorartafel("§ 20", "Flächennutzungsplan", "Verrechnungseinheiten", " VE", "", "", True)
        tafel.Tafelindex = 1
        ' The phase shares add up to 100 (3 + 20 + 40 + 30 + 7). Each phase passes the same number
        ' twice.
        With tafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsvorgaben", 20, 20))
            .Add(New Leistungsphase("Vorentwurf", 40, 40))
            .Add(New Leistungsphase("Entwurf", 30, 30))
            .Add(New Leistungsphase("Genehmigungsfähige Planfassung", 7, 7))
        End With
        With tafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With
        ' Rows run in ascending order of base value, from 5.000 to 3.000.000. Numbers are strings
        ' that use dots to group thousands. Each row holds six amounts, one more than the number
        ' of zones. The amounts rise from left to right: the 5.000 row goes from 1.041 up to
        ' 1.698.
        Dim tab As List(Of Honorarzeile) = tafel.Honorarzeilen2009
        tab.Add(New Honorarzeile("5.000", "1.041", "1.169", "1.305", "1.434", "1.570", "1.698"))
        tab.Add(New Honorarzeile("10.000", "2.087", "2.345", "2.604", "2.869", "3.127", "3.386"))
        tab.Add(New Honorarzeile("20.000", "3.335", "3.751", "4.168", "4.589", "5.005", "5.422"))
        tab.Add(New Honorarzeile("40.000", "5.838", "6.569", "7.301", "8.026", "8.757", "9.488"))
        tab.Add(New Honorarzeile("60.000", "7.924", "8.914", "9.904", "10.889", "11.878", "12.868"))
        tab.Add(New Honorarzeile("80.000", "9.786", "11.012", "12.233", "13.459", "14.680", "15.905"))
        tab.Add(New Honorarzeile("100.000", "11.389", "12.812", "14.241", "15.663", "17.092", "18.515"))
        tab.Add(New Honorarzeile("150.000", "15.005", "16.884", "18.757", "20.635", "22.508", "24.387"))
        tab.Add(New Honorarzeile("200.000", "18.065", "20.326", "22.581", "24.842", "27.097", "29.358"))
        tab.Add(New Honorarzeile("250.000", "20.843", "23.448", "26.057", "28.661", "31.271", "33.875"))
        tab.Add(New Honorarzeile("300.000", "23.762", "26.732", "29.701", "32.671", "35.641", "38.610"))
        tab.Add(New Honorarzeile("350.000", "26.749", "30.095", "33.436", "36.782", "40.124", "43.470"))
        tab.Add(New Honorarzeile("400.000", "28.903", "32.514", "36.124", "39.741", "43.351", "46.962"))
        tab.Add(New Honorarzeile("450.000", "30.635", "34.465", "38.295", "42.131", "45.961", "49.792"))
        tab.Add(New Honorarzeile("500.000", "32.648", "36.731", "40.814", "44.892", "48.975", "53.059"))
        tab.Add(New Honorarzeile("600.000", "35.849", "40.332", "44.814", "49.291", "53.774", "58.256"))
        tab.Add(New Honorarzeile("700.000", "37.936", "42.677", "47.418", "52.164", "56.906", "61.647"))
        tab.Add(New Honorarzeile("800.000", "40.022", "45.022", "50.021", "55.028", "60.027", "65.028"))
        tab.Add(New Honorarzeile("900.000", "41.264", "46.422", "51.586", "56.742", "61.906", "67.063"))
        tab.Add(New Honorarzeile("1.000.000", "43.076", "48.458", "53.846", "59.228", "64.616", "69.999"))
        tab.Add(New Honorarzeile("1.500.000", "47.935", "53.925", "59.920", "65.910", "71.906", "77.895"))
        tab.Add(New Honorarzeile("2.000.000", "50.021", "56.276", "62.530", "68.779", "75.032", "81.287"))
        tab.Add(New Honorarzeile("3.000.000", "54.189", "60.961", "67.738", "74.510", "81.287", "88.058"))
        ' The table joins the shared list only after its phases, zones and rows are set.
        mHonorartafeln.Add(tafel)
    End Sub

#End Region

#End Region

End Class
