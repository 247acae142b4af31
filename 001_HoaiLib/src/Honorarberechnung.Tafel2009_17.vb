' Builds fee table 17, "Baugrundbeurteilung und Gründungsberatung", and appends it to the class's
' table collection. AddTafel2009_17 first fills the table's phases, then its five zones, then its
' 2009 fee rows, and only then adds it to mHonorartafeln. Every number comes from a string literal
' converted with CDbl, so the values depend on the current culture's number format.
Imports System.Math
Imports HoaiLib.Strings
Partial Public Class Honorarberechnung
#Region "declarations"
#End Region 'declarations

    Private Sub AddTafel2009_17()
        ' Tafelindex is set through the object initializer, which runs after the constructor, so
        ' the table already carries index 17 when it is assigned.
        Dim Honorartafel_420 As Honorartafel = New Honorartafel("Anlage 1.4.3", "Baugrundbeurteilung und Gründungsberatung", "Anrechenbare Kosten", " €", "", "", True) With {.Tafelindex = 17}

        'Leistungsphasen
        With Honorartafel_420.Leistungsphasen
            ' The three phase percentages, 15, 35 and 50, add up to 100, and each phase passes the
            ' same value twice.
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 15.0, 15.0))
            .Add(New Leistungsphase("Auswerten und Darstellen der Baugrunderkundungen (...)", 35.0, 35.0))
            .Add(New Leistungsphase("Vorschlag für die Gründung (...)", 50.0, 50.0))
        End With 'leistungsphasen

        With Honorartafel_420.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With 'zonen

        'Honorarzeilen
        With Honorartafel_420.Honorarzeilen2009
            ' Each row holds the chargeable cost first, followed by six fee values that rise from
            ' left to right. CDbl parses with the current culture, so "." has to be the thousands
            ' separator, as in German: "1.361" then becomes 1361. Under a culture that uses "." as
            ' the decimal point it would become 1.361, and "1.000.000" would not convert at all.
            .Add(New Honorarzeile(CDbl("51.129"), CDbl("524"), CDbl("945"), CDbl("1.361"), CDbl("1.783"), CDbl("2.199"), CDbl("2.621")))
            ' Rows are added in ascending order of cost, and each fee column grows with the cost.
            ' The first fee value, for example, goes 524, 644, 750 over the first three rows.
            .Add(New Honorarzeile(CDbl("75.000"), CDbl("644"), CDbl("1.140"), CDbl("1.629"), CDbl("2.124"), CDbl("2.614"), CDbl("3.110")))
            .Add(New Honorarzeile(CDbl("100.000"), CDbl("750"), CDbl("1.307"), CDbl("1.863"), CDbl("2.416"), CDbl("2.971"), CDbl("3.529")))
            .Add(New Honorarzeile(CDbl("150.000"), CDbl("922"), CDbl("1.584"), CDbl("2.241"), CDbl("2.903"), CDbl("3.560"), CDbl("4.222")))
            .Add(New Honorarzeile(CDbl("200.000"), CDbl("1.077"), CDbl("1.824"), CDbl("2.570"), CDbl("3.310"), CDbl("4.056"), CDbl("4.802")))
            .Add(New Honorarzeile(CDbl("250.000"), CDbl("1.207"), CDbl("2.025"), CDbl("2.844"), CDbl("3.666"), CDbl("4.486"), CDbl("5.304")))
            .Add(New Honorarzeile(CDbl("300.000"), CDbl("1.333"), CDbl("2.218"), CDbl("3.103"), CDbl("3.984"), CDbl("4.870"), CDbl("5.755")))
            .Add(New Honorarzeile(CDbl("350.000"), CDbl("1.445"), CDbl("2.387"), CDbl("3.329"), CDbl("4.275"), CDbl("5.216"), CDbl("6.158")))
            .Add(New Honorarzeile(CDbl("400.000"), CDbl("1.550"), CDbl("2.548"), CDbl("3.544"), CDbl("4.538"), CDbl("5.534"), CDbl("6.531")))
            .Add(New Honorarzeile(CDbl("450.000"), CDbl("1.646"), CDbl("2.693"), CDbl("3.740"), CDbl("4.786"), CDbl("5.833"), CDbl("6.882")))
            .Add(New Honorarzeile(CDbl("500.000"), CDbl("1.739"), CDbl("2.831"), CDbl("3.928"), CDbl("5.020"), CDbl("6.118"), CDbl("7.211")))
            .Add(New Honorarzeile(CDbl("750.000"), CDbl("2.149"), CDbl("3.445"), CDbl("4.743"), CDbl("6.035"), CDbl("7.332"), CDbl("8.627")))
            .Add(New Honorarzeile(CDbl("1.000.000"), CDbl("2.510"), CDbl("3.969"), CDbl("5.429"), CDbl("6.887"), CDbl("8.346"), CDbl("9.805")))
            .Add(New Honorarzeile(CDbl("1.500.000"), CDbl("3.099"), CDbl("4.825"), CDbl("6.551"), CDbl("8.281"), CDbl("10.007"), CDbl("11.733")))
            .Add(New Honorarzeile(CDbl("2.000.000"), CDbl("3.610"), CDbl("5.554"), CDbl("7.502"), CDbl("9.446"), CDbl("11.395"), CDbl("13.339")))
            .Add(New Honorarzeile(CDbl("2.500.000"), CDbl("4.056"), CDbl("6.189"), CDbl("8.323"), CDbl("10.461"), CDbl("12.594"), CDbl("14.727")))
            .Add(New Honorarzeile(CDbl("3.000.000"), CDbl("4.462"), CDbl("6.763"), CDbl("9.063"), CDbl("11.364"), CDbl("13.664"), CDbl("15.964")))
            .Add(New Honorarzeile(CDbl("3.500.000"), CDbl("4.840"), CDbl("7.291"), CDbl("9.742"), CDbl("12.194"), CDbl("14.644"), CDbl("17.095")))
            .Add(New Honorarzeile(CDbl("4.000.000"), CDbl("5.191"), CDbl("7.780"), CDbl("10.366"), CDbl("12.957"), CDbl("15.543"), CDbl("18.134")))
            .Add(New Honorarzeile(CDbl("4.500.000"), CDbl("5.519"), CDbl("8.238"), CDbl("10.956"), CDbl("13.670"), CDbl("16.388"), CDbl("19.107")))
            .Add(New Honorarzeile(CDbl("5.000.000"), CDbl("5.834"), CDbl("8.676"), CDbl("11.513"), CDbl("14.352"), CDbl("17.189"), CDbl("20.030")))
            .Add(New Honorarzeile(CDbl("7.500.000"), CDbl("7.224"), CDbl("10.570"), CDbl("13.916"), CDbl("17.262"), CDbl("20.607"), CDbl("23.954")))
            .Add(New Honorarzeile(CDbl("10.000.000"), CDbl("8.404"), CDbl("12.169"), CDbl("15.934"), CDbl("19.698"), CDbl("23.463"), CDbl("27.227")))
            .Add(New Honorarzeile(CDbl("15.000.000"), CDbl("10.395"), CDbl("14.832"), CDbl("19.270"), CDbl("23.707"), CDbl("28.145"), CDbl("32.582")))
            .Add(New Honorarzeile(CDbl("20.000.000"), CDbl("12.098"), CDbl("17.083"), CDbl("22.067"), CDbl("27.058"), CDbl("32.043"), CDbl("37.027")))
            .Add(New Honorarzeile(CDbl("25.000.000"), CDbl("13.606"), CDbl("19.060"), CDbl("24.518"), CDbl("29.973"), CDbl("35.432"), CDbl("40.886")))
            ' This row, at 25.564.594, carries the highest cost in the table, and no row is added
            ' above it.
            .Add(New Honorarzeile(CDbl("25.564.594"), CDbl("13.774"), CDbl("19.280"), CDbl("24.792"), CDbl("30.297"), CDbl("35.809"), CDbl("41.316")))
        End With 'honorarzeilen

        ' The table is added only once its phases, zones and rows are filled in.
        mHonorartafeln.Add(Honorartafel_420)
    End Sub
End Class
