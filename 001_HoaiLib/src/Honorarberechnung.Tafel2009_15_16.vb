' Builds two fee tables, each in its own method, and appends them to the class-wide list
' mHonorartafeln. Each method creates one Honorartafel with an explicit Tafelindex, fills its
' Leistungsphasen, its Zonen and its Honorarzeilen2009 rows, and only then adds the finished
' table. The two methods share nothing but that list, so they can run in either order. Each run
' adds one more table, even if the list already holds one with the same index.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Table 15, "Bauakustik", has three zones and five phases.
    ''' </summary>
    Private Sub AddTafel2009_15()
        Dim t = New Honorartafel("Anlage 1.3.3", "Bauakustik",
                                 "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 15}
        ' Both numbers on every phase are the same, and each column sums to 100 (10 + 35 + 30 + 5
        ' + 20).
        With t.Leistungsphasen
            .Add(New Leistungsphase("Erarbeiten des Planungskonzeptes (...)", 10, 10))
            .Add(New Leistungsphase("Erarbeiten des Entwurfs (...)", 35, 35))
            .Add(New Leistungsphase("Mitwirken bei der Ausführungsplanung", 30, 30))
            .Add(New Leistungsphase("Mitwirken bei der (...) Vergabe", 5, 5))
            .Add(New Leistungsphase("Mitwirken bei der Überwachung (...)", 20, 20))
        End With
        With t.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With
        ' Each row starts with a cost value, followed by the zone values as strings. Dots group
        ' thousands, so "1.000.000" is one million. With three zones, each row carries four filled
        ' values (one more than the zone count) and pads the two unused trailing places with 0.
        With t.Honorarzeilen2009
            ' The rows rise in cost from 255.646 up to 25.564.594, and the zone values grow with
            ' each row. Any row added later has to keep that ascending order.
            .Add(New Honorarzeile("255.646", "1.766", "2.025", "2.329", "2.683", 0, 0))
            .Add(New Honorarzeile("300.000", "1.942", "2.230", "2.567", "2.961", 0, 0))
            .Add(New Honorarzeile("350.000", "2.135", "2.451", "2.823", "3.255", 0, 0))
            .Add(New Honorarzeile("400.000", "2.323", "2.662", "3.071", "3.538", 0, 0))
            .Add(New Honorarzeile("450.000", "2.506", "2.871", "3.310", "3.809", 0, 0))
            .Add(New Honorarzeile("500.000", "2.670", "3.062", "3.533", "4.074", 0, 0))
            .Add(New Honorarzeile("750.000", "3.462", "3.971", "4.580", "5.279", 0, 0))
            .Add(New Honorarzeile("1.000.000", "4.171", "4.782", "5.512", "6.355", 0, 0))
            .Add(New Honorarzeile("1.500.000", "5.433", "6.229", "7.187", "8.284", 0, 0))
            .Add(New Honorarzeile("2.000.000", "6.564", "7.527", "8.685", "10.009", 0, 0))
            .Add(New Honorarzeile("2.500.000", "7.605", "8.724", "10.065", "11.604", 0, 0))
            .Add(New Honorarzeile("3.000.000", "8.581", "9.844", "11.351", "13.086", 0, 0))
            .Add(New Honorarzeile("3.500.000", "9.501", "10.898", "12.570", "14.487", 0, 0))
            .Add(New Honorarzeile("4.000.000", "10.382", "11.905", "13.734", "15.828", 0, 0))
            .Add(New Honorarzeile("4.500.000", "11.224", "12.876", "14.848", "17.114", 0, 0))
            .Add(New Honorarzeile("5.000.000", "12.034", "13.803", "15.923", "18.355", 0, 0))
            .Add(New Honorarzeile("7.500.000", "15.740", "18.053", "20.822", "24.000", 0, 0))
            .Add(New Honorarzeile("10.000.000", "19.061", "21.864", "25.213", "29.068", 0, 0))
            .Add(New Honorarzeile("15.000.000", "24.957", "28.628", "33.017", "38.060", 0, 0))
            .Add(New Honorarzeile("20.000.000", "30.230", "34.676", "39.993", "46.107", 0, 0))
            .Add(New Honorarzeile("25.000.000", "35.080", "40.237", "46.407", "53.496", 0, 0))
            ' The last step is much smaller than the others: from 25.000.000 to 25.564.594, and
            ' from 35.080 to 35.624 in the first zone column.
            .Add(New Honorarzeile("25.564.594", "35.624", "40.860", "47.125", "54.325", 0, 0))
        End With
        ' The table is appended only after all its lists are filled, so the list never holds a
        ' half-built table 15.
        mHonorartafeln.Add(t)
    End Sub

    ''' <summary>
    ''' Table 16 is built the same way as table 15, but it has five zones, so all six value places
    ''' in its rows are used.
    ''' </summary>
    Private Sub AddTafel2009_16()
        Dim t = New Honorartafel("Anlage 1.3.6", "Raumakustische Planung und Überwachung",
                                 "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 16}
        ' These phase shares also sum to 100 (20 + 35 + 25 + 5 + 15). They differ from table 15
        ' only in the first, third and last phase.
        With t.Leistungsphasen
            .Add(New Leistungsphase("Erarbeiten des raumakustischen Planungskonzeptes (...)", 20, 20))
            .Add(New Leistungsphase("Erarbeiten des raumakustischen Entwurfs", 35, 35))
            .Add(New Leistungsphase("Mitwirken bei der Ausführungsplanung", 25, 25))
            .Add(New Leistungsphase("Mitwirken bei der (...) Vergabe", 5, 5))
            .Add(New Leistungsphase("Mitwirken bei der Überwachung (...)", 15, 15))
        End With
        ' With five zones here, every Honorarzeile below needs six values, one more than the zone
        ' count, and has no 0 padding.
        With t.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With
        With t.Honorarzeilen2009
            ' The costs rise from 51.129 up to 7.669.378. In each row the six values rise from
            ' left to right, for example 1.192 up to 2.987 in this first row.
            .Add(New Honorarzeile("51.129", "1.192", "1.552", "1.912", "2.267", "2.627", "2.987"))
            .Add(New Honorarzeile("100.000", "1.370", "1.783", "2.192", "2.605", "3.014", "3.428"))
            .Add(New Honorarzeile("150.000", "1.546", "2.010", "2.473", "2.930", "3.394", "3.858"))
            .Add(New Honorarzeile("200.000", "1.712", "2.224", "2.742", "3.255", "3.773", "4.287"))
            .Add(New Honorarzeile("250.000", "1.877", "2.439", "3.007", "3.570", "4.138", "4.700"))
            .Add(New Honorarzeile("300.000", "2.047", "2.659", "3.271", "3.883", "4.496", "5.108"))
            .Add(New Honorarzeile("350.000", "2.198", "2.860", "3.521", "4.182", "4.844", "5.506"))
            .Add(New Honorarzeile("400.000", "2.356", "3.062", "3.769", "4.479", "5.185", "5.892"))
            .Add(New Honorarzeile("450.000", "2.516", "3.266", "4.021", "4.772", "5.526", "6.277"))
            .Add(New Honorarzeile("500.000", "2.662", "3.461", "4.260", "5.063", "5.863", "6.662"))
            .Add(New Honorarzeile("750.000", "3.403", "4.423", "5.437", "6.458", "7.472", "8.493"))
            .Add(New Honorarzeile("1.000.000", "4.104", "5.334", "6.564", "7.798", "9.028", "10.258"))
            .Add(New Honorarzeile("1.500.000", "5.454", "7.086", "8.719", "10.355", "11.988", "13.619"))
            .Add(New Honorarzeile("2.000.000", "6.745", "8.768", "10.787", "12.811", "14.828", "16.851"))
            .Add(New Honorarzeile("2.500.000", "7.997", "10.396", "12.794", "15.193", "17.591", "19.989"))
            .Add(New Honorarzeile("3.000.000", "9.226", "11.994", "14.762", "17.525", "20.293", "23.060"))
            .Add(New Honorarzeile("3.500.000", "10.434", "13.561", "16.693", "19.818", "22.949", "26.077"))
            .Add(New Honorarzeile("4.000.000", "11.625", "15.109", "18.594", "22.083", "25.568", "29.052"))
            .Add(New Honorarzeile("4.500.000", "12.799", "16.636", "20.473", "24.317", "28.153", "31.991"))
            .Add(New Honorarzeile("5.000.000", "13.961", "18.151", "22.336", "26.527", "30.711", "34.901"))
            .Add(New Honorarzeile("7.500.000", "19.644", "25.534", "31.426", "37.318", "43.209", "49.100"))
            ' Like table 15, the table ends on a short last step, from 7.500.000 to 7.669.378.
            .Add(New Honorarzeile("7.669.378", "20.028", "26.035", "32.041", "38.048", "44.054", "50.061"))
        End With
        ' This appends table 16 to the same shared list as table 15. Its place in the list depends
        ' on which method ran first, while its Tafelindex stays 16.
        mHonorartafeln.Add(t)
    End Sub

End Class
