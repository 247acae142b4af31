Partial Public Class Honorarberechnung

    Private Sub AddTafel2013_18()
        Dim ht As New Honorartafel("Anlage 1.3.4", "Geotechnik", "Anrechenbare Kosten", " €", "", "", True)
        ' The index is assigned after construction rather than passed to the constructor, and it
        ' matches the number in the method's name.
        ht.Tafelindex = 18
        With ht
            With .Leistungsphasen
                ' The first numbers of the three phases, 15 + 35 + 50, add up to 100, and each
                ' phase repeats that number as its second argument.
                .Add(New Leistungsphase("Grundlagenermittlung und Erkundungskonzept", 15, 15))
                .Add(New Leistungsphase("Beschreiben der Baugrund- u. Grundwasserverh.", 35, 35))
                .Add(New Leistungsphase("Beurteilung der Baugrund- u. Grundwasserverh.", 50, 50))
            End With
            ' There are five zones, but each Honorarzeile below carries six values after its first
            ' one, so the value columns outnumber the zones by one.
            With .Zonen
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
                .Add(New Honorarzone("IV"))
                .Add(New Honorarzone("V"))
            End With
            ' Rows are listed in ascending order of their first value, from 50.000 to 25.000.000
            ' €, and within every row the six values rise from left to right. All figures are
            ' strings that use a dot to group thousands, so "1.000.000" means one million and
            ' "2.970" means two thousand nine hundred seventy.
            With .Honorarzeilen2013
                .Add(New Honorarzeile("50.000", "789", "1.222", "1.654", "2.105", "2.537", "2.970"))
                .Add(New Honorarzeile("75.000", "951", "1.472", "1.993", "2.537", "3.058", "3.579"))
                .Add(New Honorarzeile("100.000", "1.086", "1.681", "2.276", "2.896", "3.491", "4.086"))
                .Add(New Honorarzeile("125.000", "1.204", "1.863", "2.522", "3.210", "3.869", "4.528"))
                .Add(New Honorarzeile("150.000", "1.309", "2.026", "2.742", "3.490", "4.207", "4.924"))
                .Add(New Honorarzeile("200.000", "1.494", "2.312", "3.130", "3.984", "4.802", "5.621"))
                .Add(New Honorarzeile("300.000", "1.800", "2.786", "3.772", "4.800", "5.786", "6.772"))
                .Add(New Honorarzeile("400.000", "2.054", "3.179", "4.304", "5.478", "6.603", "7.728"))
                .Add(New Honorarzeile("500.000", "2.276", "3.522", "4.768", "6.069", "7.315", "8.561"))
                .Add(New Honorarzeile("750.000", "2.740", "4.241", "5.741", "7.307", "8.808", "10.308"))
                .Add(New Honorarzeile("1.000.000", "3.125", "4.836", "6.548", "8.334", "10.045", "11.756"))
                .Add(New Honorarzeile("1.500.000", "3.765", "5.827", "7.889", "10.041", "12.103", "14.165"))
                .Add(New Honorarzeile("2.000.000", "4.297", "6.650", "9.003", "11.459", "13.812", "16.165"))
                .Add(New Honorarzeile("3.000.000", "5.175", "8.009", "10.842", "13.799", "16.633", "19.467"))
                .Add(New Honorarzeile("5.000.000", "6.535", "10.114", "13.693", "17.428", "21.007", "24.586"))
                .Add(New Honorarzeile("7.500.000", "7.878", "12.192", "16.506", "21.007", "25.321", "29.635"))
                .Add(New Honorarzeile("10.000.000", "8.994", "13.919", "18.844", "23.983", "28.909", "33.834"))
                .Add(New Honorarzeile("15.000.000", "10.839", "16.775", "22.711", "28.905", "34.840", "40.776"))
                .Add(New Honorarzeile("20.000.000", "12.373", "19.148", "25.923", "32.993", "39.769", "46.544"))
                .Add(New Honorarzeile("25.000.000", "13.708", "21.215", "28.722", "36.556", "44.063", "51.570"))
            End With
            ' The table is added to mHonorartafeln only after its phases, zones and rows have all
            ' been filled in.
            mHonorartafeln.Add(ht)
        End With
    End Sub

    Private Sub AddTafel2013_19()
        ' This table has the same layout as table 18, but its first column counts
        ' Verrechnungseinheiten, with the unit " VE", instead of euros.
        Dim ht As New Honorartafel("Anlage 1.4.8 (1)", "Planungsbegleitende Vermessung", "Verrechnungseinheiten", " VE", "", "", True)
        ht.Tafelindex = 19
        With ht
            With .Leistungsphasen
                ' The four phase shares add up to 100: 5 + 20 + 65 + 10.
                .Add(New Leistungsphase("Grundlagenermittlung", 5, 5))
                .Add(New Leistungsphase("Geodätischer Raumbezug", 20, 20))
                .Add(New Leistungsphase("Vermessungstechnische Grundlagen", 65, 65))
                .Add(New Leistungsphase("Digitales Geländemodell", 10, 10))
            End With
            With .Zonen
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
                .Add(New Honorarzone("IV"))
                .Add(New Honorarzone("V"))
            End With
            With .Honorarzeilen2013
                ' The first values rise from 6 to 11.726 VE in uneven steps, for example 6, 20, 50
                ' and 103. Within each row the six values rise from left to right. For example, at
                ' 50 VE they run from 1.480 to 2.780 in even steps of 260.
                .Add(New Honorarzeile("6", "658", "777", "914", "1.051", "1.170", "1.289"))
                .Add(New Honorarzeile("20", "953", "1.123", "1.306", "1.489", "1.659", "1.828"))
                .Add(New Honorarzeile("50", "1.480", "1.740", "2.000", "2.260", "2.520", "2.780"))
                .Add(New Honorarzeile("103", "2.225", "2.616", "3.007", "3.399", "3.790", "4.182"))
                .Add(New Honorarzeile("188", "3.325", "3.826", "4.327", "4.829", "5.330", "5.831"))
                .Add(New Honorarzeile("278", "4.320", "4.931", "5.542", "6.153", "6.765", "7.376"))
                .Add(New Honorarzeile("359", "5.156", "5.826", "6.547", "7.217", "7.939", "8.609"))
                .Add(New Honorarzeile("435", "5.881", "6.656", "7.437", "8.212", "8.994", "9.768"))
                .Add(New Honorarzeile("506", "6.547", "7.383", "8.219", "9.055", "9.892", "10.728"))
                .Add(New Honorarzeile("659", "7.867", "8.859", "9.815", "10.809", "11.765", "12.757"))
                .Add(New Honorarzeile("822", "9.187", "10.299", "11.413", "12.513", "13.625", "14.737"))
                .Add(New Honorarzeile("1.105", "11.332", "12.667", "14.002", "15.336", "16.672", "18.006"))
                .Add(New Honorarzeile("1.400", "13.525", "14.977", "16.532", "18.086", "19.642", "21.196"))
                .Add(New Honorarzeile("2.033", "17.714", "19.597", "21.592", "23.586", "25.582", "27.576"))
                .Add(New Honorarzeile("2.713", "21.894", "24.217", "26.652", "29.086", "31.522", "33.956"))
                .Add(New Honorarzeile("3.430", "26.074", "28.837", "31.712", "34.586", "37.462", "40.336"))
                .Add(New Honorarzeile("4.949", "34.434", "38.077", "41.832", "45.586", "49.342", "53.096"))
                .Add(New Honorarzeile("7.385", "46.974", "51.937", "57.012", "62.086", "67.162", "72.236"))
                .Add(New Honorarzeile("11.726", "67.874", "75.037", "82.312", "89.586", "96.862", "104.136"))
            End With
            ' Like table 18, this table is added only once it is fully populated.
            mHonorartafeln.Add(ht)
        End With
    End Sub

End Class
