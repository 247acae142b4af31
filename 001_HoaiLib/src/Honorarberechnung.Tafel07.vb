' Builds one fee table, index 7, entirely in code and appends it to the class's mHonorartafeln
' list. A single method fills one Honorartafel object in a fixed order: first its five service
' phases, then two zones, then three row sets, one for each of the properties named 2002, 1996 and
' 1991, and only then registers the finished table. All three row sets use the same 21 ascending
' first values, from 1.500 to 1.000.000. Only mHonorartafeln is touched outside the method.
Option Explicit On
Option Infer Off

Partial Public Class Honorarberechnung

#Region "Initialisierung Honorartafeln aus Code"
    Private Sub AddTafel07()
        Dim Tafel As New Honorartafel("§ 46a", "Grünordnungspläne", _
                                  "Verrechnungseinheiten", " VE", "Grünordnungsplan", "Landschaftspfl. Begleitplan", True)
        ' Tafelindex is set after construction rather than passed to the constructor, and here it
        ' matches the 07 in the method name.
        Tafel.Tafelindex = 7

        ' Phases are added in order, and each of the two numeric columns adds up to 100 over the
        ' five phases (3 + 37 + 50 + 10 + 0). Because the last phase carries 0 in both columns, it
        ' adds nothing to either total.
        With Tafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsvorgaben", 37, 37))
            .Add(New Leistungsphase("Vorläufige Planfassung (Vorentwurf)", 50, 50))
            .Add(New Leistungsphase("Endgültige Planfassung (Entwurf)", 10, 10))
            .Add(New Leistungsphase("Genehmigungsfähige Planfassung", 0, 0))
        End With

        ' Exactly two zones are added, N first and then S.
        With Tafel.Zonen
            .Add(New Honorarzone("N"))
            .Add(New Honorarzone("S"))
        End With

        ' Each row pairs a first value with three amounts that rise from left to right, all
        ' written as strings with dots grouping thousands. The middle amount is the rounded
        ' midpoint of the outer two. For example, the 1.500 row gives (1.723 + 2.582) / 2 =
        ' 2.152,5, which is written as 2.153.
        With Tafel.Honorarzeilen2002
            .Add(New Honorarzeile("1.500", "1.723", "2.153", "2.582", 0, 0, 0))
            .Add(New Honorarzeile("5.000", "5.742", "7.179", "8.615", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "9.530", "11.918", "14.301", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "15.850", "19.813", "23.770", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "25.723", "32.155", "38.582", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "32.380", "40.479", "48.573", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "38.582", "48.230", "57.878", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "43.639", "54.550", "65.456", 0, 0, 0))
            .Add(New Honorarzeile("150.000", "60.292", "75.364", "90.432", 0, 0, 0))
            .Add(New Honorarzeile("200.000", "75.789", "94.737", "113.686", 0, 0, 0))
            .Add(New Honorarzeile("250.000", "91.869", "114.836", "137.798", 0, 0, 0))
            .Add(New Honorarzeile("300.000", "106.794", "133.498", "160.198", 0, 0, 0))
            .Add(New Honorarzeile("350.000", "120.573", "150.719", "180.864", 0, 0, 0))
            .Add(New Honorarzeile("400.000", "133.207", "166.512", "199.813", 0, 0, 0))
            .Add(New Honorarzeile("450.000", "144.690", "180.864", "217.033", 0, 0, 0))
            .Add(New Honorarzeile("500.000", "155.024", "193.785", "232.541", 0, 0, 0))
            .Add(New Honorarzeile("600.000", "175.695", "219.620", "263.545", 0, 0, 0))
            .Add(New Honorarzeile("700.000", "196.945", "246.177", "295.409", 0, 0, 0))
            .Add(New Honorarzeile("800.000", "220.479", "275.602", "330.719", 0, 0, 0))
            .Add(New Honorarzeile("900.000", "242.874", "303.595", "364.311", 0, 0, 0))
            .Add(New Honorarzeile("1.000.000", "264.118", "330.146", "396.175", 0, 0, 0))
        End With

        ' This set uses the same 21 first values as the 2002 set, and its middle amount is again
        ' the midpoint: (3.370 + 5.050) / 2 = 4.210. Its amounts are higher than the 2002 ones at
        ' the same first value, for example 3.370 against 1.723 at 1.500.
        With Tafel.Honorarzeilen1996
            .Add(New Honorarzeile("1.500", "3.370", "4.210", "5.050", 0, 0, 0))
            .Add(New Honorarzeile("5.000", "11.230", "14.040", "16.850", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "18.640", "23.310", "27.970", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "31.000", "38.750", "46.490", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "50.310", "62.890", "75.460", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "63.330", "79.170", "95.000", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "75.460", "94.330", "113.200", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "85.350", "106.690", "128.020", 0, 0, 0))
            .Add(New Honorarzeile("150.000", "117.920", "147.400", "176.870", 0, 0, 0))
            .Add(New Honorarzeile("200.000", "148.230", "185.290", "222.350", 0, 0, 0))
            .Add(New Honorarzeile("250.000", "179.680", "224.600", "269.510", 0, 0, 0))
            .Add(New Honorarzeile("300.000", "208.870", "261.100", "313.320", 0, 0, 0))
            .Add(New Honorarzeile("350.000", "235.820", "294.780", "353.740", 0, 0, 0))
            .Add(New Honorarzeile("400.000", "260.530", "325.670", "390.800", 0, 0, 0))
            .Add(New Honorarzeile("450.000", "282.990", "353.740", "424.480", 0, 0, 0))
            .Add(New Honorarzeile("500.000", "303.200", "379.010", "454.810", 0, 0, 0))
            .Add(New Honorarzeile("600.000", "343.630", "429.540", "515.450", 0, 0, 0))
            .Add(New Honorarzeile("700.000", "385.190", "481.480", "577.770", 0, 0, 0))
            .Add(New Honorarzeile("800.000", "431.220", "539.030", "646.830", 0, 0, 0))
            .Add(New Honorarzeile("900.000", "475.020", "593.780", "712.530", 0, 0, 0))
            .Add(New Honorarzeile("1.000.000", "516.570", "645.710", "774.850", 0, 0, 0))
        End With

        ' The 1991 set keeps the same pattern but with round figures. At 5.000 the amounts 10.000,
        ' 12.500 and 15.000 put the middle exactly halfway between the outer two, and 10.000 here
        ' lies below the 11.230 of the 1996 set.
        With Tafel.Honorarzeilen1991
            .Add(New Honorarzeile("1.500", "3.000", "3.750", "4.500", 0, 0, 0))
            .Add(New Honorarzeile("5.000", "10.000", "12.500", "15.000", 0, 0, 0))
            .Add(New Honorarzeile("10.000", "16.600", "20.750", "24.900", 0, 0, 0))
            .Add(New Honorarzeile("20.000", "27.600", "34.500", "41.400", 0, 0, 0))
            .Add(New Honorarzeile("40.000", "44.800", "56.000", "67.200", 0, 0, 0))
            .Add(New Honorarzeile("60.000", "56.400", "70.500", "84.600", 0, 0, 0))
            .Add(New Honorarzeile("80.000", "67.200", "84.000", "100.800", 0, 0, 0))
            .Add(New Honorarzeile("100.000", "76.000", "95.000", "114.000", 0, 0, 0))
            .Add(New Honorarzeile("150.000", "105.000", "131.250", "157.500", 0, 0, 0))
            .Add(New Honorarzeile("200.000", "132.000", "165.000", "198.000", 0, 0, 0))
            .Add(New Honorarzeile("250.000", "160.000", "200.000", "240.000", 0, 0, 0))
            .Add(New Honorarzeile("300.000", "186.000", "232.500", "279.000", 0, 0, 0))
            .Add(New Honorarzeile("350.000", "210.000", "262.500", "315.000", 0, 0, 0))
            .Add(New Honorarzeile("400.000", "232.000", "290.000", "348.000", 0, 0, 0))
            .Add(New Honorarzeile("450.000", "252.000", "315.000", "378.000", 0, 0, 0))
            .Add(New Honorarzeile("500.000", "270.000", "337.500", "405.000", 0, 0, 0))
            .Add(New Honorarzeile("600.000", "306.000", "382.500", "459.000", 0, 0, 0))
            .Add(New Honorarzeile("700.000", "343.000", "428.750", "514.500", 0, 0, 0))
            .Add(New Honorarzeile("800.000", "384.000", "480.000", "576.000", 0, 0, 0))
            .Add(New Honorarzeile("900.000", "423.000", "528.750", "634.500", 0, 0, 0))
            .Add(New Honorarzeile("1.000.000", "460.000", "575.000", "690.000", 0, 0, 0))
        End With

        ' The table is added only after all its phases, zones and rows are filled, so
        ' mHonorartafeln never receives it half built.
        mHonorartafeln.Add(Tafel)

    End Sub
#End Region


End Class
