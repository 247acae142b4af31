' Builds one fee table for technical equipment under § 54 and appends it to the class's list
' mHonorartafeln. A single Honorartafel with Tafelindex 12 is filled in a fixed sequence: nine
' weighted phases, three zones, a main fee table running up to 3.834.689 in costs, and four
' alternative continuations above that cost in Honorarzeilen2009RifT, Honorarzeilen2009AHOi,
' Honorarzeilen2009AHOh and Honorarzeilen2009HIVKom. Each continuation starts with an exact copy
' of the main table's last row, so all five tables meet at the same point. The table is handed to
' the list only after every collection has been filled.
Option Strict Off
Option Explicit On


Partial Public Class Honorarberechnung

#Region "Honorartafeln"
    ''' <summary>
    ''' Add Honorartafel "Technische Ausrüstung" § 54 2009 (2012)
    ''' </summary>
    Private Sub AddTafel2009_12()
        'HIV/Komm
        'AHOi
        'AHOh
        Dim mTafel As New Honorartafel("§ 54",
                                       "Technische Ausrüstung",
                                       "Anrechenbare Kosten", " €",
                                       "", "", True) With {.Tafelindex = 12}
        'Phasen
        With mTafel.Leistungsphasen
            ' Each phase gets a name and two weights, and the two are identical in every row here;
            ' the nine weights 3+11+15+6+18+6+5+33+3 add up to exactly 100, so changing one weight
            ' alone moves that total away from 100.
            .Add(New Leistungsphase("Grundlagenermittlung", 3.0, 3.0))
            .Add(New Leistungsphase("Vorplanung", 11.0, 11.0))
            .Add(New Leistungsphase("Entwurfsplanung", 15.0, 15.0))
            .Add(New Leistungsphase("Genehmigungsplanung", 6.0, 6.0))
            .Add(New Leistungsphase("Ausführungsplanung", 18.0, 18.0))
            .Add(New Leistungsphase("Vorbereitung der Vergabe", 6.0, 6.0))
            .Add(New Leistungsphase("Mitwirkung bei der Vergabe", 5.0, 5.0))
            .Add(New Leistungsphase("Objektüberwachung (Bauüberwachung)", 33.0, 33.0))
            .Add(New Leistungsphase("Objektbetreuung und Dokumentation", 3.0, 3.0))
        End With


        'Zonen
        With mTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        'Honorartabelle
        With mTafel.Honorarzeilen2009
            ' Each row is a cost followed by four fee figures rising left to right, written as
            ' strings with a dot as thousands separator (as "1.000.000" shows), plus two trailing
            ' zeros that are the same in every row of this file; at 5.113 the fees read 1.626,
            ' 2.109, 2.593, 3.077, gaps of 483, 484 and 484.
            .Add(New Honorarzeile("5.113", "1.626", "2.109", "2.593", "3.077", 0, 0))
            ' Costs rise strictly from row to row, with widening gaps: 2.500 up to 10.000, 5.000
            ' up to 50.000, 25.000 up to 100.000, then 50.000 up to 500.000.
            .Add(New Honorarzeile("7.500", "2.234", "2.886", "3.538", "4.190", 0, 0))
            .Add(New Honorarzeile("10.000", "2.812", "3.618", "4.421", "5.227", 0, 0))
            .Add(New Honorarzeile("15.000", "3.903", "4.981", "6.053", "7.132", 0, 0))
            .Add(New Honorarzeile("20.000", "4.920", "6.262", "7.605", "8.947", 0, 0))
            .Add(New Honorarzeile("25.000", "5.882", "7.489", "9.100", "10.707", 0, 0))
            .Add(New Honorarzeile("30.000", "6.795", "8.670", "10.552", "12.428", 0, 0))
            .Add(New Honorarzeile("35.000", "7.674", "9.804", "11.932", "14.062", 0, 0))
            .Add(New Honorarzeile("40.000", "8.506", "10.891", "13.269", "15.653", 0, 0))
            .Add(New Honorarzeile("45.000", "9.336", "11.942", "14.541", "17.147", 0, 0))
            .Add(New Honorarzeile("50.000", "10.157", "12.991", "15.818", "18.652", 0, 0))
            .Add(New Honorarzeile("75.000", "13.825", "17.645", "21.470", "25.290", 0, 0))
            .Add(New Honorarzeile("100.000", "17.184", "21.839", "26.490", "31.145", 0, 0))
            .Add(New Honorarzeile("150.000", "23.216", "29.252", "35.290", "41.328", 0, 0))
            .Add(New Honorarzeile("200.000", "29.057", "36.110", "43.159", "50.212", 0, 0))
            .Add(New Honorarzeile("250.000", "35.152", "43.175", "51.203", "59.226", 0, 0))
            .Add(New Honorarzeile("300.000", "41.263", "50.245", "59.227", "68.209", 0, 0))
            .Add(New Honorarzeile("350.000", "47.493", "57.474", "67.455", "77.437", 0, 0))
            .Add(New Honorarzeile("400.000", "53.700", "64.757", "75.819", "86.876", 0, 0))
            .Add(New Honorarzeile("450.000", "59.961", "72.030", "84.097", "96.166", 0, 0))
            .Add(New Honorarzeile("500.000", "66.254", "79.301", "92.353", "105.400", 0, 0))
            .Add(New Honorarzeile("750.000", "96.686", "113.598", "130.516", "147.428", 0, 0))
            ' Gaps between neighbouring fee columns grow in absolute terms but shrink relative to
            ' the fee: here 125.694 to 144.936 is a gap of 19.242, about 15 % of the lowest fee,
            ' against about 30 % at 5.113.
            .Add(New Honorarzeile("1.000.000", "125.694", "144.936", "164.174", "183.415", 0, 0))
            .Add(New Honorarzeile("1.500.000", "180.748", "200.873", "220.993", "241.119", 0, 0))
            .Add(New Honorarzeile("2.000.000", "233.881", "254.373", "274.869", "295.361", 0, 0))
            .Add(New Honorarzeile("2.500.000", "285.744", "308.367", "330.998", "353.621", 0, 0))
            .Add(New Honorarzeile("3.000.000", "335.147", "359.125", "383.098", "407.076", 0, 0))
            .Add(New Honorarzeile("3.500.000", "380.361", "405.518", "430.680", "455.838", 0, 0))
            .Add(New Honorarzeile("3.750.000", "401.625", "427.295", "452.971", "478.641", 0, 0))
            ' The cost 3.834.689 ends the main table, and this same row with the same fees 408.667
            ' to 486.168 opens each of the four continuation tables below, so editing it here
            ' without editing those four copies would make the tables disagree where they join.
            .Add(New Honorarzeile("3.834.689", "408.667", "434.499", "460.336", "486.168", 0, 0))

        End With

        'Honorartabelle AHO/Komm - Rifbedingungen
        With mTafel.Honorarzeilen2009RifT
            ' First continuation, starting from the main table's last row and running to
            ' 500.000.000 in costs, the widest range of the four continuations.
            .Add(New Honorarzeile("3.834.689", "408.667", "434.499", "460.336", "486.168", 0, 0))
            .Add(New Honorarzeile("4.000.000", "422.281", "448.969", "475.670", "502.366", 0, 0))
            .Add(New Honorarzeile("5.500.000", "544.206", "578.581", "612.997", "647.413", 0, 0))
            .Add(New Honorarzeile("7.000.000", "659.613", "701.286", "742.986", "784.687", 0, 0))
            .Add(New Honorarzeile("8.500.000", "770.155", "818.817", "867.500", "916.181", 0, 0))
            ' The fee-to-cost ratio falls as costs grow: 876.812 at 10.000.000 is about 8.8 %,
            ' against about 10.7 % at the 3.834.689 start and about 4.0 % at 500.000.000.
            .Add(New Honorarzeile("10.000.000", "876.812", "932.219", "987.627", "1.043.079", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.047.178", "1.113.395", "1.179.613", "1.245.785", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.210.963", "1.287.520", "1.364.078", "1.440.628", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.369.275", "1.455.785", "1.542.390", "1.628.948", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.523.007", "1.619.278", "1.715.569", "1.811.850", 0, 0))
            .Add(New Honorarzeile("22.500.000", "1.672.862", "1.778.598", "1.884.379", "1.990.160", 0, 0))
            .Add(New Honorarzeile("25.000.000", "1.819.393", "1.934.359", "2.049.424", "2.164.446", 0, 0))
            .Add(New Honorarzeile("30.000.000", "2.103.503", "2.236.447", "2.369.456", "2.502.457", 0, 0))
            .Add(New Honorarzeile("35.000.000", "2.378.464", "2.528.768", "2.679.224", "2.829.538", 0, 0))
            .Add(New Honorarzeile("40.000.000", "2.645.522", "2.812.726", "2.980.053", "3.147.257", 0, 0))
            .Add(New Honorarzeile("45.000.000", "2.905.884", "3.089.513", "3.273.255", "3.456.973", 0, 0))
            .Add(New Honorarzeile("50.000.000", "3.160.356", "3.360.101", "3.559.958", "3.759.726", 0, 0))
            .Add(New Honorarzeile("55.000.000", "3.409.714", "3.625.221", "3.840.839", "4.056.346", 0, 0))
            .Add(New Honorarzeile("60.000.000", "3.654.497", "3.885.472", "4.116.560", "4.347.576", 0, 0))
            .Add(New Honorarzeile("65.000.000", "3.895.180", "4.141.355", "4.387.642", "4.633.872", 0, 0))
            .Add(New Honorarzeile("70.000.000", "4.132.119", "4.393.223", "4.654.518", "4.915.719", 0, 0))
            .Add(New Honorarzeile("75.000.000", "4.365.627", "4.641.469", "4.917.573", "5.193.528", 0, 0))
            .Add(New Honorarzeile("100.000.000", "5.487.937", "5.834.743", "6.181.779", "6.528.698", 0, 0))
            .Add(New Honorarzeile("150.000.000", "7.578.831", "8.057.753", "8.537.059", "9.016.095", 0, 0))
            .Add(New Honorarzeile("200.000.000", "9.532.746", "10.135.135", "10.738.022", "11.340.574", 0, 0))
            .Add(New Honorarzeile("250.000.000", "11.388.510", "12.108.216", "12.828.429", "13.548.303", 0, 0))
            .Add(New Honorarzeile("300.000.000", "13.169.697", "14.001.972", "14.834.802", "15.667.295", 0, 0))
            .Add(New Honorarzeile("400.000.000", "16.558.737", "17.605.135", "18.652.301", "19.699.026", 0, 0))
            .Add(New Honorarzeile("500.000.000", "19.782.300", "21.032.441", "22.283.471", "23.533.901", 0, 0))
        End With

        'AHOi2009
        With mTafel.Honorarzeilen2009AHOi
            ' Second continuation, up to 22.500.000 in even steps of 1.250.000 after the first
            ' step from the shared start row.
            .Add(New Honorarzeile("3.834.689", "408.667", "434.499", "460.336", "486.168", 0, 0))
            ' Fees here are proportional to cost: 532.855 is about 10.657 % of 5.000.000, the same
            ' ratio as 408.667 at 3.834.689, and every further 1.250.000 of cost adds 133.214 to
            ' the lowest fee, so 10.000.000 gives 1.065.711, double this row's value plus one from
            ' rounding.
            .Add(New Honorarzeile("5.000.000", "532.855", "566.537", "600.226", "633.908", 0, 0))
            .Add(New Honorarzeile("6.250.000", "666.069", "708.172", "750.282", "792.385", 0, 0))
            .Add(New Honorarzeile("7.500.000", "799.283", "849.806", "900.339", "950.862", 0, 0))
            .Add(New Honorarzeile("8.750.000", "932.497", "991.441", "1.050.395", "1.109.339", 0, 0))
            .Add(New Honorarzeile("10.000.000", "1.065.711", "1.133.075", "1.200.452", "1.267.816", 0, 0))
            .Add(New Honorarzeile("11.250.000", "1.198.925", "1.274.709", "1.350.508", "1.426.293", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.332.139", "1.416.344", "1.500.565", "1.584.770", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.465.353", "1.557.978", "1.650.621", "1.743.247", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.598.566", "1.699.612", "1.800.678", "1.901.724", 0, 0))
            .Add(New Honorarzeile("16.250.000", "1.731.780", "1.841.247", "1.950.734", "2.060.201", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.864.994", "1.982.881", "2.100.791", "2.218.678", 0, 0))
            .Add(New Honorarzeile("18.750.000", "1.998.208", "2.124.516", "2.250.847", "2.377.155", 0, 0))
            .Add(New Honorarzeile("20.000.000", "2.131.422", "2.266.150", "2.400.904", "2.535.632", 0, 0))
            .Add(New Honorarzeile("21.250.000", "2.264.636", "2.407.784", "2.550.960", "2.694.109", 0, 0))
            ' At 4.5 times 5.000.000, 4.5 × 532.855 = 2.397.847,5, which matches the listed
            ' 2.397.850 within rounding.
            .Add(New Honorarzeile("22.500.000", "2.397.850", "2.549.419", "2.701.017", "2.852.586", 0, 0))
        End With

        'AHOh2009
        With mTafel.Honorarzeilen2009AHOh
            ' Third continuation, on the same cost rows as the second but with lower fees: at
            ' 5.000.000 the lowest fee is 504.861 here against 532.855 in the table above.
            .Add(New Honorarzeile("3.834.689", "408.667", "434.499", "460.336", "486.168", 0, 0))
            .Add(New Honorarzeile("5.000.000", "504.861", "536.766", "568.693", "600.606", 0, 0))
            .Add(New Honorarzeile("6.250.000", "603.078", "641.190", "679.328", "717.449", 0, 0))
            .Add(New Honorarzeile("7.500.000", "697.351", "741.421", "785.521", "829.601", 0, 0))
            .Add(New Honorarzeile("8.750.000", "788.467", "838.294", "888.157", "937.996", 0, 0))
            ' Below 11.250.000 each 1.250.000 step adds less than the one before (98.217, 94.273,
            ' 91.116, 88.496, then 86.269 into the next row), so fees grow ever more slowly up to
            ' that point.
            .Add(New Honorarzeile("10.000.000", "876.963", "932.384", "987.842", "1.043.275", 0, 0))
            ' From here the increment jumps to a constant 107.026 per step (963.232 to 1.070.258,
            ' then to 1.177.284), so fees become proportional to cost at about 8.562 %, since
            ' 963.232 / 11.250.000 ≈ 0.08562.
            .Add(New Honorarzeile("11.250.000", "963.232", "1.024.105", "1.085.019", "1.145.905", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.070.258", "1.137.894", "1.205.577", "1.273.228", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.177.284", "1.251.684", "1.326.134", "1.400.551", 0, 0))
            .Add(New Honorarzeile("15.000.000", "1.284.309", "1.365.473", "1.446.692", "1.527.873", 0, 0))
            .Add(New Honorarzeile("16.250.000", "1.391.335", "1.479.263", "1.567.250", "1.655.196", 0, 0))
            .Add(New Honorarzeile("17.500.000", "1.498.361", "1.593.052", "1.687.807", "1.782.519", 0, 0))
            .Add(New Honorarzeile("18.750.000", "1.605.387", "1.706.842", "1.808.365", "1.909.842", 0, 0))
            .Add(New Honorarzeile("20.000.000", "1.712.412", "1.820.631", "1.928.923", "2.037.164", 0, 0))
            .Add(New Honorarzeile("21.250.000", "1.819.438", "1.934.421", "2.049.480", "2.164.487", 0, 0))
            ' 22.500.000 is twice 11.250.000 and 1.926.464 is exactly twice 963.232, which
            ' confirms the proportional stretch.
            .Add(New Honorarzeile("22.500.000", "1.926.464", "2.048.210", "2.170.038", "2.291.810", 0, 0))
        End With

        'HIV/Komm
        With mTafel.Honorarzeilen2009HIVKom
            ' Fourth continuation with the finest grid: costs rise in even 250.000 steps from
            ' 4.000.000 to 14.250.000, after a first step of 165.311 from the shared start row.
            .Add(New Honorarzeile("3.834.689", "408.667", "434.499", "460.336", "486.168", 0, 0))
            ' Each 250.000 step adds a little less than the previous one: the lowest fee rises by
            ' 21.095 from 4.000.000 to 4.250.000 but by only 16.557 from 14.000.000 to 14.250.000,
            ' so the fee-to-cost ratio drops from about 10.6 % to about 8.2 %.
            .Add(New Honorarzeile("4.000.000", "422.758", "449.481", "476.209", "502.932", 0, 0))
            .Add(New Honorarzeile("4.250.000", "443.853", "471.909", "499.971", "528.027", 0, 0))
            .Add(New Honorarzeile("4.500.000", "464.706", "494.080", "523.460", "552.834", 0, 0))
            .Add(New Honorarzeile("4.750.000", "485.331", "516.009", "546.693", "577.371", 0, 0))
            .Add(New Honorarzeile("5.000.000", "505.744", "537.712", "569.686", "601.655", 0, 0))
            .Add(New Honorarzeile("5.250.000", "525.956", "559.202", "592.455", "625.700", 0, 0))
            .Add(New Honorarzeile("5.500.000", "545.980", "580.492", "615.010", "649.522", 0, 0))
            .Add(New Honorarzeile("5.750.000", "565.826", "601.592", "637.365", "673.131", 0, 0))
            .Add(New Honorarzeile("6.000.000", "585.503", "622.512", "659.529", "696.539", 0, 0))
            .Add(New Honorarzeile("6.250.000", "605.018", "643.262", "681.513", "719.756", 0, 0))
            .Add(New Honorarzeile("6.500.000", "624.381", "663.848", "703.324", "742.791", 0, 0))
            .Add(New Honorarzeile("6.750.000", "643.598", "684.280", "724.970", "765.652", 0, 0))
            .Add(New Honorarzeile("7.000.000", "662.675", "704.563", "746.459", "788.347", 0, 0))
            .Add(New Honorarzeile("7.250.000", "681.618", "724.704", "767.798", "810.883", 0, 0))
            .Add(New Honorarzeile("7.500.000", "700.434", "744.708", "788.992", "833.266", 0, 0))
            .Add(New Honorarzeile("7.750.000", "719.126", "764.582", "810.047", "855.504", 0, 0))
            .Add(New Honorarzeile("8.000.000", "737.700", "784.330", "830.970", "877.600", 0, 0))
            .Add(New Honorarzeile("8.250.000", "756.160", "803.957", "851.764", "899.561", 0, 0))
            .Add(New Honorarzeile("8.500.000", "774.510", "823.467", "872.434", "921.391", 0, 0))
            .Add(New Honorarzeile("8.750.000", "792.755", "842.865", "892.985", "943.095", 0, 0))
            .Add(New Honorarzeile("9.000.000", "810.897", "862.154", "913.421", "964.678", 0, 0))
            .Add(New Honorarzeile("9.250.000", "828.940", "881.337", "933.745", "986.143", 0, 0))
            .Add(New Honorarzeile("9.500.000", "846.887", "900.419", "953.962", "1.007.494", 0, 0))
            .Add(New Honorarzeile("9.750.000", "864.742", "919.402", "974.074", "1.028.735", 0, 0))
            ' At 10.000.000 this table gives 882.507 as lowest fee, against 876.812 in the first
            ' continuation, 1.065.711 in the second and 876.963 in the third, a spread of 188.899
            ' at one cost.
            .Add(New Honorarzeile("10.000.000", "882.507", "938.290", "994.085", "1.049.868", 0, 0))
            .Add(New Honorarzeile("10.250.000", "900.184", "957.085", "1.013.997", "1.070.898", 0, 0))
            .Add(New Honorarzeile("10.500.000", "917.777", "975.790", "1.033.815", "1.091.828", 0, 0))
            .Add(New Honorarzeile("10.750.000", "935.288", "994.408", "1.053.539", "1.112.659", 0, 0))
            .Add(New Honorarzeile("11.000.000", "952.719", "1.012.940", "1.073.174", "1.133.396", 0, 0))
            .Add(New Honorarzeile("11.250.000", "970.072", "1.031.390", "1.092.721", "1.154.039", 0, 0))
            .Add(New Honorarzeile("11.500.000", "987.349", "1.049.759", "1.112.182", "1.174.593", 0, 0))
            .Add(New Honorarzeile("11.750.000", "1.004.552", "1.068.050", "1.131.561", "1.195.059", 0, 0))
            .Add(New Honorarzeile("12.000.000", "1.021.684", "1.086.265", "1.150.858", "1.215.439", 0, 0))
            .Add(New Honorarzeile("12.250.000", "1.038.745", "1.104.405", "1.170.077", "1.235.736", 0, 0))
            .Add(New Honorarzeile("12.500.000", "1.055.738", "1.122.472", "1.189.219", "1.255.952", 0, 0))
            .Add(New Honorarzeile("12.750.000", "1.072.665", "1.140.468", "1.208.285", "1.276.088", 0, 0))
            .Add(New Honorarzeile("13.000.000", "1.089.526", "1.158.395", "1.227.278", "1.296.147", 0, 0))
            .Add(New Honorarzeile("13.250.000", "1.106.323", "1.176.254", "1.246.199", "1.316.130", 0, 0))
            .Add(New Honorarzeile("13.500.000", "1.123.058", "1.194.047", "1.265.050", "1.336.039", 0, 0))
            .Add(New Honorarzeile("13.750.000", "1.139.733", "1.211.775", "1.283.832", "1.355.875", 0, 0))
            .Add(New Honorarzeile("14.000.000", "1.156.347", "1.229.440", "1.302.548", "1.375.641", 0, 0))
            ' At 14.250.000 this table ends lower than any of the other three continuations.
            .Add(New Honorarzeile("14.250.000", "1.172.904", "1.247.043", "1.321.197", "1.395.337", 0, 0))
        End With


        ' Appending happens last, after phases, zones and all five row collections are filled, so
        ' the table enters mHonorartafeln complete.
        mHonorartafeln.Add(mTafel)
    End Sub


#End Region

End Class
