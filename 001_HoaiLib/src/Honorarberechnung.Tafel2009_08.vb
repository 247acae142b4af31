' Builds one fee table for § 39 (Freianlagen) and appends it to the class-level list
' mHonorartafeln, which this partial class shares with its other members. The table gets nine
' service phases, five zones and five row lists; each row pairs a cost figure with six values, all
' written as strings with dots as thousands separators. The first row list ends at 1.533.876, and
' each of the four further lists starts from that same row and continues it with its own growth,
' up to 22.500.000, 23.000.000 or 250.000.000. Option Strict Off allows implicit narrowing
' conversions and late binding throughout this file.
Option Strict Off



Partial Public Class Honorarberechnung

#Region "Honorartafel §39"
    ''' <summary>
    ''' Fills a new Honorartafel completely inside nested With blocks and registers it only in the
    ''' last step, so the table is already populated when it joins mHonorartafeln. Calling it twice
    ''' would append a second table with the same Tafelindex, because nothing here checks for an
    ''' existing entry.
    ''' </summary>
    Private Sub AddTafel2009_08()

        ' Tafelindex is set in the object initializer, so the index 8 is in place before the
        ' phases, zones and rows are added below; the seven constructor arguments are passed
        ' through unchanged.
        Dim mHonorartafel As New Honorartafel("§ 39", "Freianlagen", "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 8}

        With mHonorartafel

            'LP's
            With .Leistungsphasen
                ' The first numbers of the nine phases add up to 100 (3+10+15+6+24+7+3+29+3), and
                ' so do the second numbers, because each phase repeats the same figure in both
                ' slots. Changing one phase without adjusting another moves that total away from
                ' 100.
                .Add(New Leistungsphase("Grundlagenermittlung", 3, 3))
                .Add(New Leistungsphase("Vorplanung", 10, 10))
                .Add(New Leistungsphase("Entwurfsplanung", 15, 15))
                .Add(New Leistungsphase("Genehmigungsplanung", 6, 6))
                .Add(New Leistungsphase("Ausführungsplanung", 24, 24))
                .Add(New Leistungsphase("Vorbereitung der Vergabe", 7, 7))
                .Add(New Leistungsphase("Mitwirkung bei der Vergabe", 3, 3))
                ' At 29, this phase is the largest single share, followed by 24 for
                ' Ausführungsplanung; together they make up more than half of the 100.
                .Add(New Leistungsphase("Objektüberwachung (Bauüberwachung)", 29, 29))
                .Add(New Leistungsphase("Objektbetreuung und Dokumentation", 3, 3))
            End With

            'Zonen
            With .Zonen
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
                .Add(New Honorarzone("IV"))
                .Add(New Honorarzone("V"))
            End With

            'Honorartabelle ab 1.1.2009
            With .Honorarzeilen2009
                ' Rows are added in ascending order of the cost figure, which also makes every
                ' value column grow from row to row. In the first column the value's share of cost
                ' falls from about 12.8 % here (2.616 of 20.452) to about 9.7 % at the last row
                ' (148.535 of 1.533.876), so fees rise more slowly than costs.
                .Add(New Honorarzeile("20.452", "2.616", "3.205", "3.988", "5.163", "5.944", "6.535"))
                .Add(New Honorarzeile("25.000", "3.186", "3.902", "4.853", "6.279", "7.230", "7.946"))
                .Add(New Honorarzeile("30.000", "3.798", "4.651", "5.785", "7.486", "8.620", "9.468"))
                .Add(New Honorarzeile("35.000", "4.409", "5.394", "6.710", "8.676", "9.991", "10.977"))
                .Add(New Honorarzeile("40.000", "5.015", "6.133", "7.624", "9.855", "11.348", "12.465"))
                .Add(New Honorarzeile("45.000", "5.610", "6.861", "8.524", "11.019", "12.682", "13.932"))
                .Add(New Honorarzeile("50.000", "6.200", "7.578", "9.412", "12.162", "13.995", "15.373"))
                ' Above 50.000 the cost steps widen from 5.000 to 50.000 and later to 500.000, so
                ' neighbouring rows are much further apart in the upper part of this list.
                .Add(New Honorarzeile("100.000", "11.730", "14.276", "17.665", "22.756", "26.145", "28.690"))
                .Add(New Honorarzeile("150.000", "16.590", "20.103", "24.785", "31.810", "36.491", "40.004"))
                .Add(New Honorarzeile("200.000", "20.814", "25.089", "30.781", "39.329", "45.022", "49.297"))
                .Add(New Honorarzeile("250.000", "24.364", "29.196", "35.638", "45.308", "51.750", "56.582"))
                .Add(New Honorarzeile("300.000", "29.051", "34.471", "41.693", "52.534", "59.755", "65.175"))
                .Add(New Honorarzeile("350.000", "33.897", "39.806", "47.685", "59.505", "67.384", "73.293"))
                .Add(New Honorarzeile("400.000", "38.737", "45.026", "53.411", "65.990", "74.373", "80.663"))
                .Add(New Honorarzeile("450.000", "43.581", "50.122", "58.839", "71.915", "80.633", "87.173"))
                .Add(New Honorarzeile("500.000", "48.418", "55.091", "63.989", "77.340", "86.238", "92.912"))
                .Add(New Honorarzeile("1.000.000", "96.839", "107.026", "120.607", "140.982", "154.563", "164.750"))
                .Add(New Honorarzeile("1.500.000", "145.255", "159.689", "178.937", "207.811", "227.058", "241.492"))
                ' This last base row reappears unchanged as the first row of all four following
                ' lists. As a result, a cost of exactly 1.533.876 gives the same six values
                ' whichever list is used, and every extension is joined to the base table at the
                ' same point.
                .Add(New Honorarzeile("1.533.876", "148.535", "163.260", "182.894", "212.347", "231.982", "246.706")) 'Eckpunkt AHO
            End With

            'Honorartabelle ab 1.1.2009 unter Berücksichtigung der Eurorundung zum RifT
            With .Honorarzeilen2009RifT
                ' The shared start row is repeated here rather than referenced, so a correction to
                ' it has to be made in all five lists to keep them joined.
                .Add(New Honorarzeile("1.533.876", "148.535", "163.260", "182.894", "212.347", "231.982", "246.706")) 'Eckpunkt AHO
                ' This list keeps lowering the fee share as costs grow: the first column is about
                ' 9.38 % of cost at 2.000.000 (187.554) and about 5.26 % at 250.000.000
                ' (13.160.852), continuing the falling share of the base table.
                .Add(New Honorarzeile("2.000.000", "187.554", "206.186", "230.942", "268.154", "292.910", "311.541"))
                .Add(New Honorarzeile("2.500.000", "228.309", "250.972", "281.127", "326.395", "356.500", "379.213"))
                .Add(New Honorarzeile("3.000.000", "268.076", "294.704", "330.055", "383.207", "418.598", "445.234"))
                .Add(New Honorarzeile("3.500.000", "307.018", "337.558", "378.079", "438.906", "479.482", "509.975"))
                .Add(New Honorarzeile("4.000.000", "345.338", "379.645", "425.242", "493.715", "539.276", "573.573"))
                .Add(New Honorarzeile("4.500.000", "383.067", "421.114", "471.727", "547.664", "598.221", "636.268"))
                .Add(New Honorarzeile("5.000.000", "420.338", "462.080", "517.567", "600.884", "656.358", "698.145"))
                ' From 5.000.000 the steps widen to 5.000.000, and from 50.000.000 to 25.000.000
                ' and then 50.000.000, so this list reaches much higher costs than the other
                ' extensions with only 22 rows.
                .Add(New Honorarzeile("10.000.000", "773.268", "850.087", "952.200", "1.105.454", "1.207.567", "1.284.388"))
                .Add(New Honorarzeile("15.000.000", "1.105.334", "1.215.140", "1.361.054", "1.580.168", "1.726.082", "1.835.888"))
                .Add(New Honorarzeile("20.000.000", "1.424.128", "1.565.595", "1.753.588", "2.035.860", "2.223.854", "2.365.320"))
                .Add(New Honorarzeile("25.000.000", "1.733.373", "1.905.558", "2.134.366", "2.478.012", "2.706.821", "2.879.006"))
                .Add(New Honorarzeile("30.000.000", "2.035.270", "2.237.454", "2.506.142", "2.909.579", "3.178.259", "3.380.444"))
                .Add(New Honorarzeile("35.000.000", "2.331.204", "2.562.738", "2.870.518", "3.332.632", "3.640.363", "3.871.946"))
                .Add(New Honorarzeile("40.000.000", "2.622.073", "2.882.546", "3.228.671", "3.748.470", "4.094.586", "4.355.067"))
                .Add(New Honorarzeile("45.000.000", "2.908.630", "3.197.524", "3.581.514", "4.158.079", "4.542.068", "4.830.964"))
                .Add(New Honorarzeile("50.000.000", "3.191.386", "3.508.387", "3.929.680", "4.562.314", "4.983.606", "5.300.606"))
                .Add(New Honorarzeile("75.000.000", "4.558.877", "5.011.771", "5.613.606", "6.517.302", "7.119.140", "7.571.979"))
                .Add(New Honorarzeile("100.000.000", "5.873.654", "6.457.154", "7.232.512", "8.396.917", "9.172.275", "9.755.771"))
                .Add(New Honorarzeile("150.000.000", "8.392.377", "9.226.012", "10.333.882", "11.997.565", "13.105.433", "13.939.122"))
                .Add(New Honorarzeile("200.000.000", "10.812.684", "11.886.787", "13.314.168", "15.457.641", "16.884.973", "17.959.081"))
                ' This row is the highest cost in any list of this table; the other extensions end
                ' at 23.000.000 or 22.500.000.
                .Add(New Honorarzeile("250.000.000", "13.160.852", "14.468.201", "16.205.543", "18.814.502", "20.551.838", "21.859.186"))
            End With

            'Honorartabelle ab 1.1.2009 HOAI AHO-Punkt (inkl. Infrastruktur)
            With .Honorarzeilen2009AHOi
                ' This list starts from the same HOAI corner row and then grows in direct
                ' proportion to cost in every column.
                .Add(New Honorarzeile("1.533.876", "148.535", "163.260", "182.894", "212.347", "231.982", "246.706")) 'Eckpunkt HOAI
                ' Worked example of the proportional growth: 148.535 / 1.533.876 and 193.673 /
                ' 2.000.000 are both about 0.09684, and at 4.000.000 the first value, 387.346, is
                ' exactly twice 193.673. The last column keeps about 0.16084 of cost in the same
                ' way (246.706 at 1.533.876, 321.677 at 2.000.000).
                .Add(New Honorarzeile("2.000.000", "193.673", "212.872", "238.473", "276.876", "302.478", "321.677")) 'Eckpunkt AHO
                .Add(New Honorarzeile("2.500.000", "242.091", "266.091", "298.091", "346.095", "378.098", "402.096")) 'Eckpunkt AHO
                .Add(New Honorarzeile("3.000.000", "290.509", "319.309", "357.709", "415.315", "453.717", "482.515")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("3.500.000", "338.927", "372.527", "417.328", "484.534", "529.337", "562.934")) 'Eckpunkt AHO
                .Add(New Honorarzeile("4.000.000", "387.346", "425.745", "476.946", "553.753", "604.956", "643.353")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("4.500.000", "435.764", "478.963", "536.564", "622.972", "680.576", "723.772")) 'Eckpunkt AHO-Formel
                ' Because the values are linear in cost, the gaps between rows can change (500.000
                ' up to here, 1.500.000 and 2.000.000 after) without bending the curve; each
                ' 2.000.000 step adds 193.673 in the first column, up to 1.936.728 at 20.000.000.
                .Add(New Honorarzeile("6.000.000", "581.018", "638.617", "715.419", "830.629", "907.434", "965.030")) 'Eckpunkt AHO
                .Add(New Honorarzeile("8.000.000", "774.691", "851.490", "953.892", "1.107.505", "1.209.913", "1.286.706")) 'Eckpunkt AHO
                .Add(New Honorarzeile("10.000.000", "968.364", "1.064.362", "1.192.365", "1.384.382", "1.512.391", "1.608.383")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("12.000.000", "1.162.037", "1.277.235", "1.430.838", "1.661.258", "1.814.869", "1.930.060")) 'Eckpunkt AHO
                .Add(New Honorarzeile("14.000.000", "1.355.709", "1.490.107", "1.669.311", "1.938.135", "2.117.347", "2.251.736")) 'Eckpunkt AHO
                .Add(New Honorarzeile("16.000.000", "1.549.382", "1.702.980", "1.907.784", "2.215.011", "2.419.825", "2.573.413")) 'Eckpunkt AHO
                .Add(New Honorarzeile("18.000.000", "1.743.055", "1.915.852", "2.146.257", "2.491.887", "2.722.303", "2.895.089")) 'Eckpunkt AHO
                .Add(New Honorarzeile("20.000.000", "1.936.728", "2.128.725", "2.384.730", "2.768.764", "3.024.782", "3.216.766")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("21.000.000", "2.033.564", "2.235.161", "2.503.966", "2.907.202", "3.176.021", "3.377.604")) 'Eckpunkt AHO
                ' The list ends at 23.000.000, with 17 rows; costs above this value lie outside
                ' every list of this table except the one that reaches 250.000.000.
                .Add(New Honorarzeile("23.000.000", "2.227.237", "2.448.034", "2.742.439", "3.184.078", "3.478.499", "3.699.281")) 'Eckpunkt AHO
            End With

            'Honorartabelle ab 1.1.2009 HOAI AHO-Punkt HIV/Kom
            With .Honorarzeilen2009AHOh
                ' This list has the same cost steps as Honorarzeilen2009AHOi. All six value
                ' columns grow together, from 187.601 at 2.000.000 to 1.957.682 at 23.000.000 in
                ' the first.
                .Add(New Honorarzeile("1.533.876", "148.535", "163.260", "182.894", "212.347", "231.982", "246.706")) 'Eckpunkt HOAI
                ' Up to 4.500.000 the share of cost still falls (187.601 at 2.000.000 is about
                ' 9.38 %, 345.304 at 4.000.000 about 8.63 %). These values are close to the RifT
                ' list, for example 383.025 here against 383.067 there at 4.500.000.
                .Add(New Honorarzeile("2.000.000", "187.601", "206.199", "230.920", "268.252", "292.934", "311.620")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("2.500.000", "228.316", "250.950", "281.035", "326.470", "356.509", "379.250")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("3.000.000", "268.059", "294.633", "329.956", "383.300", "418.567", "445.267")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("3.500.000", "307.013", "337.449", "377.905", "439.001", "479.393", "509.973")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("4.000.000", "345.304", "379.536", "425.038", "493.753", "539.183", "573.577")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("4.500.000", "383.025", "420.996", "471.468", "547.689", "598.082", "636.233")) 'Eckpunkt AHO-Formel
                ' From 4.500.000 on this list is linear: 383.025 / 4.500.000, 510.700 / 6.000.000
                ' and 1.957.682 / 23.000.000 are all about 0.08512, and each 2.000.000 step adds
                ' about 170.233 in the first column.
                .Add(New Honorarzeile("6.000.000", "510.700", "561.328", "628.624", "730.252", "797.443", "848.311")) 'Eckpunkt AHO
                .Add(New Honorarzeile("8.000.000", "680.933", "748.437", "838.165", "973.669", "1.063.257", "1.131.081")) 'Eckpunkt AHO
                .Add(New Honorarzeile("10.000.000", "851.167", "935.547", "1.047.707", "1.217.087", "1.329.071", "1.413.851")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("12.000.000", "1.021.400", "1.122.656", "1.257.248", "1.460.504", "1.594.885", "1.696.621")) 'Eckpunkt AHO
                .Add(New Honorarzeile("14.000.000", "1.191.633", "1.309.765", "1.466.789", "1.703.921", "1.860.700", "1.979.392")) 'Eckpunkt AHO
                .Add(New Honorarzeile("16.000.000", "1.361.867", "1.496.875", "1.676.331", "1.947.339", "2.126.514", "2.262.162")) 'Eckpunkt AHO
                .Add(New Honorarzeile("18.000.000", "1.532.099", "1.683.984", "1.885.872", "2.190.756", "2.392.328", "2.544.932")) 'Eckpunkt AHO
                .Add(New Honorarzeile("20.000.000", "1.702.332", "1.871.093", "2.095.413", "2.434.173", "2.658.142", "2.827.702")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("21.000.000", "1.787.449", "1.964.648", "2.200.184", "2.555.882", "2.791.049", "2.969.087")) 'Eckpunkt AHO
                .Add(New Honorarzeile("23.000.000", "1.957.682", "2.151.757", "2.409.725", "2.799.299", "3.056.864", "3.251.858")) 'Eckpunkt AHO-Formel
            End With

            'Honorartabelle ab 1.1.2009 HOAI AHO-Punkt Kom
            With .Honorarzeilen2009HIVKom
                ' This list uses even 500.000 steps from 2.000.000 to 22.500.000, 42 rows after
                ' the shared start row, making it the most finely stepped of the five lists.
                .Add(New Honorarzeile("1.533.876", "148.535", "163.260", "182.894", "212.347", "231.982", "246.706")) 'Eckpunkt HOAI
                ' Here the share of cost falls throughout, with no linear tail: the first column
                ' is about 9.35 % of cost at 2.000.000 (186.925) and about 6.76 % at 22.500.000
                ' (1.521.770), below both AHO lists at the same cost, for example 1.374.144
                ' against 1.702.332 and 1.936.728 at 20.000.000.
                .Add(New Honorarzeile("2.000.000", "186.925", "205.456", "230.164", "267.230", "291.940", "310.470")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("2.500.000", "226.792", "249.275", "279.253", "324.224", "354.204", "376.685")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("3.000.000", "265.600", "291.930", "327.037", "379.704", "414.814", "441.142")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("3.500.000", "303.548", "333.640", "373.764", "433.955", "474.082", "504.172")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("4.000.000", "340.777", "374.560", "419.604", "487.177", "532.225", "566.006")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("4.500.000", "377.387", "414.799", "464.683", "539.515", "589.403", "626.812")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("5.000.000", "413.456", "454.444", "509.095", "591.080", "645.736", "686.721")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("5.500.000", "449.045", "493.562", "552.917", "641.960", "701.319", "745.832")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("6.000.000", "484.205", "532.206", "596.210", "692.223", "756.231", "804.229")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("6.500.000", "518.974", "570.422", "639.022", "741.930", "810.534", "861.979")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("7.000.000", "553.387", "608.247", "681.395", "791.128", "864.281", "919.137")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("7.500.000", "587.474", "645.713", "723.366", "839.858", "917.516", "975.751")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("8.000.000", "621.257", "682.845", "764.965", "888.155", "970.279", "1.031.864")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("8.500.000", "654.759", "719.669", "806.217", "936.050", "1.022.604", "1.087.509")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("9.000.000", "687.999", "756.204", "847.146", "983.570", "1.074.518", "1.142.718")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("9.500.000", "720.993", "792.469", "887.771", "1.030.739", "1.126.048", "1.197.518")) 'Eckpunkt AHO-Formel
                ' At 10.000.000 the first column gives 753.756, less than the 773.268 of the RifT
                ' list and far less than the 968.364 of the proportional list, which shows how
                ' much the choice of list changes the result for the same cost.
                .Add(New Honorarzeile("10.000.000", "753.756", "828.479", "928.113", "1.077.576", "1.177.216", "1.251.935")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("10.500.000", "786.300", "864.250", "968.185", "1.124.102", "1.228.044", "1.305.988")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("11.000.000", "818.638", "899.793", "1.008.003", "1.170.332", "1.278.549", "1.359.699")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("11.500.000", "850.780", "935.122", "1.047.580", "1.216.282", "1.328.748", "1.413.084")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("12.000.000", "882.735", "970.245", "1.086.927", "1.261.966", "1.378.656", "1.466.160")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("12.500.000", "914.513", "1.005.173", "1.126.056", "1.307.397", "1.428.287", "1.518.941")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("13.000.000", "946.122", "1.039.916", "1.164.976", "1.352.585", "1.477.653", "1.571.441")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("13.500.000", "977.568", "1.074.480", "1.203.697", "1.397.541", "1.526.767", "1.623.671")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("14.000.000", "1.008.860", "1.108.873", "1.242.226", "1.442.275", "1.575.637", "1.675.644")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("14.500.000", "1.040.002", "1.143.102", "1.280.572", "1.486.796", "1.624.275", "1.727.369")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("15.000.000", "1.071.001", "1.177.174", "1.318.742", "1.531.113", "1.672.689", "1.778.856")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("15.500.000", "1.101.862", "1.211.095", "1.356.742", "1.575.232", "1.720.888", "1.830.114")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("16.000.000", "1.132.590", "1.244.870", "1.394.578", "1.619.162", "1.768.880", "1.881.152")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("16.500.000", "1.163.191", "1.278.503", "1.432.257", "1.662.908", "1.816.672", "1.931.976")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("17.000.000", "1.193.667", "1.312.001", "1.469.783", "1.706.478", "1.864.270", "1.982.596")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("17.500.000", "1.224.024", "1.345.368", "1.507.162", "1.749.877", "1.911.682", "2.033.017")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("18.000.000", "1.254.266", "1.378.607", "1.544.399", "1.793.110", "1.958.913", "2.083.246")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("18.500.000", "1.284.395", "1.411.723", "1.581.498", "1.836.183", "2.005.969", "2.133.288")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("19.000.000", "1.314.416", "1.444.720", "1.618.463", "1.879.101", "2.052.855", "2.183.150")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("19.500.000", "1.344.331", "1.477.601", "1.655.298", "1.921.868", "2.099.576", "2.232.837")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("20.000.000", "1.374.144", "1.510.369", "1.692.007", "1.964.489", "2.146.138", "2.282.355")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("20.500.000", "1.403.857", "1.543.029", "1.728.594", "2.006.967", "2.192.545", "2.331.707")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("21.000.000", "1.433.474", "1.575.581", "1.765.061", "2.049.308", "2.238.800", "2.380.898")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("21.500.000", "1.462.997", "1.608.031", "1.801.413", "2.091.514", "2.284.909", "2.429.933")) 'Eckpunkt AHO-Formel
                .Add(New Honorarzeile("22.000.000", "1.492.428", "1.640.379", "1.837.652", "2.133.588", "2.330.874", "2.478.816")) 'Eckpunkt AHO-Formel
                ' The last row stops at 22.500.000, 500.000 below the end of the other two AHO
                ' lists. After this block closes, the finished table is appended to mHonorartafeln
                ' as the last step of the method.
                .Add(New Honorarzeile("22.500.000", "1.521.770", "1.672.630", "1.873.781", "2.175.536", "2.376.700", "2.527.550")) 'Eckpunkt AHO-Formel
            End With

            'Honorartafel hinzufügen
            mHonorartafeln.Add(mHonorartafel)

        End With

    End Sub
#End Region

End Class
