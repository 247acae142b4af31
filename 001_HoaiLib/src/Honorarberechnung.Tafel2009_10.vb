Partial Public Class Honorarberechnung

#Region "Tafelimplementierungen"

    ''' <summary>
    ''' Builds the § 47 table for traffic installations, with its phases, zones, base rows and four
    ''' extended tables, and adds it to mHonorartafeln. Each call adds another instance, so calling
    ''' it twice leaves two tables with Tafelindex 10 in the list.
    ''' </summary>
    Private Sub AddTafel2009_10()
        ' Tafelindex is set through the object initializer, which runs after the constructor and
        ' before any With block below touches the instance. Every list that follows is filled on
        ' this one local object.
        Dim Tafel As New Honorartafel("§ 47", "Verkehrsanlagen", "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 10}
        'Leistungsphasen
        With Tafel.Leistungsphasen
            ' Phases are added in work order. The percentages add up to 100 (2 + 15 + 30 + 5 + 15
            ' + 10 + 5 + 15 + 3), so changing one phase means rebalancing another to keep that
            ' total.
            .Add(New Leistungsphase("Grundlagenermittlung", 2, 2))
            ' Every phase passes the same value for both numeric arguments, for example 15 and 15
            ' here. When editing, keep each pair equal to the other phases' pattern unless
            ' Leistungsphase itself shows the two arguments mean different things.
            .Add(New Leistungsphase("Vorplanung", 15, 15))
            ' Entwurfsplanung is the largest single share. Together with the first two phases it
            ' makes up 2 + 15 + 30 = 47 of the 100.
            .Add(New Leistungsphase("Entwurfsplanung", 30, 30))
            .Add(New Leistungsphase("Genehmigungsplanung", 5, 5))
            .Add(New Leistungsphase("Ausführungsplanung", 15, 15))
            ' The phases from Genehmigungsplanung through Vorbereitung der Vergabe add 5 + 15 + 10
            ' = 30, so after this line the running total is 77.
            .Add(New Leistungsphase("Vorbereitung der Vergabe", 10, 10))
            .Add(New Leistungsphase("Mitwirkung bei der Vergabe", 5, 5))
            ' After this phase the running total is 2 + 15 + 30 + 5 + 15 + 10 + 5 + 15 = 97, which
            ' leaves exactly 3 for the last phase.
            .Add(New Leistungsphase("Objektüberwachung (Bauoberleitung)", 15, 15))
            ' The last phase closes the list. Nothing is added to Leistungsphasen after this line,
            ' so the order built here is the order the table keeps.
            .Add(New Leistungsphase("Objektbetreuung und Dokumentation", 3, 3))
        End With
        'Zonen
        With Tafel.Zonen
            .Add(New Honorarzone("I")) : .Add(New Honorarzone("II")) : .Add(New Honorarzone("III")) : .Add(New Honorarzone("IV")) : .Add(New Honorarzone("V"))
        End With
        'Honorartafel 
        With Tafel.Honorarzeilen2009
            ' Each row is an eligible cost followed by six fee amounts, written as strings with
            ' dots as thousands separators. For example, the row "1.000.000" means 1,000,000 €,
            ' with amounts from 46.193 to 88.094. Rows are listed in rising order of cost,
            ' starting at 25.565.
            .Add(New Honorarzeile("25.565", "2.874", "3.610", "4.347", "5.090", "5.827", "6.564"))
            ' From the first row to this one, cost rises by 30.000 − 25.565 = 4.435. The first
            ' amount rises from 2.874 to 3.269, which is 395, or about 8.9 % of the added cost.
            .Add(New Honorarzeile("30.000", "3.269", "4.094", "4.918", "5.744", "6.568", "7.393"))
            .Add(New Honorarzeile("35.000", "3.700", "4.624", "5.543", "6.467", "7.385", "8.309"))
            .Add(New Honorarzeile("40.000", "4.111", "5.124", "6.141", "7.154", "8.172", "9.185"))
            .Add(New Honorarzeile("45.000", "4.518", "5.619", "6.727", "7.828", "8.934", "10.035"))
            ' The base rows step by 5.000 up to this row. After it, the spacing widens to 25.000
            ' for 75.000 and 100.000, then to 50.000 up to 500.000.
            .Add(New Honorarzeile("50.000", "4.912", "6.101", "7.292", "8.481", "9.671", "10.861"))
            .Add(New Honorarzeile("75.000", "6.775", "8.357", "9.940", "11.527", "13.109", "14.691"))
            ' Fees grow more slowly than cost. The first amount here, 8.516, is about 8.5 % of
            ' 100.000, while at 1.000.000 the first amount, 46.193, is only about 4.6 %.
            .Add(New Honorarzeile("100.000", "8.516", "10.452", "12.389", "14.321", "16.258", "18.195"))
            ' From 100.000 to 500.000 the rows step by 50.000 each, so this row and the next eight
            ' cover that span evenly.
            .Add(New Honorarzeile("150.000", "11.718", "14.280", "16.837", "19.399", "21.955", "24.517"))
            .Add(New Honorarzeile("200.000", "14.642", "17.758", "20.875", "23.997", "27.113", "30.230"))
            .Add(New Honorarzeile("250.000", "17.381", "21.002", "24.625", "28.241", "31.864", "35.485"))
            .Add(New Honorarzeile("300.000", "19.962", "24.045", "28.133", "32.216", "36.303", "40.387"))
            .Add(New Honorarzeile("350.000", "22.410", "26.927", "31.444", "35.955", "40.471", "44.987"))
            .Add(New Honorarzeile("400.000", "24.735", "29.657", "34.579", "39.494", "44.417", "49.338"))
            .Add(New Honorarzeile("450.000", "26.954", "32.254", "37.555", "42.855", "48.156", "53.457"))
            .Add(New Honorarzeile("500.000", "29.084", "34.746", "40.407", "46.065", "51.725", "57.387"))
            ' After 500.000 the grid jumps by 250.000 to this row and to 1.000.000, and then by
            ' 500.000 steps from 1.500.000.
            .Add(New Honorarzeile("750.000", "38.446", "45.634", "52.814", "60.001", "67.181", "74.368"))
            ' Across a row the amounts rise in nearly even steps. Here they are 54.575 − 46.193 =
            ' 8.382, then 8.380, 8.377, 8.381 and 8.381, so an amount that breaks this pattern
            ' stands out.
            .Add(New Honorarzeile("1.000.000", "46.193", "54.575", "62.955", "71.332", "79.713", "88.094"))
            ' Rows from here up to 5.000.000 step by 500.000. That is ten times the spacing used
            ' between 100.000 and 500.000.
            .Add(New Honorarzeile("1.500.000", "63.820", "74.911", "86.004", "97.100", "108.192", "119.283"))
            .Add(New Honorarzeile("2.000.000", "80.496", "94.064", "107.633", "121.207", "134.775", "148.344"))
            .Add(New Honorarzeile("2.500.000", "96.370", "112.231", "128.093", "143.956", "159.818", "175.680"))
            .Add(New Honorarzeile("3.000.000", "111.639", "129.652", "147.663", "165.675", "183.687", "201.699"))
            .Add(New Honorarzeile("3.500.000", "126.423", "146.474", "166.525", "186.575", "206.626", "226.677"))
            .Add(New Honorarzeile("4.000.000", "140.808", "162.808", "184.809", "206.806", "228.806", "250.807"))
            .Add(New Honorarzeile("4.500.000", "154.832", "178.710", "202.588", "226.461", "250.339", "274.218"))
            .Add(New Honorarzeile("5.000.000", "168.563", "194.249", "219.935", "245.623", "271.310", "296.996"))
            ' After 5.000.000 the spacing becomes 2.500.000 for this row and 10.000.000, and then
            ' 5.000.000 up to 25.000.000.
            .Add(New Honorarzeile("7.500.000", "233.640", "267.609", "301.577", "335.551", "369.519", "403.487"))
            .Add(New Honorarzeile("10.000.000", "294.697", "336.115", "377.533", "418.957", "460.375", "501.794"))
            .Add(New Honorarzeile("15.000.000", "408.590", "463.264", "517.937", "572.617", "627.292", "681.965"))
            ' This is the last evenly spaced base row. The two rows that follow it, 25.000.000 and
            ' the maximum, end Honorarzeilen2009.
            .Add(New Honorarzeile("20.000.000", "515.368", "581.913", "648.458", "715.009", "781.553", "848.098"))
            ' From here the base table ends at the official maximum. This row and the next differ
            ' in cost by only 564.594 (25.000.000 to 25.564.594).
            .Add(New Honorarzeile("25.000.000", "617.043", "694.507", "771.967", "849.433", "926.893", "1.004.357"))

            ' This maximum row is repeated unchanged as the first row of Honorarzeilen2009RifT,
            ' Honorarzeilen2009AHOi, Honorarzeilen2009AHOh and Honorarzeilen2009HIVKom. Each
            ' extended table therefore continues from the same point, and a change here must be
            ' copied into all four.
            .Add(New Honorarzeile("25.564.594", "628.472", "707.160", "785.843", "864.531", "943.214", "1.021.902"))
        End With
        'Zusätzliche Honorartafel für RifT & Amtliche Fußnote zur §47
        With Tafel.Honorarzeilen2009RifT
            'Höchstwerte für HOAI17
            .Add(New Honorarzeile("25.564.594", "628.472", "707.160", "785.843", "864.531", "943.214", "1.021.902"))
            'Zusätzliche Höchstwerte für RifT
            .Add(New Honorarzeile("30.000.000", "708.723", "797.459", "886.190", "974.925", "1.063.655", "1.152.391"))
            ' The RifT rows step by 5.000.000 up to 75.000.000. After that the spacing widens to
            ' 25.000.000, 50.000.000 and then 100.000.000, and the table ends at 500.000.000.
            .Add(New Honorarzeile("35.000.000", "795.725", "895.354", "994.976", "1.094.605", "1.194.227", "1.293.856"))
            ' RifT amounts grow by a shrinking step per 5.000.000. In the first column, 30→35
            ' million adds 87.002 and 35→40 million adds 83.951, so a new row must fit this
            ' slowing rise.
            .Add(New Honorarzeile("40.000.000", "879.676", "989.816", "1.099.948", "1.210.088", "1.320.221", "1.430.362"))
            .Add(New Honorarzeile("45.000.000", "961.047", "1.081.376", "1.201.697", "1.322.024", "1.442.345", "1.562.674"))
            .Add(New Honorarzeile("50.000.000", "1.040.195", "1.170.434", "1.300.664", "1.430.901", "1.561.130", "1.691.369"))
            .Add(New Honorarzeile("55.000.000", "1.117.394", "1.257.299", "1.397.194", "1.537.096", "1.676.991", "1.816.895"))
            ' For the same cost, the extended tables give different amounts once they leave their
            ' shared first row. At 60.000.000 the first amount is 1.192.863 in RifT, 1.475.021 in
            ' AHOi, 1.250.427 in AHOh and 1.185.827 in HIVKom.
            .Add(New Honorarzeile("60.000.000", "1.192.863", "1.342.217", "1.491.560", "1.640.912", "1.790.256", "1.939.609"))
            .Add(New Honorarzeile("65.000.000", "1.266.782", "1.425.390", "1.583.988", "1.742.595", "1.901.193", "2.059.801"))
            .Add(New Honorarzeile("70.000.000", "1.339.296", "1.506.985", "1.674.661", "1.842.347", "2.010.023", "2.177.712"))
            ' This is the last RifT row on the 5.000.000 grid. The next row jumps 25.000.000 to
            ' 100.000.000.
            .Add(New Honorarzeile("75.000.000", "1.410.533", "1.587.141", "1.763.736", "1.940.340", "2.116.935", "2.293.542"))
            ' Above 75.000.000 the RifT spacing is no longer even: 100, 150, 200, 250, 300, 400
            ' and 500 million.
            .Add(New Honorarzeile("100.000.000", "1.750.770", "1.969.977", "2.189.168", "2.408.373", "2.627.565", "2.846.771"))
            ' From 100 to 150 million the last column rises from 2.846.771 to 3.860.299. That is
            ' about 1,36 times as much for 1,5 times the cost.
            .Add(New Honorarzeile("150.000.000", "2.374.092", "2.671.342", "2.968.572", "3.265.819", "3.563.049", "3.860.299"))
            .Add(New Honorarzeile("200.000.000", "2.946.750", "3.315.701", "3.684.626", "4.053.573", "4.422.497", "4.791.449"))
            .Add(New Honorarzeile("250.000.000", "3.484.463", "3.920.739", "4.356.985", "4.793.254", "5.229.500", "5.665.776"))
            ' The step after this row doubles to 100.000.000, so 300 to 400 million is one
            ' interval and not two.
            .Add(New Honorarzeile("300.000.000", "3.995.873", "4.496.181", "4.996.453", "5.496.754", "5.997.026", "6.497.334"))
            .Add(New Honorarzeile("400.000.000", "4.959.724", "5.580.713", "6.201.657", "6.822.636", "7.443.580", "8.064.568"))
            ' This 500.000.000 row is the highest cost in any table this method builds. Its last
            ' amount is 9.536.162.
            .Add(New Honorarzeile("500.000.000", "5.864.758", "6.599.061", "7.333.313", "8.067.607", "8.801.858", "9.536.162"))
        End With
        'Zusätzliche Honorartafel für AHOi
        With Tafel.Honorarzeilen2009AHOi
            'Höchstwerte für HOAI17
            .Add(New Honorarzeile("25.564.594", "628.472", "707.160", "785.843", "864.531", "943.214", "1.021.902"))
            'Zusätzliche Höchstwerte für AHOi
            .Add(New Honorarzeile("30.000.000", "737.511", "829.851", "922.185", "1.014.525", "1.106.860", "1.199.200"))
            ' AHOi grows almost exactly linearly. Each 5.000.000 step adds 122.918 or 122.919 to
            ' the first column and 199.866 or 199.867 to the last, so a new row can be checked
            ' against those increments.
            .Add(New Honorarzeile("35.000.000", "860.429", "968.159", "1.075.883", "1.183.613", "1.291.336", "1.399.067"))
            .Add(New Honorarzeile("40.000.000", "983.348", "1.106.468", "1.229.580", "1.352.701", "1.475.813", "1.598.933"))
            .Add(New Honorarzeile("45.000.000", "1.106.266", "1.244.776", "1.383.278", "1.521.788", "1.660.290", "1.798.800"))
            ' The last AHOi column is proportional to cost. For example, 1.199.200 × 50/30 =
            ' 1.998.666,7, which rounds to the 1.998.667 here.
            .Add(New Honorarzeile("50.000.000", "1.229.184", "1.383.085", "1.536.975", "1.690.876", "1.844.766", "1.998.667"))
            .Add(New Honorarzeile("55.000.000", "1.352.103", "1.521.393", "1.690.673", "1.859.963", "2.029.243", "2.198.533"))
            ' Across this AHOi row the steps alternate between 184.668 and 184.681 (1.659.702 −
            ' 1.475.021, then 1.844.370 − 1.659.702). This is the same near-even spacing seen in
            ' the other AHOi rows.
            .Add(New Honorarzeile("60.000.000", "1.475.021", "1.659.702", "1.844.370", "2.029.051", "2.213.719", "2.398.400"))
            .Add(New Honorarzeile("65.000.000", "1.597.940", "1.798.010", "1.998.068", "2.198.138", "2.398.196", "2.598.267"))
            .Add(New Honorarzeile("70.000.000", "1.720.858", "1.936.319", "2.151.765", "2.367.226", "2.582.673", "2.798.133"))
            ' This row is 2,5 times the 30.000.000 row. For the last column, 1.199.200 × 2,5 =
            ' 2.998.000, and for the first, 737.511 × 2,5 = 1.843.777,5, shown as 1.843.777.
            .Add(New Honorarzeile("75.000.000", "1.843.777", "2.074.627", "2.305.463", "2.536.314", "2.767.149", "2.998.000"))
            ' AHOi jumps straight from 75.000.000 to 150.000.000 with no rows in between. The last
            ' amount is exactly double: 2 × 2.998.000 = 5.996.000.
            .Add(New Honorarzeile("150.000.000", "3.687.553", "4.149.254", "4.610.926", "5.072.627", "5.534.299", "5.996.000"))
        End With
        'Zusätzliche Honorartafel für AHOh (hoch)
        With Tafel.Honorarzeilen2009AHOh
            'Höchstwerte für HOAI17
            .Add(New Honorarzeile("25.564.594", "628.472", "707.160", "785.843", "864.531", "943.214", "1.021.902"))
            'Zusätzliche Höchstwerte AHOh
            .Add(New Honorarzeile("30.000.000", "715.014", "802.655", "890.328", "978.037", "1.065.760", "1.153.506"))
            ' The first AHOh step after the shared row, 30 to 35 million, adds 809.653 − 715.014 =
            ' 94.639 in the first column. That is more than the 87.002 RifT adds over the same
            ' span.
            .Add(New Honorarzeile("35.000.000", "809.653", "906.843", "1.004.121", "1.101.475", "1.198.872", "1.296.314"))
            .Add(New Honorarzeile("40.000.000", "901.701", "1.007.966", "1.114.385", "1.220.927", "1.327.544", "1.434.235"))
            .Add(New Honorarzeile("45.000.000", "991.541", "1.106.483", "1.221.652", "1.336.998", "1.452.458", "1.568.021"))
            ' Unlike AHOi, the gaps across an AHOh row widen from left to right. Here they are
            ' 123.276, 123.585, 123.822, 123.976 and 124.114.
            .Add(New Honorarzeile("50.000.000", "1.079.465", "1.202.741", "1.326.326", "1.450.148", "1.574.124", "1.698.238"))
            .Add(New Honorarzeile("55.000.000", "1.165.699", "1.297.011", "1.428.721", "1.560.732", "1.692.941", "1.825.324"))
            .Add(New Honorarzeile("60.000.000", "1.250.427", "1.389.511", "1.529.088", "1.669.034", "1.809.228", "1.949.632"))
            .Add(New Honorarzeile("65.000.000", "1.333.797", "1.480.416", "1.627.632", "1.775.287", "1.923.241", "2.071.446"))
            ' This is the last AHOh row before 75.000.000. The table then skips to 150.000.000, so
            ' no AHOh amounts exist between those two costs.
            .Add(New Honorarzeile("70.000.000", "1.415.933", "1.569.876", "1.724.521", "1.879.684", "2.035.197", "2.191.004"))
            ' The AHOh row at 150.000.000 is exactly twice this row in every column. For example,
            ' 2 × 1.496.940 = 2.993.880 and 2 × 2.308.504 = 4.617.008.
            .Add(New Honorarzeile("75.000.000", "1.496.940", "1.658.013", "1.819.901", "1.982.385", "2.145.276", "2.308.504"))
            'Zusätzliche Höchstwerte für AHOh
            .Add(New Honorarzeile("150.000.000", "2.993.880", "3.316.026", "3.639.802", "3.964.770", "4.290.552", "4.617.008"))
        End With
        'Zusätzliche Honorartafel für HIVKom
        With Tafel.Honorarzeilen2009HIVKom
            'Höchstwerte für HOAI17
            .Add(New Honorarzeile("25.564.594", "628.472", "707.160", "785.843", "864.531", "943.214", "1.021.902"))
            'Zusätzliche Höchstwerte HIVKom
            .Add(New Honorarzeile("27.500.000", "663.548", "746.628", "829.703", "912.782", "995.856", "1.078.936"))
            ' HIVKom uses a finer grid than the other extended tables. It steps by 2.500.000 from
            ' 27.500.000 to 130.000.000, which gives more rows, and it tops out lower than RifT
            ' (500.000.000) and AHOi/AHOh (150.000.000).
            .Add(New Honorarzeile("30.000.000", "707.937", "796.575", "885.207", "973.844", "1.062.476", "1.151.113"))
            ' HIVKom steps by a shrinking amount. From 27.5 to 30 million the first column adds
            ' 44.389, and from 30 to 32.5 million it adds 43.452.
            .Add(New Honorarzeile("32.500.000", "751.389", "845.467", "939.539", "1.033.616", "1.127.688", "1.221.766"))
            .Add(New Honorarzeile("35.000.000", "793.993", "893.405", "992.811", "1.092.223", "1.191.628", "1.291.040"))
            .Add(New Honorarzeile("37.500.000", "835.825", "940.474", "1.045.118", "1.149.767", "1.254.410", "1.359.060"))
            ' At 40.000.000 HIVKom gives 876.949 in the first column, close to RifT's 879.676 but
            ' not equal. Rows from one extended table cannot be reused for another.
            .Add(New Honorarzeile("40.000.000", "876.949", "986.747", "1.096.539", "1.206.337", "1.316.129", "1.425.928"))
            .Add(New Honorarzeile("42.500.000", "917.420", "1.032.286", "1.147.145", "1.262.010", "1.376.868", "1.491.734"))
            .Add(New Honorarzeile("45.000.000", "957.286", "1.077.144", "1.196.994", "1.316.851", "1.436.700", "1.556.558"))
            .Add(New Honorarzeile("47.500.000", "996.590", "1.121.368", "1.246.139", "1.370.917", "1.495.687", "1.620.466"))
            ' At 50.000.000 the last column, 1.683.519, is about 3,4 % of cost. At the shared
            ' 25.564.594 row, 1.021.902 is about 4,0 %, so the share keeps falling as cost rises.
            .Add(New Honorarzeile("50.000.000", "1.035.368", "1.165.001", "1.294.627", "1.424.260", "1.553.885", "1.683.519"))
            .Add(New Honorarzeile("52.500.000", "1.073.652", "1.208.079", "1.342.498", "1.476.925", "1.611.343", "1.745.770"))
            .Add(New Honorarzeile("55.000.000", "1.111.473", "1.250.636", "1.389.790", "1.528.951", "1.668.105", "1.807.267"))
            .Add(New Honorarzeile("57.500.000", "1.148.857", "1.292.700", "1.436.534", "1.580.377", "1.724.210", "1.868.053"))
            ' Every HIVKom cost that falls on a whole 5.000.000 value also appears in RifT, with a
            ' different amount. Here that is 1.185.827 against 1.192.863 in RifT.
            .Add(New Honorarzeile("60.000.000", "1.185.827", "1.334.299", "1.482.762", "1.631.233", "1.779.695", "1.928.167"))
            .Add(New Honorarzeile("62.500.000", "1.222.405", "1.375.456", "1.528.499", "1.681.550", "1.834.591", "1.987.643"))
            .Add(New Honorarzeile("65.000.000", "1.258.610", "1.416.195", "1.573.770", "1.731.354", "1.888.929", "2.046.513"))
            .Add(New Honorarzeile("67.500.000", "1.294.461", "1.456.534", "1.618.598", "1.780.671", "1.942.734", "2.104.807"))
            .Add(New Honorarzeile("70.000.000", "1.329.974", "1.496.494", "1.663.003", "1.829.522", "1.996.032", "2.162.551"))
            .Add(New Honorarzeile("72.500.000", "1.365.164", "1.536.089", "1.707.005", "1.877.930", "2.048.844", "2.219.770"))
            ' HIVKom at 75.000.000 gives 2.276.486 in the last column, against 2.293.542 in RifT
            ' and 2.998.000 in AHOi. This shows how far the extended tables drift apart by this
            ' point.
            .Add(New Honorarzeile("75.000.000", "1.400.044", "1.575.337", "1.750.619", "1.925.912", "2.101.193", "2.276.486"))
            .Add(New Honorarzeile("77.500.000", "1.434.629", "1.614.252", "1.793.864", "1.973.486", "2.153.098", "2.332.721"))
            .Add(New Honorarzeile("80.000.000", "1.468.929", "1.652.846", "1.836.753", "2.020.670", "2.204.576", "2.388.493"))
            .Add(New Honorarzeile("82.500.000", "1.502.956", "1.691.134", "1.879.300", "2.067.478", "2.255.644", "2.443.822"))
            ' By this range the 2.500.000 step adds only 1.536.720 − 1.502.956 = 33.764 in the
            ' first column. Near the start of the table, the same step added 44.389.
            .Add(New Honorarzeile("85.000.000", "1.536.720", "1.729.125", "1.921.519", "2.113.924", "2.306.317", "2.498.722"))
            .Add(New Honorarzeile("87.500.000", "1.570.231", "1.766.832", "1.963.422", "2.160.022", "2.356.611", "2.553.212"))
            .Add(New Honorarzeile("90.000.000", "1.603.498", "1.804.264", "2.005.019", "2.205.784", "2.406.538", "2.607.304"))
            .Add(New Honorarzeile("92.500.000", "1.636.529", "1.841.432", "2.046.321", "2.251.223", "2.456.112", "2.661.014"))
            .Add(New Honorarzeile("95.000.000", "1.669.333", "1.878.343", "2.087.339", "2.296.348", "2.505.344", "2.714.353"))
            .Add(New Honorarzeile("97.500.000", "1.701.917", "1.915.006", "2.128.082", "2.341.170", "2.554.246", "2.767.335"))
            ' At 100.000.000 the first amount, 1.734.288, is 16.482 below RifT's 1.750.770 for the
            ' same cost.
            .Add(New Honorarzeile("100.000.000", "1.734.288", "1.951.430", "2.168.559", "2.385.700", "2.602.828", "2.819.970"))
            .Add(New Honorarzeile("102.500.000", "1.766.452", "1.987.621", "2.208.777", "2.429.945", "2.651.100", "2.872.269"))
            .Add(New Honorarzeile("105.000.000", "1.798.416", "2.023.588", "2.248.745", "2.473.916", "2.699.072", "2.924.244"))
            .Add(New Honorarzeile("107.500.000", "1.830.186", "2.059.335", "2.288.471", "2.517.619", "2.746.753", "2.975.902"))
            ' The gaps across this row are close to even: 233.103, 233.090, 233.102, 233.088 and
            ' 233.103. HIVKom keeps the nearly flat column spacing that AHOh does not.
            .Add(New Honorarzeile("110.000.000", "1.861.768", "2.094.871", "2.327.961", "2.561.063", "2.794.151", "3.027.254"))
            .Add(New Honorarzeile("112.500.000", "1.893.167", "2.130.201", "2.367.221", "2.604.255", "2.841.274", "3.078.309"))
            .Add(New Honorarzeile("115.000.000", "1.924.387", "2.165.331", "2.406.260", "2.647.202", "2.888.130", "3.129.074"))
            .Add(New Honorarzeile("117.500.000", "1.955.435", "2.200.266", "2.445.082", "2.689.911", "2.934.727", "3.179.557"))
            .Add(New Honorarzeile("120.000.000", "1.986.314", "2.235.011", "2.483.693", "2.732.389", "2.981.070", "3.229.767"))
            .Add(New Honorarzeile("122.500.000", "2.017.029", "2.269.571", "2.522.099", "2.774.640", "3.027.167", "3.279.709"))
            .Add(New Honorarzeile("125.000.000", "2.047.583", "2.303.952", "2.560.305", "2.816.672", "3.073.024", "3.329.392"))
            ' This is the second-highest HIVKom row. The final 2.500.000 step to 130.000.000
            ' raises the last column by 3.428.003 − 3.378.821 = 49.182.
            .Add(New Honorarzeile("127.500.000", "2.077.982", "2.338.157", "2.598.315", "2.858.489", "3.118.647", "3.378.821"))
            ' 130.000.000 is the highest cost in the HIVKom table.
            .Add(New Honorarzeile("130.000.000", "2.108.229", "2.372.191", "2.636.136", "2.900.097", "3.164.041", "3.428.003"))

        End With
        ' The table is added to the list only after all of its rows have been filled in.
        Me.mHonorartafeln.Add(Tafel)
    End Sub

#End Region 'Tafelimplementierung
End Class
