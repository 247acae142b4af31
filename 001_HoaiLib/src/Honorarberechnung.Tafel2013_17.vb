Imports System.Math
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Private and called from elsewhere in Honorarberechnung; each call creates and adds a new
    ''' table object, so calling it twice would put two tables with index 17 in mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2013_17()

        Dim FeldernamenAH As String = "Anlage 1.2.5"

        ' The label in FeldernamenAH is passed as the first constructor argument, next to the
        ' title "Raumakustik", the quantity name "Anrechenbare Kosten" and its unit " €".
        Dim tmp As New Honorartafel(FeldernamenAH, "Raumakustik", "Anrechenbare Kosten", " €", "", "", True)
        ' The index is set apart from the constructor and matches the 17 in this file's name.
        tmp.Tafelindex = 17

        With tmp

            ' The seven phase shares (3, 20, 40, 6, 27, 2, 2) add up to exactly 100. Each phase
            ' passes the same number twice, so changing one share means changing both values and
            ' keeping the total at 100.
            With .Leistungsphasen
                .Add(New Leistungsphase("Grundlagenermittlung", 3.0#, 3.0#))
                .Add(New Leistungsphase("Mitwirken bei der Vorplanung", 20.0#, 20.0#))
                .Add(New Leistungsphase("Mitwirken bei der Entwurfsplanung", 40.0#, 40.0#))
                .Add(New Leistungsphase("Mitwirken bei der Genehmigungsplanung", 6.0#, 6.0#))
                .Add(New Leistungsphase("Mitwirken bei der Ausführungsplanung", 27.0#, 27.0#))
                .Add(New Leistungsphase("Mitwirken bei der Vorbereitung der Vergabe", 2.0#, 2.0#))
                .Add(New Leistungsphase("Mitwirken bei der Vergabe", 2.0#, 2.0#))
            End With

            With .Zonen
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
                .Add(New Honorarzone("IV"))
                .Add(New Honorarzone("V"))
            End With

            ' Rows are sorted by rising costs, and every fee column rises with them. Each row has
            ' the cost as its first string and six fee strings after it, all written with dots as
            ' thousands separators.
            With .Honorarzeilen2013
                .Add(New Honorarzeile("50.000", "1.714", "2.226", "2.737", "3.279", "3.790", "4.301"))
                .Add(New Honorarzeile("75.000", "1.805", "2.343", "2.882", "3.452", "3.990", "4.528"))
                .Add(New Honorarzeile("100.000", "1.892", "2.457", "3.021", "3.619", "4.183", "4.748"))
                .Add(New Honorarzeile("150.000", "2.061", "2.676", "3.291", "3.942", "4.557", "5.171"))
                .Add(New Honorarzeile("200.000", "2.225", "2.888", "3.551", "4.254", "4.917", "5.581"))
                .Add(New Honorarzeile("250.000", "2.384", "3.095", "3.806", "4.558", "5.269", "5.980"))
                .Add(New Honorarzeile("300.000", "2.540", "3.297", "4.055", "4.857", "5.614", "6.371"))
                .Add(New Honorarzeile("400.000", "2.844", "3.693", "4.541", "5.439", "6.287", "7.136"))
                .Add(New Honorarzeile("500.000", "3.141", "4.078", "5.015", "6.007", "6.944", "7.881"))
                .Add(New Honorarzeile("750.000", "3.860", "5.011", "6.163", "7.382", "8.533", "9.684"))
                .Add(New Honorarzeile("1.000.000", "4.555", "5.913", "7.272", "8.710", "10.069", "11.427"))
                .Add(New Honorarzeile("1.500.000", "5.896", "7.655", "9.413", "11.275", "13.034", "14.792"))
                .Add(New Honorarzeile("2.000.000", "7.193", "9.338", "11.483", "13.755", "15.900", "18.045"))
                .Add(New Honorarzeile("2.500.000", "8.457", "10.979", "13.501", "16.172", "18.694", "21.217"))
                .Add(New Honorarzeile("3.000.000", "9.696", "12.588", "15.479", "18.541", "21.433", "24.325"))
                .Add(New Honorarzeile("4.000.000", "12.115", "15.729", "19.342", "23.168", "26.781", "30.395"))
                .Add(New Honorarzeile("5.000.000", "14.474", "18.791", "23.108", "27.679", "31.996", "36.313"))
                .Add(New Honorarzeile("6.000.000", "16.786", "21.793", "26.799", "32.100", "37.107", "42.113"))
                .Add(New Honorarzeile("7.000.000", "19.060", "24.744", "30.429", "36.448", "42.133", "47.817"))
                .Add(New Honorarzeile("7.500.000", "20.184", "26.204", "32.224", "38.598", "44.618", "50.638"))
            End With
            ' The first row here repeats the last row of Honorarzeilen2013 value for value at
            ' 7.500.000, so the two ranges meet at that cost. Edit both rows together if either
            ' one changes.
            With .Honorarzeilen2013AHO
                .Add(New Honorarzeile("7.500.000", "20.184", "26.204", "32.224", "38.598", "44.618", "50.638"))
                .Add(New Honorarzeile("10.000.000", "25.703", "33.369", "41.035", "49.152", "56.818", "64.484"))
                .Add(New Honorarzeile("12.000.000", "30.018", "38.970", "47.923", "57.402", "66.355", "75.307"))
                .Add(New Honorarzeile("14.000.000", "34.260", "44.478", "54.696", "65.515", "75.733", "85.951"))
                .Add(New Honorarzeile("15.000.000", "36.358", "47.202", "58.046", "69.527", "80.371", "91.215"))
                .Add(New Honorarzeile("16.000.000", "38.443", "49.908", "61.373", "73.513", "84.978", "96.444"))
                .Add(New Honorarzeile("18.000.000", "42.573", "55.270", "67.967", "81.411", "94.108", "106.805"))
                .Add(New Honorarzeile("20.000.000", "46.657", "60.572", "74.488", "89.222", "103.137", "117.052"))
                .Add(New Honorarzeile("22.000.000", "50.701", "65.822", "80.943", "96.954", "112.076", "127.197"))
                .Add(New Honorarzeile("24.000.000", "54.708", "71.024", "87.341", "104.617", "120.933", "137.250"))
                .Add(New Honorarzeile("25.000.000", "56.699", "73.609", "90.519", "108.424", "125.334", "142.244"))
                .Add(New Honorarzeile("26.000.000", "58.682", "76.183", "93.685", "112.216", "129.717", "147.219"))
                .Add(New Honorarzeile("28.000.000", "62.625", "81.303", "99.980", "119.757", "138.434", "157.112"))
                .Add(New Honorarzeile("30.000.000", "66.540", "86.386", "106.231", "127.244", "147.089", "166.934"))
            End With

        End With

        ' The table is added last, so the collection only ever gets the fully populated table.
        Me.mHonorartafeln.Add(tmp)

    End Sub

End Class
