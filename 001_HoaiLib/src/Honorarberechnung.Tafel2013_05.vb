Option Strict Off
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports HoaiLib.VBMath
Imports HoaiLib.Vektoren

Partial Public Class Honorarberechnung

    'Werte aus Text-Dateien:

    Private Sub AddTafel2013_05()
        'Tafel 2.8.0
        Dim mTafel As Honorartafel
        ' The table is built completely in the local mTafel and only handed to mHonorartafeln at
        ' the end, so the shared list never holds a half-filled table; the basis is area, with "
        ' ha" (leading space included) as its unit text.
        mTafel = New Honorartafel("§ 30", "Landschaftsrahmenpläne", "Fläche", " ha", "", "", True)
        ' This index matches the 05 in the method name.
        mTafel.Tafelindex = 5
        ' Phases are added in working order, and each gets its share twice with the same number,
        ' so the first phase carries 3 and 3 and the second 37 and 37.
        With mTafel.Leistungsphasen
            ' The phase shares add up to 100: 3 + 37 + 50 + 10.
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln der Planungsgrundlagen", 37, 37))
            .Add(New Leistungsphase("Vorläufige Fassung", 50, 50))
            .Add(New Leistungsphase("Abgestimmte Fassung", 10, 10))
        End With
        ' The three zones are added in the order I, II, III; within each fee row below the four
        ' values also rise from left to right, for example from 61.880 to 92.820 at 5.000 ha.
        With mTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With
        ' Each row holds four fee values for three zones. Rows run in ascending order of area,
        ' with a dot as thousands separator, as in 5.000 ha.
        With mTafel.Honorarzeilen2013
            ' The area steps widen as the area grows: 1.000 ha up to 10.000, then 2.000 up to
            ' 20.000, 5.000 up to 30.000, and 10.000 up to 100.000. Each value column also rises
            ' down the rows, the first one from 61.880 to 281.843.
            .Add(New Honorarzeile("5.000", "61.880", "71.935", "82.764", "92.820", 0, 0))
            .Add(New Honorarzeile("6.000", "67.933", "78.973", "90.861", "101.900", 0, 0))
            .Add(New Honorarzeile("7.000", "73.473", "85.413", "98.270", "110.210", 0, 0))
            .Add(New Honorarzeile("8.000", "78.600", "91.373", "105.128", "117.901", 0, 0))
            .Add(New Honorarzeile("9.000", "83.385", "96.936", "111.528", "125.078", 0, 0))
            .Add(New Honorarzeile("10.000", "87.880", "102.161", "117.540", "131.820", 0, 0))
            .Add(New Honorarzeile("12.000", "96.149", "111.773", "128.599", "144.223", 0, 0))
            .Add(New Honorarzeile("14.000", "103.631", "120.471", "138.607", "155.447", 0, 0))
            .Add(New Honorarzeile("16.000", "110.477", "128.430", "147.763", "165.716", 0, 0))
            .Add(New Honorarzeile("18.000", "116.791", "135.769", "156.208", "175.186", 0, 0))
            ' Here the step changes from 2.000 to 5.000 ha, so the next row is 25.000 rather than
            ' 22.000.
            .Add(New Honorarzeile("20.000", "122.649", "142.580", "164.043", "183.974", 0, 0))
            .Add(New Honorarzeile("25.000", "138.047", "160.480", "184.638", "207.070", 0, 0))
            .Add(New Honorarzeile("30.000", "152.052", "176.761", "203.370", "228.078", 0, 0))
            .Add(New Honorarzeile("40.000", "177.097", "205.875", "236.867", "265.645", 0, 0))
            .Add(New Honorarzeile("50.000", "199.330", "231.721", "266.604", "298.995", 0, 0))
            .Add(New Honorarzeile("60.000", "219.553", "255.230", "293.652", "329.329", 0, 0))
            .Add(New Honorarzeile("70.000", "238.243", "276.958", "318.650", "357.365", 0, 0))
            .Add(New Honorarzeile("80.000", "253.946", "295.212", "339.652", "380.918", 0, 0))
            .Add(New Honorarzeile("90.000", "268.420", "312.038", "359.011", "402.630", 0, 0))
            .Add(New Honorarzeile("100.000", "281.843", "327.643", "376.965", "422.765", 0, 0))
        End With
        ' The rows above 100.000 ha go into the separate list Honorarzeilen2013AHO rather than
        ' into Honorarzeilen2013, so the same table holds both row sets side by side.
        With mTafel.Honorarzeilen2013AHO
            ' The extended rows start by repeating the 100.000 row of the official table exactly,
            ' so both tables meet at 100.000 ha without a jump.
            .Add(New Honorarzeile("100.000", "281.843", "327.643", "376.965", "422.765", 0, 0))
            ' From here the step is 10.000 ha up to 160.000, as from 110.000 to 120.000.
            .Add(New Honorarzeile("110.000", "296.446", "344.619", "396.497", "444.669", 0, 0))
            .Add(New Honorarzeile("120.000", "310.437", "360.883", "415.210", "465.656", 0, 0))
            .Add(New Honorarzeile("130.000", "323.890", "376.522", "433.203", "485.835", 0, 0))
            .Add(New Honorarzeile("140.000", "336.865", "391.605", "450.556", "505.297", 0, 0))
            .Add(New Honorarzeile("150.000", "349.410", "406.190", "467.337", "524.116", 0, 0))
            .Add(New Honorarzeile("160.000", "361.569", "420.324", "483.599", "542.353", 0, 0))
            ' After 160.000 the step doubles to 20.000 ha, so there is no row for 170.000.
            .Add(New Honorarzeile("180.000", "384.859", "447.399", "514.749", "577.289", 0, 0))
            .Add(New Honorarzeile("200.000", "406.962", "473.093", "544.311", "610.442", 0, 0))
            .Add(New Honorarzeile("220.000", "428.047", "497.605", "572.513", "642.071", 0, 0))
            .Add(New Honorarzeile("240.000", "448.249", "521.090", "599.533", "672.374", 0, 0))
            .Add(New Honorarzeile("260.000", "467.674", "543.671", "625.514", "701.511", 0, 0))
            .Add(New Honorarzeile("280.000", "486.409", "565.450", "650.572", "729.613", 0, 0))
            ' At 300.000 ha this is the highest area in either list, with 504.524 in the first
            ' value column.
            .Add(New Honorarzeile("300.000", "504.524", "586.509", "674.801", "756.786", 0, 0))
        End With
        ' mHonorartafeln must already hold a list before this call, or Add throws a
        ' NullReferenceException.
        mHonorartafeln.Add(mTafel)
    End Sub


End Class
