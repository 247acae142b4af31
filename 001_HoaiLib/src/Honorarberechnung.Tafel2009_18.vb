Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Builds the whole table in the local T and registers it only in the last step, so
    ''' mHonorartafeln never receives a half-filled table from this method. Nothing here checks for
    ''' an existing table with Tafelindex 18, so calling the method twice appends a second such
    ''' table.
    ''' </summary>
    Private Sub AddTafel2009_18()
        'Anlage 1.5.8 Leistungsbild Vermessung
        Dim T = New Honorartafel("Anlage 1.5.8", "Vermessung", "Anrechenbare Kosten", " €", "Entwurfsvermessung", "Bauvermessung", True) With {.Tafelindex = 18}
        ' Tafelindex 18 is set in the object initializer, so it is already in place before the
        ' phases, zones and rows below are added.
        Dim lpList = T.Leistungsphasen
        ' The six phases pass the same number twice, and those numbers add up to 100 (3 + 15 + 52
        ' + 15 + 5 + 10); they are added in the order listed here.
        lpList.Add(New Leistungsphase("Grundlagenermittlung", 3, 3))
        lpList.Add(New Leistungsphase("Geodätisches Festpunktfeld", 15, 15))
        lpList.Add(New Leistungsphase("Vermessungstechnische Lage- und Höhenpläne", 52, 52))
        lpList.Add(New Leistungsphase("Absteckungsunterlagen", 15, 15))
        lpList.Add(New Leistungsphase("Absteckung für Entwurf", 5, 5))
        lpList.Add(New Leistungsphase("Geländeschnitte", 10, 10))
        'Honorarzonen
        With T.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With
        ' Each row passes seven numbers: a leading value that rises strictly from row to row, then
        ' six amounts that rise from left to right within the row, for example 2,250 up to 4,219
        ' for 51,129. The leading values step by 50,000 from 100,000 to 500,000, then go to
        ' 750,000 and 1,000,000, step by 500,000 up to 5,000,000, then go to 7,500,000 and
        ' 10,000,000, and end at 10,225,838.
        With T.Honorarzeilen2009
            ' CDbl converts using the current culture. Under a German culture the dot is a
            ' thousands separator, so "51.129" becomes 51129 and "2.250" becomes 2250. Under an
            ' English culture "2.250" would become 2.25 and "1.000.000" would raise an
            ' InvalidCastException. This method therefore needs a culture that reads the dot as
            ' grouping.
            .Add(New Honorarzeile(CDbl("51.129"), CDbl("2.250"), CDbl("2.643"), CDbl("3.037"), CDbl("3.431"), CDbl("3.825"), CDbl("4.219")))
            .Add(New Honorarzeile(CDbl("100.000"), CDbl("3.325"), CDbl("3.826"), CDbl("4.327"), CDbl("4.829"), CDbl("5.330"), CDbl("5.831")))
            .Add(New Honorarzeile(CDbl("150.000"), CDbl("4.320"), CDbl("4.931"), CDbl("5.542"), CDbl("6.153"), CDbl("6.765"), CDbl("7.376")))
            .Add(New Honorarzeile(CDbl("200.000"), CDbl("5.156"), CDbl("5.826"), CDbl("6.547"), CDbl("7.217"), CDbl("7.939"), CDbl("8.609")))
            .Add(New Honorarzeile(CDbl("250.000"), CDbl("5.881"), CDbl("6.656"), CDbl("7.437"), CDbl("8.212"), CDbl("8.994"), CDbl("9.768")))
            .Add(New Honorarzeile(CDbl("300.000"), CDbl("6.547"), CDbl("7.383"), CDbl("8.219"), CDbl("9.055"), CDbl("9.892"), CDbl("10.728")))
            .Add(New Honorarzeile(CDbl("350.000"), CDbl("7.207"), CDbl("8.098"), CDbl("9.037"), CDbl("9.929"), CDbl("10.867"), CDbl("11.758")))
            .Add(New Honorarzeile(CDbl("400.000"), CDbl("7.867"), CDbl("8.859"), CDbl("9.815"), CDbl("10.809"), CDbl("11.765"), CDbl("12.757")))
            .Add(New Honorarzeile(CDbl("450.000"), CDbl("8.527"), CDbl("9.584"), CDbl("10.630"), CDbl("11.644"), CDbl("12.690"), CDbl("13.747")))
            .Add(New Honorarzeile(CDbl("500.000"), CDbl("9.187"), CDbl("10.299"), CDbl("11.413"), CDbl("12.513"), CDbl("13.625"), CDbl("14.737")))
            .Add(New Honorarzeile(CDbl("750.000"), CDbl("11.332"), CDbl("12.667"), CDbl("14.002"), CDbl("15.336"), CDbl("16.672"), CDbl("18.006")))
            .Add(New Honorarzeile(CDbl("1.000.000"), CDbl("13.525"), CDbl("14.977"), CDbl("16.532"), CDbl("18.086"), CDbl("19.642"), CDbl("21.196")))
            .Add(New Honorarzeile(CDbl("1.500.000"), CDbl("17.714"), CDbl("19.597"), CDbl("21.592"), CDbl("23.586"), CDbl("25.582"), CDbl("27.576")))
            .Add(New Honorarzeile(CDbl("2.000.000"), CDbl("21.894"), CDbl("24.217"), CDbl("26.652"), CDbl("29.086"), CDbl("31.522"), CDbl("33.956")))
            .Add(New Honorarzeile(CDbl("2.500.000"), CDbl("26.074"), CDbl("28.837"), CDbl("31.712"), CDbl("34.586"), CDbl("37.462"), CDbl("40.336")))
            .Add(New Honorarzeile(CDbl("3.000.000"), CDbl("30.254"), CDbl("33.457"), CDbl("36.772"), CDbl("40.086"), CDbl("43.402"), CDbl("46.716")))
            .Add(New Honorarzeile(CDbl("3.500.000"), CDbl("34.434"), CDbl("38.077"), CDbl("41.832"), CDbl("45.586"), CDbl("49.342"), CDbl("53.096")))
            .Add(New Honorarzeile(CDbl("4.000.000"), CDbl("38.614"), CDbl("42.697"), CDbl("46.892"), CDbl("51.086"), CDbl("55.282"), CDbl("59.476")))
            .Add(New Honorarzeile(CDbl("4.500.000"), CDbl("42.794"), CDbl("47.317"), CDbl("51.952"), CDbl("56.586"), CDbl("61.222"), CDbl("65.856")))
            .Add(New Honorarzeile(CDbl("5.000.000"), CDbl("46.974"), CDbl("51.937"), CDbl("57.012"), CDbl("62.086"), CDbl("67.162"), CDbl("72.236")))
            .Add(New Honorarzeile(CDbl("7.500.000"), CDbl("67.874"), CDbl("75.037"), CDbl("82.312"), CDbl("89.586"), CDbl("96.862"), CDbl("104.136")))
            .Add(New Honorarzeile(CDbl("10.000.000"), CDbl("88.672"), CDbl("98.137"), CDbl("107.612"), CDbl("117.086"), CDbl("126.562"), CDbl("136.036")))
            ' This closing row is identical to the first row of Honorarzeilen2009HIVKom, so both
            ' lists share the boundary value 10,225,838 with the same six amounts.
            .Add(New Honorarzeile(CDbl("10.225.838"), CDbl("90.550"), CDbl("100.223"), CDbl("109.897"), CDbl("119.571"), CDbl("129.245"), CDbl("138.918")))
        End With

        ' After the shared start row at 10,225,838, the second list continues above the first in
        ' steps of 2,500,000 from 12,500,000 up to 115,000,000, which gives 43 rows in all.
        With T.Honorarzeilen2009HIVKom
            ' The repeated row carries the same seven numbers as the last row of
            ' Honorarzeilen2009. A change to either row has to be made in both places, or the two
            ' lists stop meeting at the same values.
            .Add(New Honorarzeile(CDbl("10.225.838"), CDbl("90.550"), CDbl("100.223"), CDbl("109.897"), CDbl("119.571"), CDbl("129.245"), CDbl("138.918")))
            .Add(New Honorarzeile(CDbl("12.500.000"), CDbl("103.697"), CDbl("114.775"), CDbl("125.853"), CDbl("136.932"), CDbl("148.010"), CDbl("159.088")))
            .Add(New Honorarzeile(CDbl("15.000.000"), CDbl("117.280"), CDbl("129.809"), CDbl("142.338"), CDbl("154.868"), CDbl("167.398"), CDbl("179.926")))
            .Add(New Honorarzeile(CDbl("17.500.000"), CDbl("130.143"), CDbl("144.046"), CDbl("157.949"), CDbl("171.854"), CDbl("185.758"), CDbl("199.660")))
            .Add(New Honorarzeile(CDbl("20.000.000"), CDbl("142.421"), CDbl("157.635"), CDbl("172.850"), CDbl("188.066"), CDbl("203.282"), CDbl("218.496")))
            .Add(New Honorarzeile(CDbl("22.500.000"), CDbl("154.208"), CDbl("170.682"), CDbl("187.156"), CDbl("203.632"), CDbl("220.107"), CDbl("236.580")))
            .Add(New Honorarzeile(CDbl("25.000.000"), CDbl("165.577"), CDbl("183.265"), CDbl("200.954"), CDbl("218.644"), CDbl("236.334"), CDbl("254.021")))
            .Add(New Honorarzeile(CDbl("27.500.000"), CDbl("176.582"), CDbl("195.445"), CDbl("214.309"), CDbl("233.175"), CDbl("252.041"), CDbl("270.904")))
            .Add(New Honorarzeile(CDbl("30.000.000"), CDbl("187.265"), CDbl("207.270"), CDbl("227.276"), CDbl("247.283"), CDbl("267.290"), CDbl("287.295")))
            .Add(New Honorarzeile(CDbl("32.500.000"), CDbl("197.663"), CDbl("218.779"), CDbl("239.896"), CDbl("261.014"), CDbl("282.132"), CDbl("303.247")))
            .Add(New Honorarzeile(CDbl("35.000.000"), CDbl("207.805"), CDbl("230.003"), CDbl("252.203"), CDbl("274.405"), CDbl("296.606"), CDbl("318.805")))
            .Add(New Honorarzeile(CDbl("37.500.000"), CDbl("217.713"), CDbl("240.970"), CDbl("264.229"), CDbl("287.489"), CDbl("310.749"), CDbl("334.006")))
            .Add(New Honorarzeile(CDbl("40.000.000"), CDbl("227.409"), CDbl("251.702"), CDbl("275.996"), CDbl("300.292"), CDbl("324.588"), CDbl("348.881")))
            .Add(New Honorarzeile(CDbl("42.500.000"), CDbl("236.909"), CDbl("262.217"), CDbl("287.527"), CDbl("312.838"), CDbl("338.149"), CDbl("363.456")))
            .Add(New Honorarzeile(CDbl("45.000.000"), CDbl("246.230"), CDbl("272.534"), CDbl("298.839"), CDbl("325.146"), CDbl("351.452"), CDbl("377.756")))
            .Add(New Honorarzeile(CDbl("47.500.000"), CDbl("255.384"), CDbl("282.666"), CDbl("309.949"), CDbl("337.234"), CDbl("364.518"), CDbl("391.800")))
            .Add(New Honorarzeile(CDbl("50.000.000"), CDbl("264.383"), CDbl("292.626"), CDbl("320.870"), CDbl("349.117"), CDbl("377.362"), CDbl("405.605")))
            .Add(New Honorarzeile(CDbl("52.500.000"), CDbl("273.237"), CDbl("302.425"), CDbl("331.615"), CDbl("360.808"), CDbl("390.000"), CDbl("419.188")))
            .Add(New Honorarzeile(CDbl("55.000.000"), CDbl("281.954"), CDbl("312.074"), CDbl("342.196"), CDbl("372.320"), CDbl("402.443"), CDbl("432.562")))
            .Add(New Honorarzeile(CDbl("57.500.000"), CDbl("290.544"), CDbl("321.581"), CDbl("352.621"), CDbl("383.663"), CDbl("414.703"), CDbl("445.741")))
            .Add(New Honorarzeile(CDbl("60.000.000"), CDbl("299.013"), CDbl("330.956"), CDbl("362.900"), CDbl("394.846"), CDbl("426.792"), CDbl("458.734")))
            .Add(New Honorarzeile(CDbl("62.500.000"), CDbl("307.369"), CDbl("340.204"), CDbl("373.040"), CDbl("405.880"), CDbl("438.718"), CDbl("471.552")))
            .Add(New Honorarzeile(CDbl("65.000.000"), CDbl("315.616"), CDbl("349.332"), CDbl("383.050"), CDbl("416.770"), CDbl("450.490"), CDbl("484.205")))
            .Add(New Honorarzeile(CDbl("67.500.000"), CDbl("323.761"), CDbl("358.347"), CDbl("392.935"), CDbl("427.526"), CDbl("462.115"), CDbl("496.701")))
            .Add(New Honorarzeile(CDbl("70.000.000"), CDbl("331.809"), CDbl("367.255"), CDbl("402.702"), CDbl("438.153"), CDbl("473.602"), CDbl("509.047")))
            .Add(New Honorarzeile(CDbl("72.500.000"), CDbl("339.764"), CDbl("376.059"), CDbl("412.357"), CDbl("448.657"), CDbl("484.956"), CDbl("521.251")))
            .Add(New Honorarzeile(CDbl("75.000.000"), CDbl("347.630"), CDbl("384.766"), CDbl("421.903"), CDbl("459.044"), CDbl("496.184"), CDbl("533.319")))
            .Add(New Honorarzeile(CDbl("77.500.000"), CDbl("355.411"), CDbl("393.378"), CDbl("431.347"), CDbl("469.320"), CDbl("507.290"), CDbl("545.257")))
            .Add(New Honorarzeile(CDbl("80.000.000"), CDbl("363.112"), CDbl("401.901"), CDbl("440.693"), CDbl("479.488"), CDbl("518.281"), CDbl("557.071")))
            .Add(New Honorarzeile(CDbl("82.500.000"), CDbl("370.734"), CDbl("410.338"), CDbl("449.944"), CDbl("489.553"), CDbl("529.161"), CDbl("568.765")))
            .Add(New Honorarzeile(CDbl("85.000.000"), CDbl("378.282"), CDbl("418.692"), CDbl("459.104"), CDbl("499.520"), CDbl("539.934"), CDbl("580.344")))
            .Add(New Honorarzeile(CDbl("87.500.000"), CDbl("385.758"), CDbl("426.966"), CDbl("468.177"), CDbl("509.392"), CDbl("550.605"), CDbl("591.813")))
            .Add(New Honorarzeile(CDbl("90.000.000"), CDbl("393.165"), CDbl("435.164"), CDbl("477.167"), CDbl("519.173"), CDbl("561.177"), CDbl("603.177")))
            .Add(New Honorarzeile(CDbl("92.500.000"), CDbl("400.505"), CDbl("443.289"), CDbl("486.076"), CDbl("528.866"), CDbl("571.654"), CDbl("614.438")))
            .Add(New Honorarzeile(CDbl("95.000.000"), CDbl("407.781"), CDbl("451.342"), CDbl("494.906"), CDbl("538.474"), CDbl("582.040"), CDbl("625.601")))
            .Add(New Honorarzeile(CDbl("97.500.000"), CDbl("414.995"), CDbl("459.327"), CDbl("503.662"), CDbl("548.000"), CDbl("592.337"), CDbl("636.669")))
            .Add(New Honorarzeile(CDbl("100.000.000"), CDbl("422.150"), CDbl("467.246"), CDbl("512.345"), CDbl("557.448"), CDbl("602.548"), CDbl("647.644")))
            .Add(New Honorarzeile(CDbl("102.500.000"), CDbl("429.246"), CDbl("475.101"), CDbl("520.958"), CDbl("566.818"), CDbl("612.677"), CDbl("658.532")))
            .Add(New Honorarzeile(CDbl("105.000.000"), CDbl("436.287"), CDbl("482.893"), CDbl("529.502"), CDbl("576.115"), CDbl("622.726"), CDbl("669.333")))
            .Add(New Honorarzeile(CDbl("107.500.000"), CDbl("443.273"), CDbl("490.626"), CDbl("537.981"), CDbl("585.341"), CDbl("632.698"), CDbl("680.051")))
            .Add(New Honorarzeile(CDbl("110.000.000"), CDbl("450.207"), CDbl("498.300"), CDbl("546.396"), CDbl("594.496"), CDbl("642.595"), CDbl("690.688")))
            .Add(New Honorarzeile(CDbl("112.500.000"), CDbl("457.089"), CDbl("505.918"), CDbl("554.749"), CDbl("603.585"), CDbl("652.419"), CDbl("701.247")))
            .Add(New Honorarzeile(CDbl("115.000.000"), CDbl("463.922"), CDbl("513.481"), CDbl("563.042"), CDbl("612.608"), CDbl("662.172"), CDbl("711.730")))
        End With

        ' Appends the finished table to the class field mHonorartafeln. Until this line the table
        ' is reachable only through the local T.
        mHonorartafeln.Add(T)
    End Sub

End Class
