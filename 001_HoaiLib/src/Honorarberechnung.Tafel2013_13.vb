' Builds one fee table as a Honorartafel object and adds it to the class's table collection.
' AddTafel2013_13 first sets the header and index, then the nine service phases and three zones.
' It then fills five row lists: a base list that ends at 4.000.000, and four continuation lists
' that each start with that same 4.000.000 row and run to different upper bounds. Every amount is
' passed as a string with dot thousands separators. Within each list the rows are in ascending
' order of their first value.
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class Honorarberechnung

#Region "Add-Func 2013"

    ''' <summary>
    ''' Private, so only members of Honorarberechnung can run it. Each call builds a fresh
    ''' Honorartafel and appends it, so the table collection grows by one entry per call.
    ''' </summary>
    Private Sub AddTafel2013_13()
        'Beispieldaten für HOAI2013
        Dim t As New Honorartafel("§ 56", "Technische Ausrüstung", "Anrechenbare Kosten", " €", "", "", True)
        ' Set before the object is added, so the table already carries the number 13 when it
        ' enters mHonorartafeln. The number matches the _13 suffix of this method and file.
        t.Tafelindex = 13

        'Leistungsphasen
        With t.Leistungsphasen
            ' Both numbers are the same for every phase here. The first numbers of the nine phases
            ' sum to 100 (2+9+17+2+22+7+5+35+1), and so do the second ones.
            .Add(New Leistungsphase("Grundlagenermittlung", 2, 2))
            .Add(New Leistungsphase("Vorplanung", 9, 9))
            .Add(New Leistungsphase("Entwurfsplanung", 17, 17))
            .Add(New Leistungsphase("Genehmigungsplanung", 2, 2))
            .Add(New Leistungsphase("Ausführungsplanung", 22, 22))
            .Add(New Leistungsphase("Vorbereitung der Vergabe", 7, 7))
            .Add(New Leistungsphase("Mitwirkung bei der Vergabe", 5, 5))
            .Add(New Leistungsphase("Objektüberwachung - Bauüberwachung", 35, 35))
            .Add(New Leistungsphase("Objektbetreuung", 1, 1))
        End With

        'Honorarzonen
        With t.Zonen
            ' Only three zones are registered, while every row below supplies four amount strings.
            ' The zone objects get nothing but their Roman-numeral names.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With


        ' Base rows: 20 entries keyed from 5.000 to 4.000.000. Each has four amounts followed by
        ' two zero arguments, and those two zeros are the same in every row of this method.
        With t.Honorarzeilen2013
            ' Lowest key of the whole table. The four amounts rise from left to right here, as in
            ' the other rows: 2.132 < 2.547 < 2.990 < 3.405.
            .Add(New Honorarzeile("5.000", "2.132", "2.547", "2.990", "3.405", 0, 0))
            .Add(New Honorarzeile("10.000", "3.689", "4.408", "5.174", "5.893", 0, 0))
            .Add(New Honorarzeile("15.000", "5.084", "6.075", "7.131", "8.122", 0, 0))
            .Add(New Honorarzeile("25.000", "7.615", "9.098", "10.681", "12.164", 0, 0))
            .Add(New Honorarzeile("35.000", "9.934", "11.869", "13.934", "15.869", 0, 0))
            .Add(New Honorarzeile("50.000", "13.165", "15.729", "18.465", "21.029", 0, 0))
            .Add(New Honorarzeile("75.000", "18.122", "21.652", "25.418", "28.948", 0, 0))
            .Add(New Honorarzeile("100.000", "22.723", "27.150", "31.872", "36.299", 0, 0))
            .Add(New Honorarzeile("150.000", "31.228", "37.311", "43.800", "49.883", 0, 0))
            .Add(New Honorarzeile("250.000", "46.640", "55.726", "65.418", "74.504", 0, 0))
            .Add(New Honorarzeile("500.000", "80.684", "96.402", "113.168", "128.886", 0, 0))
            .Add(New Honorarzeile("750.000", "111.105", "132.749", "155.836", "177.480", 0, 0))
            .Add(New Honorarzeile("1.000.000", "139.347", "166.493", "195.448", "222.594", 0, 0))
            .Add(New Honorarzeile("1.250.000", "166.043", "198.389", "232.891", "265.237", 0, 0))
            .Add(New Honorarzeile("1.500.000", "191.545", "228.859", "268.660", "305.974", 0, 0))
            .Add(New Honorarzeile("2.000.000", "239.792", "286.504", "336.331", "383.044", 0, 0))
            .Add(New Honorarzeile("2.500.000", "285.649", "341.295", "400.650", "456.296", 0, 0))
            .Add(New Honorarzeile("3.000.000", "329.420", "393.593", "462.044", "526.217", 0, 0))
            .Add(New Honorarzeile("3.500.000", "371.491", "443.859", "521.052", "593.420", 0, 0))
            ' Top row of the base list. Its key and four amounts reappear unchanged as the first
            ' row of each of the four continuation lists, so a cost of exactly 4.000.000 gives the
            ' same amounts whichever list is used.
            .Add(New Honorarzeile("4.000.000", "412.126", "492.410", "578.046", "658.331", 0, 0))
        End With

        'Zonen für Flächen-dann-Technik. Mit Bl.3.1 RifT2013 und 2013_0 identisch.
        With t.Honorarzeilen2013RifT
            ' Continuation up to 500.000.000 in 28 rows. The spacing between keys widens from
            ' 1.500.000 steps at the start to 100.000.000 steps at the end, so a cost between two
            ' keys near the top lies between widely spaced rows.
            .Add(New Honorarzeile("4.000.000", "412.126", "492.410", "578.046", "658.331", 0, 0))
            .Add(New Honorarzeile("5.500.000", "530.082", "633.344", "743.491", "846.754", 0, 0))
            .Add(New Honorarzeile("7.000.000", "641.179", "766.084", "899.316", "1.024.221", 0, 0))
            .Add(New Honorarzeile("8.500.000", "747.115", "892.657", "1.047.901", "1.193.443", 0, 0))
            ' At this 10.000.000 key the first amount is 848.927. The same key gives 1.030.314 in
            ' Honorarzeilen2013AHOi and 854.665 in Honorarzeilen2013AHOh, so the choice of list
            ' changes the result for one and the same cost.
            .Add(New Honorarzeile("10.000.000", "848.927", "1.014.303", "1.190.703", "1.356.079", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.011.253", "1.208.251", "1.418.381", "1.615.378", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.166.129", "1.393.297", "1.635.609", "1.862.777", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.314.919", "1.571.072", "1.844.302", "2.100.455", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.458.563", "1.742.699", "2.045.777", "2.329.913", 0, 0))
            .Add(New Honorarzeile("22.500.000", "1.597.747", "1.908.997", "2.240.996", "2.552.246", 0, 0))
            .Add(New Honorarzeile("25.000.000", "1.732.992", "2.070.587", "2.430.689", "2.768.285", 0, 0))
            .Add(New Honorarzeile("30.000.000", "1.993.217", "2.381.505", "2.795.680", "3.183.969", 0, 0))
            .Add(New Honorarzeile("35.000.000", "2.241.671", "2.678.360", "3.144.161", "3.580.851", 0, 0))
            .Add(New Honorarzeile("40.000.000", "2.480.042", "2.963.167", "3.478.501", "3.961.626", 0, 0))
            .Add(New Honorarzeile("45.000.000", "2.709.572", "3.237.410", "3.800.438", "4.328.277", 0, 0))
            .Add(New Honorarzeile("50.000.000", "2.931.209", "3.502.224", "4.111.306", "4.682.321", 0, 0))
            .Add(New Honorarzeile("55.000.000", "3.145.707", "3.758.507", "4.412.160", "5.024.960", 0, 0))
            .Add(New Honorarzeile("60.000.000", "3.353.675", "4.006.988", "4.703.856", "5.357.169", 0, 0))
            .Add(New Honorarzeile("65.000.000", "3.555.621", "4.248.275", "4.987.105", "5.679.758", 0, 0))
            .Add(New Honorarzeile("70.000.000", "3.751.972", "4.482.876", "5.262.506", "5.993.410", 0, 0))
            .Add(New Honorarzeile("75.000.000", "3.943.095", "4.711.230", "5.530.575", "6.298.710", 0, 0))
            .Add(New Honorarzeile("100.000.000", "4.830.186", "5.771.132", "6.774.807", "7.715.752", 0, 0))
            .Add(New Honorarzeile("150.000.000", "6.336.123", "7.570.432", "8.887.029", "10.121.339", 0, 0))
            .Add(New Honorarzeile("200.000.000", "7.579.710", "9.056.277", "10.631.281", "12.107.848", 0, 0))
            .Add(New Honorarzeile("250.000.000", "8.631.924", "10.313.468", "12.107.114", "13.788.658", 0, 0))
            .Add(New Honorarzeile("300.000.000", "9.541.819", "11.400.614", "13.383.330", "15.242.126", 0, 0))
            .Add(New Honorarzeile("400.000.000", "11.081.538", "13.240.279", "15.542.936", "17.701.677", 0, 0))
            ' Last and highest row of any list in this table, so costs above 500.000.000 have no
            ' row here.
            .Add(New Honorarzeile("500.000.000", "12.442.909", "14.866.853", "17.452.392", "19.876.335", 0, 0))
        End With

        ' Second continuation: 21 rows from 4.000.000 to 25.000.000. It uses exactly the same keys
        ' as Honorarzeilen2013AHOh below, so the two lists line up row for row.
        With t.Honorarzeilen2013AHOi
            .Add(New Honorarzeile("4.000.000", "412.126", "492.410", "578.046", "658.331", 0, 0))
            ' The first step after the shared 4.000.000 row is 1.000.000 wide. Later keys are
            ' spaced unevenly, for example 750.000 from 6.250.000 to 7.000.000 and 250.000 from
            ' 8.500.000 to 8.750.000.
            .Add(New Honorarzeile("5.000.000", "515.157", "615.512", "722.558", "822.913", 0, 0))
            .Add(New Honorarzeile("5.500.000", "566.673", "677.064", "794.814", "905.205", 0, 0))
            .Add(New Honorarzeile("6.250.000", "643.946", "769.391", "903.198", "1.028.642", 0, 0))
            .Add(New Honorarzeile("7.000.000", "721.220", "861.717", "1.011.581", "1.152.079", 0, 0))
            .Add(New Honorarzeile("7.500.000", "772.736", "923.269", "1.083.837", "1.234.370", 0, 0))
            .Add(New Honorarzeile("8.500.000", "875.767", "1.046.371", "1.228.349", "1.398.953", 0, 0))
            .Add(New Honorarzeile("8.750.000", "901.525", "1.077.147", "1.264.477", "1.440.098", 0, 0))
            ' In this list the first amount grows in step with the key. At 10.000.000 it is
            ' 1.030.314, exactly twice the 515.157 of the 5.000.000 row, and 20.000.000 gives
            ' 2.060.628, twice again.
            .Add(New Honorarzeile("10.000.000", "1.030.314", "1.231.025", "1.445.116", "1.645.827", 0, 0))
            .Add(New Honorarzeile("11.250.000", "1.159.104", "1.384.903", "1.625.756", "1.851.555", 0, 0))
            .Add(New Honorarzeile("12.000.000", "1.236.377", "1.477.230", "1.734.139", "1.974.992", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.287.893", "1.538.781", "1.806.395", "2.057.283", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.416.682", "1.692.659", "1.987.035", "2.263.012", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.545.471", "1.846.537", "2.167.674", "2.468.740", 0, 0))
            .Add(New Honorarzeile("16.000.000", "1.648.503", "1.969.640", "2.312.186", "2.633.323", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.803.050", "2.154.293", "2.528.953", "2.880.197", 0, 0))
            .Add(New Honorarzeile("19.000.000", "1.957.597", "2.338.947", "2.745.721", "3.127.071", 0, 0))
            .Add(New Honorarzeile("20.000.000", "2.060.628", "2.462.050", "2.890.232", "3.291.653", 0, 0))
            .Add(New Honorarzeile("21.250.000", "2.189.418", "2.615.928", "3.070.872", "3.497.382", 0, 0))
            .Add(New Honorarzeile("22.500.000", "2.318.207", "2.769.806", "3.251.511", "3.703.110", 0, 0))
            .Add(New Honorarzeile("25.000.000", "2.575.786", "3.077.562", "3.612.790", "4.114.567", 0, 0))
        End With

        ' Same 21 keys as the list above, but the amounts are smaller from 5.000.000 upward. At
        ' 5.000.000, for example, the first amount is 492.192 here against 515.157 there.
        With t.Honorarzeilen2013AHOh
            .Add(New Honorarzeile("4.000.000", "412.126", "492.410", "578.046", "658.331", 0, 0))
            .Add(New Honorarzeile("5.000.000", "492.192", "588.073", "690.347", "786.228", 0, 0))
            .Add(New Honorarzeile("5.500.000", "530.976", "634.413", "744.745", "848.182", 0, 0))
            .Add(New Honorarzeile("6.250.000", "587.844", "702.359", "824.509", "939.024", 0, 0))
            .Add(New Honorarzeile("7.000.000", "643.343", "768.669", "902.351", "1.027.678", 0, 0))
            .Add(New Honorarzeile("7.500.000", "679.670", "812.073", "953.303", "1.085.707", 0, 0))
            .Add(New Honorarzeile("8.500.000", "750.899", "897.179", "1.053.210", "1.199.489", 0, 0))
            .Add(New Honorarzeile("8.750.000", "768.435", "918.131", "1.077.805", "1.227.501", 0, 0))
            .Add(New Honorarzeile("10.000.000", "854.665", "1.021.158", "1.198.751", "1.365.244", 0, 0))
            .Add(New Honorarzeile("11.250.000", "938.739", "1.121.610", "1.316.673", "1.499.544", 0, 0))
            .Add(New Honorarzeile("12.000.000", "988.272", "1.180.792", "1.386.147", "1.578.668", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.020.946", "1.219.831", "1.431.976", "1.630.861", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.101.509", "1.316.088", "1.544.973", "1.759.553", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.180.608", "1.410.597", "1.655.918", "1.885.906", 0, 0))
            .Add(New Honorarzeile("16.000.000", "1.242.933", "1.485.063", "1.743.334", "1.985.464", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.359.458", "1.624.287", "1.906.772", "2.171.601", 0, 0))
            .Add(New Honorarzeile("19.000.000", "1.475.983", "1.763.512", "2.070.209", "2.357.739", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.553.666", "1.856.328", "2.179.168", "2.481.830", 0, 0))
            .Add(New Honorarzeile("21.250.000", "1.650.770", "1.972.349", "2.315.366", "2.636.944", 0, 0))
            .Add(New Honorarzeile("22.500.000", "1.747.874", "2.088.369", "2.451.564", "2.792.059", 0, 0))
            ' At 25.000.000 the first amount is 1.942.082 here against 2.575.786 in
            ' Honorarzeilen2013AHOi, so the gap between these two lists widens as the cost rises.
            .Add(New Honorarzeile("25.000.000", "1.942.082", "2.320.410", "2.723.960", "3.102.288", 0, 0))
        End With

        'HIVIKom: Ausschreibung und Vergabeverfahren
        With t.Honorarzeilen2013HIVKom
            ' Fourth continuation: 51 rows in even 250.000 steps from 4.000.000 to 16.500.000, the
            ' finest grid of all the lists, since (16.500.000 − 4.000.000) / 250.000 gives 50
            ' steps.
            .Add(New Honorarzeile("4.000.000", "412.126", "492.410", "578.046", "658.331", 0, 0))
            ' The first amounts here rise by about 20.000 per 250.000 step near the start (432.278
            ' − 412.126 = 20.152). The rise per step shrinks further up, to about 15.000 at the
            ' top.
            .Add(New Honorarzeile("4.250.000", "432.278", "516.488", "606.312", "690.523", 0, 0))
            .Add(New Honorarzeile("4.500.000", "452.180", "540.267", "634.226", "722.314", 0, 0))
            .Add(New Honorarzeile("4.750.000", "471.848", "563.767", "661.812", "753.732", 0, 0))
            .Add(New Honorarzeile("5.000.000", "491.298", "587.005", "689.092", "784.800", 0, 0))
            .Add(New Honorarzeile("5.250.000", "510.541", "609.997", "716.083", "815.540", 0, 0))
            .Add(New Honorarzeile("5.500.000", "529.591", "632.758", "742.802", "845.970", 0, 0))
            .Add(New Honorarzeile("5.750.000", "548.458", "655.300", "769.264", "876.108", 0, 0))
            .Add(New Honorarzeile("6.000.000", "567.151", "677.634", "795.483", "905.968", 0, 0))
            .Add(New Honorarzeile("6.250.000", "585.679", "699.772", "821.470", "935.565", 0, 0))
            .Add(New Honorarzeile("6.500.000", "604.050", "721.722", "847.238", "964.911", 0, 0))
            .Add(New Honorarzeile("6.750.000", "622.272", "743.493", "872.795", "994.018", 0, 0))
            .Add(New Honorarzeile("7.000.000", "640.351", "765.094", "898.153", "1.022.897", 0, 0))
            .Add(New Honorarzeile("7.250.000", "658.293", "786.531", "923.318", "1.051.558", 0, 0))
            .Add(New Honorarzeile("7.500.000", "676.104", "807.812", "948.300", "1.080.009", 0, 0))
            .Add(New Honorarzeile("7.750.000", "693.789", "828.942", "973.105", "1.108.260", 0, 0))
            .Add(New Honorarzeile("8.000.000", "711.353", "849.928", "997.741", "1.136.317", 0, 0))
            .Add(New Honorarzeile("8.250.000", "728.801", "870.775", "1.022.213", "1.164.189", 0, 0))
            .Add(New Honorarzeile("8.500.000", "746.137", "891.488", "1.046.529", "1.191.882", 0, 0))
            .Add(New Honorarzeile("8.750.000", "763.366", "912.073", "1.070.693", "1.219.402", 0, 0))
            .Add(New Honorarzeile("9.000.000", "780.489", "932.532", "1.094.711", "1.246.755", 0, 0))
            .Add(New Honorarzeile("9.250.000", "797.512", "952.871", "1.118.587", "1.273.948", 0, 0))
            .Add(New Honorarzeile("9.500.000", "814.438", "973.094", "1.142.326", "1.300.985", 0, 0))
            .Add(New Honorarzeile("9.750.000", "831.269", "993.204", "1.165.934", "1.327.871", 0, 0))
            ' Close to, but not equal to, the 10.000.000 row of Honorarzeilen2013RifT (848.008
            ' here, 848.927 there), so the lists differ even where their keys coincide.
            .Add(New Honorarzeile("10.000.000", "848.008", "1.013.204", "1.189.412", "1.354.610", 0, 0))
            .Add(New Honorarzeile("10.250.000", "864.659", "1.033.099", "1.212.767", "1.381.208", 0, 0))
            .Add(New Honorarzeile("10.500.000", "881.224", "1.052.890", "1.236.000", "1.407.669", 0, 0))
            .Add(New Honorarzeile("10.750.000", "897.705", "1.072.582", "1.259.117", "1.433.996", 0, 0))
            .Add(New Honorarzeile("11.000.000", "914.105", "1.092.177", "1.282.119", "1.460.193", 0, 0))
            .Add(New Honorarzeile("11.250.000", "930.426", "1.111.677", "1.305.011", "1.486.264", 0, 0))
            .Add(New Honorarzeile("11.500.000", "946.670", "1.131.085", "1.327.794", "1.512.212", 0, 0))
            .Add(New Honorarzeile("11.750.000", "962.839", "1.150.404", "1.350.473", "1.538.041", 0, 0))
            .Add(New Honorarzeile("12.000.000", "978.935", "1.169.636", "1.373.049", "1.563.753", 0, 0))
            .Add(New Honorarzeile("12.250.000", "994.960", "1.188.783", "1.395.526", "1.589.351", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.010.916", "1.207.846", "1.417.905", "1.614.839", 0, 0))
            .Add(New Honorarzeile("12.750.000", "1.026.803", "1.226.829", "1.440.190", "1.640.218", 0, 0))
            .Add(New Honorarzeile("13.000.000", "1.042.625", "1.245.733", "1.462.381", "1.665.492", 0, 0))
            .Add(New Honorarzeile("13.250.000", "1.058.383", "1.264.560", "1.484.483", "1.690.663", 0, 0))
            .Add(New Honorarzeile("13.500.000", "1.074.077", "1.283.312", "1.506.495", "1.715.733", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.089.710", "1.301.990", "1.528.422", "1.740.705", 0, 0))
            .Add(New Honorarzeile("14.000.000", "1.105.282", "1.320.596", "1.550.263", "1.765.580", 0, 0))
            .Add(New Honorarzeile("14.250.000", "1.120.795", "1.339.131", "1.572.022", "1.790.361", 0, 0))
            .Add(New Honorarzeile("14.500.000", "1.136.251", "1.357.598", "1.593.700", "1.815.050", 0, 0))
            .Add(New Honorarzeile("14.750.000", "1.151.650", "1.375.997", "1.615.299", "1.839.648", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.166.994", "1.394.329", "1.636.820", "1.864.159", 0, 0))
            .Add(New Honorarzeile("15.250.000", "1.182.283", "1.412.597", "1.658.265", "1.888.582", 0, 0))
            .Add(New Honorarzeile("15.500.000", "1.197.520", "1.430.802", "1.679.635", "1.912.921", 0, 0))
            .Add(New Honorarzeile("15.750.000", "1.212.704", "1.448.944", "1.700.933", "1.937.176", 0, 0))
            .Add(New Honorarzeile("16.000.000", "1.227.837", "1.467.025", "1.722.158", "1.961.349", 0, 0))
            .Add(New Honorarzeile("16.250.000", "1.242.920", "1.485.046", "1.743.313", "1.985.443", 0, 0))
            ' Highest key of this list, well below the 25.000.000 and 500.000.000 limits of the
            ' other continuation lists.
            .Add(New Honorarzeile("16.500.000", "1.257.953", "1.503.008", "1.764.399", "2.009.457", 0, 0))
        End With

        ' Appended only after all phases, zones and row lists are filled, so the table enters
        ' mHonorartafeln complete. Nothing in this method checks whether a table with Tafelindex
        ' 13 is already present.
        mHonorartafeln.Add(t)
    End Sub


#End Region


End Class
