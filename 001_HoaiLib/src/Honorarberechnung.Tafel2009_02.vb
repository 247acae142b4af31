Partial Public Class Honorarberechnung

#Region "Honorartafel § 21 2009-02-02"
    ''' <summary>
    ''' Builds one complete fee table for § 21 and appends it to mHonorartafeln. Nothing here checks
    ''' for an existing entry, so calling this twice adds the table twice.
    ''' </summary>
    Private Sub AddTafel2009_02()
        ' Tafelindex is set through the object initializer, so it is assigned only after the
        ' constructor has run with its seven arguments.
        Dim tafel As New Honorartafel("§ 21", "Bebauungsplan", "Fläche", " ha", "", "", True) With {.Tafelindex = 2}

        ' The five phase shares add up to 100 (3 + 20 + 40 + 30 + 7), so adding, removing or
        ' changing a phase means rebalancing the others.
        With tafel.Leistungsphasen
            ' Each phase passes the same number twice, 3 and 3 here, and all five phases keep the
            ' two numbers equal.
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

        ' Amounts are strings in German notation, with a dot grouping thousands and a comma as the
        ' decimal mark. So "1.592" is one thousand five hundred ninety-two and "0,5" is half a
        ' hectare, and new rows should keep the same notation.
        With tafel.Honorarzeilen2009
            ' Each row has the area in hectares followed by six amounts, one more than the five
            ' zones. The amounts rise from left to right. Every row must keep six amounts.
            .Add(New Honorarzeile("0,5", "472", "1.592", "3.516", "5.438", "7.362", "8.481"))
            ' The 0,5 and 1 ha rows come before the regular steps. From 0,5 to 1 ha the first
            ' amount goes from 472 to 954, roughly doubling.
            .Add(New Honorarzeile("1", "954", "2.907", "6.266", "9.628", "12.987", "14.944"))

            ' Rows are in ascending area order: 1 ha steps up to 25, then 5 ha steps up to 50,
            ' then 10 ha steps up to 100. New rows must keep that order.
            .Add(New Honorarzeile("2", "1.895", "5.068", "10.512", "15.950", "21.395", "24.566"))
            .Add(New Honorarzeile("3", "2.840", "7.036", "14.230", "21.428", "28.622", "32.817"))
            .Add(New Honorarzeile("4", "3.791", "8.813", "17.419", "26.023", "34.628", "39.651"))
            .Add(New Honorarzeile("5", "4.736", "10.579", "20.602", "30.624", "40.646", "46.489"))
            .Add(New Honorarzeile("6", "5.686", "12.120", "23.155", "34.189", "45.224", "51.658"))
            .Add(New Honorarzeile("7", "6.524", "13.464", "25.359", "37.260", "49.156", "56.096"))
            .Add(New Honorarzeile("8", "7.149", "14.645", "27.502", "40.359", "53.216", "60.713"))
            .Add(New Honorarzeile("9", "7.778", "15.787", "29.516", "43.239", "56.968", "64.977"))
            ' At 10 ha the six amounts span from 8.403 in the first column to 69.240 in the last.
            .Add(New Honorarzeile("10", "8.403", "16.918", "31.518", "46.124", "60.724", "69.240"))
            .Add(New Honorarzeile("11", "9.021", "18.009", "33.414", "48.818", "64.222", "73.211"))
            .Add(New Honorarzeile("12", "9.651", "19.021", "35.083", "51.152", "67.214", "76.585"))
            .Add(New Honorarzeile("13", "10.281", "20.033", "36.754", "53.481", "70.201", "79.954"))
            .Add(New Honorarzeile("14", "10.832", "21.108", "38.722", "56.338", "73.953", "84.228"))
            .Add(New Honorarzeile("15", "11.350", "22.210", "40.832", "59.459", "78.081", "88.942"))
            .Add(New Honorarzeile("16", "11.872", "23.323", "42.952", "62.575", "82.203", "93.654"))
            .Add(New Honorarzeile("17", "12.396", "24.432", "45.062", "65.685", "86.315", "98.351"))
            .Add(New Honorarzeile("18", "12.918", "25.540", "47.176", "68.813", "90.449", "103.069"))
            .Add(New Honorarzeile("19", "13.442", "26.648", "49.286", "71.928", "94.566", "107.771"))
            .Add(New Honorarzeile("20", "13.959", "27.755", "51.400", "75.044", "98.688", "112.484"))
            .Add(New Honorarzeile("21", "14.483", "28.807", "53.368", "77.935", "102.496", "116.820"))
            .Add(New Honorarzeile("22", "15.005", "29.871", "55.353", "80.831", "106.315", "121.179"))
            .Add(New Honorarzeile("23", "15.511", "30.917", "57.322", "83.733", "110.139", "125.544"))
            .Add(New Honorarzeile("24", "16.035", "31.974", "59.302", "86.624", "113.952", "129.891"))
            .Add(New Honorarzeile("25", "16.569", "33.042", "61.287", "89.526", "117.772", "134.244"))
            ' This is the first row of the 5 ha steps, so the area jumps from 25 to 30 and the gap
            ' to the next row is five times wider than in the rows above.
            .Add(New Honorarzeile("30", "18.796", "38.133", "71.287", "104.436", "137.590", "156.927"))
            .Add(New Honorarzeile("35", "20.821", "43.031", "81.106", "119.188", "157.264", "179.474"))
            .Add(New Honorarzeile("40", "22.862", "47.777", "90.494", "133.216", "175.931", "200.846"))
            .Add(New Honorarzeile("45", "24.899", "52.271", "99.195", "146.112", "193.035", "220.407"))
            .Add(New Honorarzeile("50", "26.940", "56.602", "107.450", "158.293", "209.142", "238.805"))
            ' This is the first row of the 10 ha steps, going from 50 to 60 ha.
            .Add(New Honorarzeile("60", "30.124", "64.099", "122.343", "180.583", "238.827", "272.802"))
            .Add(New Honorarzeile("70", "32.896", "70.634", "135.324", "200.014", "264.704", "302.442"))
            .Add(New Honorarzeile("80", "35.618", "77.131", "148.288", "219.446", "290.604", "332.115"))
            .Add(New Honorarzeile("90", "38.200", "83.648", "161.561", "239.468", "317.380", "362.830"))
            ' In the last row, 100 ha is the largest area listed and 395.877 is the largest amount
            ' in the table.
            .Add(New Honorarzeile("100", "40.736", "90.454", "175.689", "260.924", "346.159", "395.877"))
        End With

        ' mHonorartafeln must already exist before this runs, or Add throws a
        ' NullReferenceException.
        mHonorartafeln.Add(tafel)
    End Sub

#End Region

End Class
