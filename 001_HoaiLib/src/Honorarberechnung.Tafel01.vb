' Builds the § 16 fee table for buildings and interior fit-outs in memory and appends it to
' mHonorartafeln, the collection of fee tables this class keeps. AddTafel01 creates one
' Honorartafel with index 1 and fills its nine-phase list and its five-zone list. It then loads
' five row lists: 2002, 1996, 1991, RifT and HIVKom. Every row is written as text and converted by
' CDbl, so the amounts depend on the current culture's digit grouping. The table goes into
' mHonorartafeln as the last step, so that collection never holds a partly filled table from this
' method.
Partial Public Class Honorarberechnung

#Region "Tafelwerk definieren"

	''' <summary>
	''' Each call creates a new table object and appends it. Nothing here checks whether a table
	''' with Tafelindex 1 is already in mHonorartafeln, so calling it twice leaves two such entries.
	''' </summary>
	Private Sub AddTafel01()

		' The seven constructor arguments are positional, with the four label strings and the
		' closing True in the order Honorartafel expects. Tafelindex is set separately by the
		' object initializer and is not one of those arguments.
		Dim aTafel As New Honorartafel("§ 16", _
									  "Gebäude und raumbildende Ausbauten", _
									  "Anrechenbare Kosten", _
									  "Waehrung", _
									  "Gebäude", _
									  "Bildende Ausbauten", _
									  True) With {.Tafelindex = 1}

        'Anlage 10 zu § 16 Honorartafel

        'Leistungsphasen (in %)
        With aTafel.Leistungsphasen
            ' Phases are added in the order LPH 1 to LPH 9 given in the trailing comments.
            ' Reordering these Add calls changes which phase sits at which position in the list.
            ' Both numbers passed to a phase are equal in all nine phases here.
            .Add(New Leistungsphase("Grundlagenermittlung", 3.0R, 3.0R)) 'LPH 1
            .Add(New Leistungsphase("Vorplanung", 7.0R, 7.0R)) 'LPH 2
            ' The R suffix makes these Double literals fixed at compile time, so unlike the CDbl
            ' strings below they read the same under any culture.
            .Add(New Leistungsphase("Entwurfsplanung", 11.0R, 11.0R)) 'LPH 3
            .Add(New Leistungsphase("Genehmigungsplanung", 6.0R, 6.0R)) 'LPH 4
            ' The shares add up to exactly 100: 3 + 7 + 11 + 6 + 25 + 10 + 4 + 31 + 3 = 100.
            ' Changing one share without adjusting another leaves the phases no longer summing to
            ' 100 percent.
            .Add(New Leistungsphase("Ausführungsplanung", 25.0R, 25.0R)) 'LPH 5
            .Add(New Leistungsphase("Vorbereitung der Vergabe", 10.0R, 10.0R)) 'LPH 6
            .Add(New Leistungsphase("Mitwirkung bei der Vergabe", 4.0R, 4.0R)) 'LPH 7
            ' Objektüberwachung at 31 is the largest share, ahead of Ausführungsplanung at 25.
            ' Together these two phases make up 56 of the 100.
            .Add(New Leistungsphase("Objektüberwachung", 31.0R, 31.0R)) 'LPH 8
            .Add(New Leistungsphase("Objektbetreuung und Dokumentation", 3.0R, 3.0R)) 'LPH 9
        End With

        ' Honorarzonen
        With aTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            .Add(New Honorarzone("V"))
        End With

        ' Honorare der Anlage 10 zu Honorartafel vom 10.11.2001

        With aTafel.Honorarzeilen2002
            ' Honorarzeile
            .Add(New Honorarzeile(CDbl("25.565"), CDbl("1.984"), CDbl("2.413"), CDbl("2.991"), CDbl("3.855"), CDbl("4.433"), CDbl("4.862"))) ' Zeile 1
            ' Each row passes seven numbers. The first number rises down the list, from 25.565 in
            ' row 1 to 25.564.594 in row 29, so the rows are sorted by it, and a new row belongs
            ' at its sorted place to keep that order. Under a culture that groups digits with a
            ' period, CDbl("30.000") yields 30000. Under a culture that reads the period as a
            ' decimal point, the same text yields 30.
            .Add(New Honorarzeile(CDbl("30.000"), CDbl("2.325"), CDbl("2.826"), CDbl("3.497"), CDbl("4.498"), CDbl("5.169"), CDbl("5.670"))) ' Zeile 2
            .Add(New Honorarzeile(CDbl("35.000"), CDbl("2.719"), CDbl("3.299"), CDbl("4.075"), CDbl("5.236"), CDbl("6.012"), CDbl("6.593"))) ' Zeile 3
            .Add(New Honorarzeile(CDbl("40.000"), CDbl("3.101"), CDbl("3.762"), CDbl("4.647"), CDbl("5.968"), CDbl("6.853"), CDbl("7.513"))) ' Zeile 4
            .Add(New Honorarzeile(CDbl("45.000"), CDbl("3.494"), CDbl("4.234"), CDbl("5.221"), CDbl("6.702"), CDbl("7.689"), CDbl("8.429"))) ' Zeile 5
            ' After the opening value 25.565, the first values step by 5.000 from 30.000 up to
            ' 50.000 in rows 2 to 6.
            .Add(New Honorarzeile(CDbl("50.000"), CDbl("3.881"), CDbl("4.697"), CDbl("5.780"), CDbl("7.413"), CDbl("8.496"), CDbl("9.312"))) ' Zeile 6
            ' From 100.000 to 500.000 (rows 7 to 15), the step widens to 50.000. As an example,
            ' row 7 runs 7.755, 9.278, 11.311, 14.360, 16.393 and 17.916 across its six amounts,
            ' rising from left to right.
            .Add(New Honorarzeile(CDbl("100.000"), CDbl("7.755"), CDbl("9.278"), CDbl("11.311"), CDbl("14.360"), CDbl("16.393"), CDbl("17.916"))) ' Zeile 7
            .Add(New Honorarzeile(CDbl("150.000"), CDbl("11.635"), CDbl("13.753"), CDbl("16.578"), CDbl("20.818"), CDbl("23.644"), CDbl("25.761"))) ' Zeile 8
            .Add(New Honorarzeile(CDbl("200.000"), CDbl("15.510"), CDbl("18.115"), CDbl("21.586"), CDbl("26.792"), CDbl("30.263"), CDbl("32.868"))) ' Zeile 9
            .Add(New Honorarzeile(CDbl("250.000"), CDbl("19.385"), CDbl("22.384"), CDbl("26.380"), CDbl("32.373"), CDbl("36.369"), CDbl("39.368"))) ' Zeile 10
            .Add(New Honorarzeile(CDbl("300.000"), CDbl("22.484"), CDbl("25.983"), CDbl("30.650"), CDbl("37.643"), CDbl("42.309"), CDbl("45.808"))) ' Zeile 11
            .Add(New Honorarzeile(CDbl("350.000"), CDbl("25.060"), CDbl("29.131"), CDbl("34.561"), CDbl("42.700"), CDbl("48.131"), CDbl("52.201"))) ' Zeile 12
            .Add(New Honorarzeile(CDbl("400.000"), CDbl("27.272"), CDbl("31.922"), CDbl("38.127"), CDbl("47.432"), CDbl("53.637"), CDbl("58.287"))) ' Zeile 13
            .Add(New Honorarzeile(CDbl("450.000"), CDbl("29.144"), CDbl("34.382"), CDbl("41.362"), CDbl("51.840"), CDbl("58.820"), CDbl("64.059"))) ' Zeile 14
            .Add(New Honorarzeile(CDbl("500.000"), CDbl("30.671"), CDbl("36.488"), CDbl("44.243"), CDbl("55.876"), CDbl("63.631"), CDbl("69.447"))) ' Zeile 15
            ' Values of a million or more hold two periods. CDbl reads 1.000.000 as 1000000 when
            ' the current culture uses the period as its group separator. From here to 5.000.000
            ' (rows 16 to 24), the step is 500.000.
            .Add(New Honorarzeile(CDbl("1.000.000"), CDbl("55.293"), CDbl("65.535"), CDbl("79.193"), CDbl("99.682"), CDbl("113.340"), CDbl("123.582"))) ' Zeile 16
            .Add(New Honorarzeile(CDbl("1.500.000"), CDbl("80.167"), CDbl("94.804"), CDbl("114.317"), CDbl("143.592"), CDbl("163.105"), CDbl("177.742"))) ' Zeile 17
            .Add(New Honorarzeile(CDbl("2.000.000"), CDbl("105.005"), CDbl("124.033"), CDbl("149.401"), CDbl("187.455"), CDbl("212.823"), CDbl("231.851"))) ' Zeile 18
            ' Row 19 at 2.500.000 sits halfway between rows 18 and 20. Its first amount, 129.845,
            ' lies between 105.005 and 155.660.
            .Add(New Honorarzeile(CDbl("2.500.000"), CDbl("129.845"), CDbl("153.271"), CDbl("184.503"), CDbl("231.352"), CDbl("262.584"), CDbl("286.006"))) ' Zeile 19
            .Add(New Honorarzeile(CDbl("3.000.000"), CDbl("155.660"), CDbl("182.183"), CDbl("217.541"), CDbl("270.581"), CDbl("305.940"), CDbl("332.462"))) ' Zeile 20
            .Add(New Honorarzeile(CDbl("3.500.000"), CDbl("181.605"), CDbl("211.053"), CDbl("250.321"), CDbl("309.221"), CDbl("348.488"), CDbl("377.937"))) ' Zeile 21
            .Add(New Honorarzeile(CDbl("4.000.000"), CDbl("207.550"), CDbl("239.927"), CDbl("283.101"), CDbl("347.856"), CDbl("391.030"), CDbl("423.407"))) ' Zeile 22
            .Add(New Honorarzeile(CDbl("4.500.000"), CDbl("233.491"), CDbl("268.798"), CDbl("315.877"), CDbl("386.495"), CDbl("433.574"), CDbl("468.881"))) ' Zeile 23
            .Add(New Honorarzeile(CDbl("5.000.000"), CDbl("259.435"), CDbl("297.672"), CDbl("348.656"), CDbl("425.135"), CDbl("476.119"), CDbl("514.356"))) ' Zeile 24
            ' Rows 25 to 28 step by 5.000.000, from 10.000.000 up to 25.000.000.
            .Add(New Honorarzeile(CDbl("10.000.000"), CDbl("518.870"), CDbl("589.823"), CDbl("684.426"), CDbl("826.334"), CDbl("920.937"), CDbl("991.890"))) ' Zeile 25
            .Add(New Honorarzeile(CDbl("15.000.000"), CDbl("778.305"), CDbl("877.041"), CDbl("1.008.690"), CDbl("1.206.165"), CDbl("1.337.814"), CDbl("1.436.550"))) ' Zeile 26
            .Add(New Honorarzeile(CDbl("20.000.000"), CDbl("1.037.740"), CDbl("1.159.131"), CDbl("1.320.989"), CDbl("1.563.771"), CDbl("1.725.629"), CDbl("1.847.020"))) ' Zeile 27
            .Add(New Honorarzeile(CDbl("25.000.000"), CDbl("1.297.175"), CDbl("1.442.062"), CDbl("1.635.242"), CDbl("1.925.012"), CDbl("2.118.192"), CDbl("2.263.075"))) ' Zeile 28
            ' This closing row, 25.564.594, and all six of its amounts are identical to the first
            ' row of HonorarzeilenRifT and the first row of HonorarzeilenHIVKom. Both of those
            ' lists therefore start exactly where this one ends. Editing this row without editing
            ' those two rows breaks that match.
            .Add(New Honorarzeile(CDbl("25.564.594"), CDbl("1.326.470"), CDbl("1.474.024"), CDbl("1.670.759"), CDbl("1.965.861"), CDbl("2.162.596"), CDbl("2.310.145"))) ' Zeile 29
        End With

        ' Honorare der Anlage 10 zu Honorartafel vom 01.01.1996

        With aTafel.Honorarzeilen1996
            ' Honorarzeile
            .Add(New Honorarzeile(CDbl("50.000"), CDbl("3.880"), CDbl("4.720"), CDbl("5.850"), CDbl("7.540"), CDbl("8.670"), CDbl("9.510"))) ' Zeile 1
            ' The 1996 list starts at 50.000 rather than 25.565 and ends at 50.000.000 after 28
            ' rows. Its range of first values therefore begins and ends higher than the 2002 list.
            .Add(New Honorarzeile(CDbl("60.000"), CDbl("4.650"), CDbl("5.650"), CDbl("6.990"), CDbl("8.990"), CDbl("10.330"), CDbl("11.330"))) ' Zeile 2
            .Add(New Honorarzeile(CDbl("70.000"), CDbl("5.440"), CDbl("6.600"), CDbl("8.150"), CDbl("10.470"), CDbl("12.020"), CDbl("13.180"))) ' Zeile 3
            .Add(New Honorarzeile(CDbl("80.000"), CDbl("6.200"), CDbl("7.520"), CDbl("9.290"), CDbl("11.930"), CDbl("13.700"), CDbl("15.020"))) ' Zeile 4
            .Add(New Honorarzeile(CDbl("90.000"), CDbl("6.990"), CDbl("8.470"), CDbl("10.440"), CDbl("13.400"), CDbl("15.370"), CDbl("16.850"))) ' Zeile 5
            ' From 50.000 to 100.000 (rows 1 to 6), the first values step by 10.000.
            .Add(New Honorarzeile(CDbl("100.000"), CDbl("7.760"), CDbl("9.390"), CDbl("11.550"), CDbl("14.810"), CDbl("16.970"), CDbl("18.600"))) ' Zeile 6
            ' From 100.000 in row 6 up to 1.000.000 in row 15, the step is 100.000.
            .Add(New Honorarzeile(CDbl("200.000"), CDbl("15.510"), CDbl("18.550"), CDbl("22.610"), CDbl("28.700"), CDbl("32.760"), CDbl("35.800"))) ' Zeile 7
            .Add(New Honorarzeile(CDbl("300.000"), CDbl("23.270"), CDbl("27.490"), CDbl("33.120"), CDbl("41.570"), CDbl("47.200"), CDbl("51.420"))) ' Zeile 8
            .Add(New Honorarzeile(CDbl("400.000"), CDbl("31.020"), CDbl("36.200"), CDbl("43.100"), CDbl("53.450"), CDbl("60.350"), CDbl("65.530"))) ' Zeile 9
            .Add(New Honorarzeile(CDbl("500.000"), CDbl("38.770"), CDbl("44.720"), CDbl("52.650"), CDbl("64.540"), CDbl("72.470"), CDbl("78.420"))) ' Zeile 10
            .Add(New Honorarzeile(CDbl("600.000"), CDbl("44.770"), CDbl("51.750"), CDbl("61.060"), CDbl("75.010"), CDbl("84.320"), CDbl("91.300"))) ' Zeile 11
            .Add(New Honorarzeile(CDbl("700.000"), CDbl("49.790"), CDbl("57.930"), CDbl("68.790"), CDbl("85.070"), CDbl("95.930"), CDbl("104.070"))) ' Zeile 12
            .Add(New Honorarzeile(CDbl("800.000"), CDbl("54.100"), CDbl("63.400"), CDbl("75.810"), CDbl("94.420"), CDbl("106.830"), CDbl("116.130"))) ' Zeile 13
            .Add(New Honorarzeile(CDbl("900.000"), CDbl("57.720"), CDbl("68.200"), CDbl("82.160"), CDbl("103.120"), CDbl("117.080"), CDbl("127.560"))) ' Zeile 14
            .Add(New Honorarzeile(CDbl("1.000.000"), CDbl("60.630"), CDbl("72.260"), CDbl("87.770"), CDbl("111.030"), CDbl("126.540"), CDbl("138.170"))) ' Zeile 15
            ' From 1.000.000 up to 10.000.000 (rows 15 to 24), the step is 1.000.000.
            .Add(New Honorarzeile(CDbl("2.000.000"), CDbl("110.340"), CDbl("130.760"), CDbl("157.990"), CDbl("198.840"), CDbl("226.070"), CDbl("246.490"))) ' Zeile 16
            .Add(New Honorarzeile(CDbl("3.000.000"), CDbl("160.090"), CDbl("189.300"), CDbl("228.240"), CDbl("286.660"), CDbl("325.600"), CDbl("354.810"))) ' Zeile 17
            .Add(New Honorarzeile(CDbl("4.000.000"), CDbl("209.760"), CDbl("247.750"), CDbl("298.400"), CDbl("374.380"), CDbl("425.030"), CDbl("463.020"))) ' Zeile 18
            .Add(New Honorarzeile(CDbl("5.000.000"), CDbl("259.440"), CDbl("306.230"), CDbl("368.610"), CDbl("462.180"), CDbl("524.560"), CDbl("571.340"))) ' Zeile 19
            .Add(New Honorarzeile(CDbl("6.000.000"), CDbl("311.320"), CDbl("363.970"), CDbl("434.160"), CDbl("539.450"), CDbl("609.640"), CDbl("662.290"))) ' Zeile 20
            .Add(New Honorarzeile(CDbl("7.000.000"), CDbl("363.210"), CDbl("421.710"), CDbl("499.720"), CDbl("616.730"), CDbl("694.740"), CDbl("753.240"))) ' Zeile 21
            .Add(New Honorarzeile(CDbl("8.000.000"), CDbl("415.100"), CDbl("479.460"), CDbl("565.280"), CDbl("694.000"), CDbl("779.820"), CDbl("844.180"))) ' Zeile 22
            .Add(New Honorarzeile(CDbl("9.000.000"), CDbl("466.980"), CDbl("537.200"), CDbl("630.830"), CDbl("771.280"), CDbl("864.910"), CDbl("935.130"))) ' Zeile 23
            .Add(New Honorarzeile(CDbl("10.000.000"), CDbl("518.870"), CDbl("594.950"), CDbl("696.390"), CDbl("848.560"), CDbl("950.000"), CDbl("1.026.080"))) ' Zeile 24
            ' The last four rows step by 10.000.000, from 20.000.000 up to 50.000.000.
            .Add(New Honorarzeile(CDbl("20.000.000"), CDbl("1.037.740"), CDbl("1.179.410"), CDbl("1.368.300"), CDbl("1.651.640"), CDbl("1.840.530"), CDbl("1.982.200"))) ' Zeile 25
            .Add(New Honorarzeile(CDbl("30.000.000"), CDbl("1.556.610"), CDbl("1.753.370"), CDbl("2.015.720"), CDbl("2.409.250"), CDbl("2.671.600"), CDbl("2.868.360"))) ' Zeile 26
            .Add(New Honorarzeile(CDbl("40.000.000"), CDbl("2.075.480"), CDbl("2.316.840"), CDbl("2.638.660"), CDbl("3.121.380"), CDbl("3.443.200"), CDbl("3.684.560"))) ' Zeile 27
            ' The top row of this list, at 50.000.000, gives 2.594.350 in its first amount. The
            ' 1991 list gives 2.447.500 at the same point.
            .Add(New Honorarzeile(CDbl("50.000.000"), CDbl("2.594.350"), CDbl("2.882.940"), CDbl("3.267.720"), CDbl("3.844.890"), CDbl("4.229.670"), CDbl("4.518.250"))) ' Zeile 28
        End With

        ' Honorare der Anlage 10 zu Honorartafel von 1991

        With aTafel.Honorarzeilen1991
            ' Honorarzeile
            .Add(New Honorarzeile(CDbl("50.000"), CDbl("3.660"), CDbl("4.460"), CDbl("5.520"), CDbl("7.110"), CDbl("8.170"), CDbl("8.970"))) ' Zeile 1
            ' The first values of the 1991 list match those of Honorarzeilen1996 row for row, all
            ' 28 of them. The two lists therefore share one set of breakpoints and differ only in
            ' the six amounts per row.
            .Add(New Honorarzeile(CDbl("60.000"), CDbl("4.390"), CDbl("5.340"), CDbl("6.600"), CDbl("8.480"), CDbl("9.750"), CDbl("10.690"))) ' Zeile 2
            .Add(New Honorarzeile(CDbl("70.000"), CDbl("5.130"), CDbl("6.230"), CDbl("7.680"), CDbl("9.880"), CDbl("11.330"), CDbl("12.430"))) ' Zeile 3
            .Add(New Honorarzeile(CDbl("80.000"), CDbl("5.850"), CDbl("7.100"), CDbl("8.770"), CDbl("11.250"), CDbl("12.930"), CDbl("14.170"))) ' Zeile 4
            .Add(New Honorarzeile(CDbl("90.000"), CDbl("6.590"), CDbl("7.990"), CDbl("9.850"), CDbl("12.640"), CDbl("14.500"), CDbl("15.900"))) ' Zeile 5
            ' At 100.000 this list gives 7.320 in its first amount, against 7.760 in the 1996 list
            ' and 7.755 in the 2002 list.
            .Add(New Honorarzeile(CDbl("100.000"), CDbl("7.320"), CDbl("8.860"), CDbl("10.900"), CDbl("13.970"), CDbl("16.020"), CDbl("17.550"))) ' Zeile 6
            .Add(New Honorarzeile(CDbl("200.000"), CDbl("14.630"), CDbl("17.500"), CDbl("21.330"), CDbl("27.070"), CDbl("30.900"), CDbl("33.770"))) ' Zeile 7
            .Add(New Honorarzeile(CDbl("300.000"), CDbl("21.950"), CDbl("25.930"), CDbl("31.240"), CDbl("39.220"), CDbl("44.530"), CDbl("48.510"))) ' Zeile 8
            .Add(New Honorarzeile(CDbl("400.000"), CDbl("29.260"), CDbl("34.140"), CDbl("40.660"), CDbl("50.420"), CDbl("56.940"), CDbl("61.820"))) ' Zeile 9
            .Add(New Honorarzeile(CDbl("500.000"), CDbl("36.580"), CDbl("42.190"), CDbl("49.670"), CDbl("60.890"), CDbl("68.370"), CDbl("73.980"))) ' Zeile 10
            .Add(New Honorarzeile(CDbl("600.000"), CDbl("42.240"), CDbl("48.830"), CDbl("57.610"), CDbl("70.770"), CDbl("79.550"), CDbl("86.130"))) ' Zeile 11
            .Add(New Honorarzeile(CDbl("700.000"), CDbl("46.970"), CDbl("54.650"), CDbl("64.890"), CDbl("80.260"), CDbl("90.500"), CDbl("98.180"))) ' Zeile 12
            .Add(New Honorarzeile(CDbl("800.000"), CDbl("51.040"), CDbl("59.820"), CDbl("71.520"), CDbl("89.080"), CDbl("100.780"), CDbl("109.560"))) ' Zeile 13
            .Add(New Honorarzeile(CDbl("900.000"), CDbl("54.450"), CDbl("64.330"), CDbl("77.500"), CDbl("97.240"), CDbl("110.440"), CDbl("120.340"))) ' Zeile 14
            ' At 1.000.000 the first amounts are 57.200 here, 60.630 in 1996 and 55.293 in 2002.
            ' The lists are separate data sets, not scaled copies of one another.
            .Add(New Honorarzeile(CDbl("1.000.000"), CDbl("57.200"), CDbl("68.180"), CDbl("82.810"), CDbl("104.750"), CDbl("119.350"), CDbl("130.350"))) ' Zeile 15
            .Add(New Honorarzeile(CDbl("2.000.000"), CDbl("104.090"), CDbl("123.310"), CDbl("149.050"), CDbl("187.550"), CDbl("213.290"), CDbl("232.540"))) ' Zeile 16
            .Add(New Honorarzeile(CDbl("3.000.000"), CDbl("151.030"), CDbl("178.530"), CDbl("215.270"), CDbl("270.380"), CDbl("307.120"), CDbl("334.730"))) ' Zeile 17
            .Add(New Honorarzeile(CDbl("4.000.000"), CDbl("197.890"), CDbl("233.750"), CDbl("281.490"), CDbl("353.210"), CDbl("400.950"), CDbl("436.810"))) ' Zeile 18
            .Add(New Honorarzeile(CDbl("5.000.000"), CDbl("244.750"), CDbl("288.860"), CDbl("347.710"), CDbl("436.040"), CDbl("494.890"), CDbl("539.000"))) ' Zeile 19
            .Add(New Honorarzeile(CDbl("6.000.000"), CDbl("293.700"), CDbl("343.420"), CDbl("409.640"), CDbl("508.970"), CDbl("575.190"), CDbl("624.800"))) ' Zeile 20
            .Add(New Honorarzeile(CDbl("7.000.000"), CDbl("342.650"), CDbl("397.870"), CDbl("471.460"), CDbl("581.790"), CDbl("655.380"), CDbl("710.600"))) ' Zeile 21
            .Add(New Honorarzeile(CDbl("8.000.000"), CDbl("391.600"), CDbl("452.320"), CDbl("533.280"), CDbl("654.720"), CDbl("735.680"), CDbl("796.400"))) ' Zeile 22
            .Add(New Honorarzeile(CDbl("9.000.000"), CDbl("440.550"), CDbl("506.770"), CDbl("595.100"), CDbl("727.650"), CDbl("815.980"), CDbl("882.200"))) ' Zeile 23
            ' Row 24 at 10.000.000 gives 489.500 in its first amount. The 1996 and 2002 lists both
            ' give 518.870 at that point.
            .Add(New Honorarzeile(CDbl("10.000.000"), CDbl("489.500"), CDbl("561.330"), CDbl("657.030"), CDbl("800.580"), CDbl("896.280"), CDbl("968.000"))) ' Zeile 24
            .Add(New Honorarzeile(CDbl("20.000.000"), CDbl("979.000"), CDbl("1.113.200"), CDbl("1.291.400"), CDbl("1.558.700"), CDbl("1.736.900"), CDbl("1.870.000"))) ' Zeile 25
            .Add(New Honorarzeile(CDbl("30.000.000"), CDbl("1.468.500"), CDbl("1.654.400"), CDbl("1.901.900"), CDbl("2.272.600"), CDbl("2.520.100"), CDbl("2.706.000"))) ' Zeile 26
            .Add(New Honorarzeile(CDbl("40.000.000"), CDbl("1.958.000"), CDbl("2.185.700"), CDbl("2.489.300"), CDbl("2.944.700"), CDbl("3.248.300"), CDbl("3.476.000"))) ' Zeile 27
            ' The last row, at 50.000.000, closes this list with the same top first value as the
            ' 1996 list.
            .Add(New Honorarzeile(CDbl("50.000.000"), CDbl("2.447.500"), CDbl("2.720.300"), CDbl("3.083.300"), CDbl("3.627.800"), CDbl("3.990.800"), CDbl("4.262.500"))) ' Zeile 28
        End With

        ' Honorare der Anlage 10 zu Honorartafel RifT
        With aTafel.HonorarzeilenRifT
            ' Honorarzeile
            .Add(New Honorarzeile(CDbl("25.564.594"), CDbl("1.326.470"), CDbl("1.474.024"), CDbl("1.670.759"), CDbl("1.965.861"), CDbl("2.162.596"), CDbl("2.310.145"))) ' Zeile 1
            ' This list opens with the row copied from the end of the 2002 list at 25.564.594. It
            ' then steps by 5.000.000 from 30.000.000 to 75.000.000 in rows 2 to 11. At 30.000.000
            ' its first amount is 1.534.823, while HonorarzeilenHIVKom gives 1.531.918, so the two
            ' continuation lists are not interchangeable.
            .Add(New Honorarzeile(CDbl("30.000.000"), CDbl("1.534.823"), CDbl("1.705.889"), CDbl("1.933.503"), CDbl("2.274.968"), CDbl("2.502.628"), CDbl("2.673.027"))) ' Zeile 2
            .Add(New Honorarzeile(CDbl("35.000.000"), CDbl("1.766.781"), CDbl("1.963.742"), CDbl("2.225.768"), CDbl("2.618.838"), CDbl("2.880.872"), CDbl("3.076.980"))) ' Zeile 3
            .Add(New Honorarzeile(CDbl("40.000.000"), CDbl("1.995.839"), CDbl("2.218.306"), CDbl("2.514.345"), CDbl("2.958.368"), CDbl("3.254.365"), CDbl("3.475.920"))) ' Zeile 4
            .Add(New Honorarzeile(CDbl("45.000.000"), CDbl("2.222.432"), CDbl("2.470.143"), CDbl("2.799.764"), CDbl("3.294.186"), CDbl("3.623.838"), CDbl("3.870.547"))) ' Zeile 5
            .Add(New Honorarzeile(CDbl("50.000.000"), CDbl("2.446.829"), CDbl("2.719.541"), CDbl("3.082.463"), CDbl("3.626.786"), CDbl("3.989.720"), CDbl("4.261.330"))) ' Zeile 6
            .Add(New Honorarzeile(CDbl("55.000.000"), CDbl("2.669.269"), CDbl("2.966.777"), CDbl("3.362.678"), CDbl("3.956.530"), CDbl("4.352.392"), CDbl("4.648.737"))) ' Zeile 7
            .Add(New Honorarzeile(CDbl("60.000.000"), CDbl("2.889.954"), CDbl("3.212.062"), CDbl("3.640.675"), CDbl("4.283.638"), CDbl("4.712.237"), CDbl("5.033.057"))) ' Zeile 8
            .Add(New Honorarzeile(CDbl("65.000.000"), CDbl("3.109.038"), CDbl("3.455.549"), CDbl("3.916.667"), CDbl("4.608.375"), CDbl("5.069.456"), CDbl("5.414.602"))) ' Zeile 9
            .Add(New Honorarzeile(CDbl("70.000.000"), CDbl("3.326.663"), CDbl("3.697.419"), CDbl("4.190.809"), CDbl("4.930.921"), CDbl("5.424.295"), CDbl("5.793.601"))) ' Zeile 10
            .Add(New Honorarzeile(CDbl("75.000.000"), CDbl("3.542.906"), CDbl("3.937.793"), CDbl("4.463.281"), CDbl("5.251.488"), CDbl("5.776.941"), CDbl("6.170.244"))) ' Zeile 11
            ' Row 12 jumps 25.000.000, from 75.000.000 to 100.000.000. From there the step is
            ' 50.000.000 up to 300.000.000 in row 16.
            .Add(New Honorarzeile(CDbl("100.000.000"), CDbl("4.606.058"), CDbl("5.119.441"), CDbl("5.802.569"), CDbl("6.827.279"), CDbl("7.510.449"), CDbl("8.021.776"))) ' Zeile 12
            .Add(New Honorarzeile(CDbl("150.000.000"), CDbl("6.668.519"), CDbl("7.411.822"), CDbl("8.400.828"), CDbl("9.884.383"), CDbl("10.873.439"), CDbl("11.613.739"))) ' Zeile 13
            .Add(New Honorarzeile(CDbl("200.000.000"), CDbl("8.671.994"), CDbl("9.638.605"), CDbl("10.924.810"), CDbl("12.854.074"), CDbl("14.140.235"), CDbl("15.102.939"))) ' Zeile 14
            .Add(New Honorarzeile(CDbl("250.000.000"), CDbl("10.631.778"), CDbl("11.816.827"), CDbl("13.393.673"), CDbl("15.758.959"), CDbl("17.335.799"), CDbl("18.516.041"))) ' Zeile 15
            .Add(New Honorarzeile(CDbl("300.000.000"), CDbl("12.557.423"), CDbl("13.957.101"), CDbl("15.819.562"), CDbl("18.613.211"), CDbl("20.475.672"), CDbl("21.869.688"))) ' Zeile 16
            ' The last two rows step by 100.000.000 and end at 500.000.000, the highest first
            ' value of any list in this table.
            .Add(New Honorarzeile(CDbl("400.000.000"), CDbl("16.327.189"), CDbl("18.147.017"), CDbl("20.568.577"), CDbl("24.200.912"), CDbl("26.622.518"), CDbl("28.434.984"))) ' Zeile 17
            .Add(New Honorarzeile(CDbl("500.000.000"), CDbl("20.016.950"), CDbl("22.248.051"), CDbl("25.216.858"), CDbl("29.670.093"), CDbl("32.638.906"), CDbl("34.860.988"))) ' Zeile 18
        End With

        ' Honorare der Anlage 10 zu Honorartafel HIV-Komentar
        With aTafel.HonorarzeilenHIVKom
            ' Honorarzeile
            .Add(New Honorarzeile(CDbl("25.564.594"), CDbl("1.326.470"), CDbl("1.474.024"), CDbl("1.670.759"), CDbl("1.965.861"), CDbl("2.162.596"), CDbl("2.310.145"))) ' Zeile 1
            ' This list starts from the same 25.564.594 row that ends the 2002 list. It then steps
            ' by 500.000 from 26.000.000 to 35.000.000 in rows 2 to 20, a much finer grid than
            ' HonorarzeilenRifT uses over the same range.
            .Add(New Honorarzeile(CDbl("26.000.000"), CDbl("1.346.787"), CDbl("1.496.601"), CDbl("1.696.349"), CDbl("1.995.971"), CDbl("2.195.719"), CDbl("2.345.527"))) ' Zeile 2
            .Add(New Honorarzeile(CDbl("26.500.000"), CDbl("1.370.076"), CDbl("1.522.480"), CDbl("1.725.683"), CDbl("2.030.486"), CDbl("2.233.688"), CDbl("2.386.087"))) ' Zeile 3
            .Add(New Honorarzeile(CDbl("27.000.000"), CDbl("1.393.321"), CDbl("1.548.311"), CDbl("1.754.961"), CDbl("2.064.936"), CDbl("2.271.586"), CDbl("2.426.570"))) ' Zeile 4
            .Add(New Honorarzeile(CDbl("27.500.000"), CDbl("1.416.523"), CDbl("1.574.094"), CDbl("1.784.185"), CDbl("2.099.322"), CDbl("2.309.413"), CDbl("2.466.978"))) ' Zeile 5
            .Add(New Honorarzeile(CDbl("28.000.000"), CDbl("1.439.683"), CDbl("1.599.830"), CDbl("1.813.357"), CDbl("2.133.645"), CDbl("2.347.171"), CDbl("2.507.313"))) ' Zeile 6
            .Add(New Honorarzeile(CDbl("28.500.000"), CDbl("1.462.802"), CDbl("1.625.521"), CDbl("1.842.476"), CDbl("2.167.908"), CDbl("2.384.863"), CDbl("2.547.575"))) ' Zeile 7
            .Add(New Honorarzeile(CDbl("29.000.000"), CDbl("1.485.880"), CDbl("1.651.166"), CDbl("1.871.544"), CDbl("2.202.110"), CDbl("2.422.488"), CDbl("2.587.768"))) ' Zeile 8
            .Add(New Honorarzeile(CDbl("29.500.000"), CDbl("1.508.918"), CDbl("1.676.767"), CDbl("1.900.562"), CDbl("2.236.254"), CDbl("2.460.048"), CDbl("2.627.891"))) ' Zeile 9
            .Add(New Honorarzeile(CDbl("30.000.000"), CDbl("1.531.918"), CDbl("1.702.325"), CDbl("1.929.531"), CDbl("2.270.339"), CDbl("2.497.545"), CDbl("2.667.946"))) ' Zeile 10
            .Add(New Honorarzeile(CDbl("30.500.000"), CDbl("1.554.879"), CDbl("1.727.841"), CDbl("1.958.452"), CDbl("2.304.368"), CDbl("2.534.980"), CDbl("2.707.935"))) ' Zeile 11
            .Add(New Honorarzeile(CDbl("31.000.000"), CDbl("1.577.802"), CDbl("1.753.314"), CDbl("1.987.325"), CDbl("2.338.342"), CDbl("2.572.353"), CDbl("2.747.858"))) ' Zeile 12
            .Add(New Honorarzeile(CDbl("31.500.000"), CDbl("1.600.689"), CDbl("1.778.747"), CDbl("2.016.152"), CDbl("2.372.260"), CDbl("2.609.666"), CDbl("2.787.716"))) ' Zeile 13
            .Add(New Honorarzeile(CDbl("32.000.000"), CDbl("1.623.539"), CDbl("1.804.139"), CDbl("2.044.934"), CDbl("2.406.125"), CDbl("2.646.920"), CDbl("2.827.512"))) ' Zeile 14
            .Add(New Honorarzeile(CDbl("32.500.000"), CDbl("1.646.354"), CDbl("1.829.491"), CDbl("2.073.670"), CDbl("2.439.937"), CDbl("2.684.116"), CDbl("2.867.245"))) ' Zeile 15
            .Add(New Honorarzeile(CDbl("33.000.000"), CDbl("1.669.134"), CDbl("1.854.805"), CDbl("2.102.362"), CDbl("2.473.697"), CDbl("2.721.254"), CDbl("2.906.918"))) ' Zeile 16
            .Add(New Honorarzeile(CDbl("33.500.000"), CDbl("1.691.879"), CDbl("1.880.080"), CDbl("2.131.011"), CDbl("2.507.406"), CDbl("2.758.336"), CDbl("2.946.530"))) ' Zeile 17
            .Add(New Honorarzeile(CDbl("34.000.000"), CDbl("1.714.590"), CDbl("1.905.318"), CDbl("2.159.617"), CDbl("2.541.065"), CDbl("2.795.363"), CDbl("2.986.084"))) ' Zeile 18
            .Add(New Honorarzeile(CDbl("34.500.000"), CDbl("1.737.268"), CDbl("1.930.518"), CDbl("2.188.181"), CDbl("2.574.674"), CDbl("2.832.336"), CDbl("3.025.579"))) ' Zeile 19
            .Add(New Honorarzeile(CDbl("35.000.000"), CDbl("1.759.913"), CDbl("1.955.683"), CDbl("2.216.704"), CDbl("2.608.234"), CDbl("2.869.255"), CDbl("3.065.017"))) ' Zeile 20
            ' From 35.000.000 the step widens to 2.500.000 and stays there through 115.000.000.
            ' That gives 31 further steps, which is why the list ends at row 52.
            .Add(New Honorarzeile(CDbl("37.500.000"), CDbl("1.872.664"), CDbl("2.080.975"), CDbl("2.358.719"), CDbl("2.775.334"), CDbl("3.053.077"), CDbl("3.261.380"))) ' Zeile 21
            .Add(New Honorarzeile(CDbl("40.000.000"), CDbl("1.984.665"), CDbl("2.205.435"), CDbl("2.499.790"), CDbl("2.941.322"), CDbl("3.235.677"), CDbl("3.456.439"))) ' Zeile 22
            .Add(New Honorarzeile(CDbl("42.500.000"), CDbl("2.095.968"), CDbl("2.329.120"), CDbl("2.639.983"), CDbl("3.106.276"), CDbl("3.417.139"), CDbl("3.650.281"))) ' Zeile 23
            .Add(New Honorarzeile(CDbl("45.000.000"), CDbl("2.206.619"), CDbl("2.452.079"), CDbl("2.779.353"), CDbl("3.270.263"), CDbl("3.597.537"), CDbl("3.842.987"))) ' Zeile 24
            .Add(New Honorarzeile(CDbl("47.500.000"), CDbl("2.316.656"), CDbl("2.574.357"), CDbl("2.917.951"), CDbl("3.433.341"), CDbl("3.776.936"), CDbl("4.034.626"))) ' Zeile 25
            .Add(New Honorarzeile(CDbl("50.000.000"), CDbl("2.426.116"), CDbl("2.695.993"), CDbl("3.055.822"), CDbl("3.595.564"), CDbl("3.955.392"), CDbl("4.225.258"))) ' Zeile 26
            .Add(New Honorarzeile(CDbl("52.500.000"), CDbl("2.535.030"), CDbl("2.817.022"), CDbl("3.193.005"), CDbl("3.756.977"), CDbl("4.132.959"), CDbl("4.414.940"))) ' Zeile 27
            .Add(New Honorarzeile(CDbl("55.000.000"), CDbl("2.643.427"), CDbl("2.937.477"), CDbl("3.329.536"), CDbl("3.917.624"), CDbl("4.309.683"), CDbl("4.603.721"))) ' Zeile 28
            .Add(New Honorarzeile(CDbl("57.500.000"), CDbl("2.751.332"), CDbl("3.057.385"), CDbl("3.465.448"), CDbl("4.077.542"), CDbl("4.485.605"), CDbl("4.791.645"))) ' Zeile 29
            .Add(New Honorarzeile(CDbl("60.000.000"), CDbl("2.858.769"), CDbl("3.176.773"), CDbl("3.600.771"), CDbl("4.236.766"), CDbl("4.660.764"), CDbl("4.978.755"))) ' Zeile 30
            .Add(New Honorarzeile(CDbl("62.500.000"), CDbl("2.965.760"), CDbl("3.295.665"), CDbl("3.735.531"), CDbl("4.395.329"), CDbl("4.835.195"), CDbl("5.165.087"))) ' Zeile 31
            .Add(New Honorarzeile(CDbl("65.000.000"), CDbl("3.072.324"), CDbl("3.414.083"), CDbl("3.869.754"), CDbl("4.553.259"), CDbl("5.008.929"), CDbl("5.350.675"))) ' Zeile 32
            .Add(New Honorarzeile(CDbl("67.500.000"), CDbl("3.178.478"), CDbl("3.532.046"), CDbl("4.003.461"), CDbl("4.710.582"), CDbl("5.181.998"), CDbl("5.535.551"))) ' Zeile 33
            .Add(New Honorarzeile(CDbl("70.000.000"), CDbl("3.284.241"), CDbl("3.649.573"), CDbl("4.136.674"), CDbl("4.867.325"), CDbl("5.354.426"), CDbl("5.719.744"))) ' Zeile 34
            .Add(New Honorarzeile(CDbl("72.500.000"), CDbl("3.389.626"), CDbl("3.766.681"), CDbl("4.269.413"), CDbl("5.023.509"), CDbl("5.526.240"), CDbl("5.903.280"))) ' Zeile 35
            .Add(New Honorarzeile(CDbl("75.000.000"), CDbl("3.494.649"), CDbl("3.883.387"), CDbl("4.401.695"), CDbl("5.179.155"), CDbl("5.697.463"), CDbl("6.086.185"))) ' Zeile 36
            .Add(New Honorarzeile(CDbl("77.500.000"), CDbl("3.599.322"), CDbl("3.999.704"), CDbl("4.533.536"), CDbl("5.334.283"), CDbl("5.868.116"), CDbl("6.268.481"))) ' Zeile 37
            .Add(New Honorarzeile(CDbl("80.000.000"), CDbl("3.703.658"), CDbl("4.115.646"), CDbl("4.664.953"), CDbl("5.488.912"), CDbl("6.038.219"), CDbl("6.450.191"))) ' Zeile 38
            .Add(New Honorarzeile(CDbl("82.500.000"), CDbl("3.807.669"), CDbl("4.231.227"), CDbl("4.795.961"), CDbl("5.643.059"), CDbl("6.207.793"), CDbl("6.631.334"))) ' Zeile 39
            .Add(New Honorarzeile(CDbl("85.000.000"), CDbl("3.911.366"), CDbl("4.346.459"), CDbl("4.926.572"), CDbl("5.796.740"), CDbl("6.376.853"), CDbl("6.811.928"))) ' Zeile 40
            .Add(New Honorarzeile(CDbl("87.500.000"), CDbl("4.014.758"), CDbl("4.461.352"), CDbl("5.056.799"), CDbl("5.949.969"), CDbl("6.545.417"), CDbl("6.991.993"))) ' Zeile 41
            .Add(New Honorarzeile(CDbl("90.000.000"), CDbl("4.117.855"), CDbl("4.575.917"), CDbl("5.186.656"), CDbl("6.102.762"), CDbl("6.713.500"), CDbl("7.171.544"))) ' Zeile 42
            .Add(New Honorarzeile(CDbl("92.500.000"), CDbl("4.220.666"), CDbl("4.690.165"), CDbl("5.316.152"), CDbl("6.255.131"), CDbl("6.881.117"), CDbl("7.350.597"))) ' Zeile 43
            .Add(New Honorarzeile(CDbl("95.000.000"), CDbl("4.323.200"), CDbl("4.804.105"), CDbl("5.445.299"), CDbl("6.407.088"), CDbl("7.048.282"), CDbl("7.529.168"))) ' Zeile 44
            .Add(New Honorarzeile(CDbl("97.500.000"), CDbl("4.425.465"), CDbl("4.917.745"), CDbl("5.574.106"), CDbl("6.558.647"), CDbl("7.215.008"), CDbl("7.707.269"))) ' Zeile 45
            ' At 100.000.000 this list gives 4.527.467 in its first amount, while
            ' HonorarzeilenRifT gives 4.606.058. The gap between the two lists grows with the cost
            ' value.
            .Add(New Honorarzeile(CDbl("100.000.000"), CDbl("4.527.467"), CDbl("5.031.094"), CDbl("5.702.584"), CDbl("6.709.817"), CDbl("7.381.307"), CDbl("7.884.914"))) ' Zeile 46
            .Add(New Honorarzeile(CDbl("102.500.000"), CDbl("4.629.216"), CDbl("5.144.161"), CDbl("5.830.741"), CDbl("6.860.611"), CDbl("7.547.191"), CDbl("8.062.116"))) ' Zeile 47
            .Add(New Honorarzeile(CDbl("105.000.000"), CDbl("4.730.716"), CDbl("5.256.952"), CDbl("5.958.586"), CDbl("7.011.037"), CDbl("7.712.672"), CDbl("8.238.886"))) ' Zeile 48
            .Add(New Honorarzeile(CDbl("107.500.000"), CDbl("4.831.975"), CDbl("5.369.475"), CDbl("6.086.128"), CDbl("7.161.105"), CDbl("7.877.758"), CDbl("8.415.236"))) ' Zeile 49
            .Add(New Honorarzeile(CDbl("110.000.000"), CDbl("4.932.999"), CDbl("5.481.737"), CDbl("6.213.373"), CDbl("7.310.825"), CDbl("8.042.462"), CDbl("8.591.177"))) ' Zeile 50
            .Add(New Honorarzeile(CDbl("112.500.000"), CDbl("5.033.794"), CDbl("5.593.744"), CDbl("6.340.329"), CDbl("7.460.206"), CDbl("8.206.791"), CDbl("8.766.719"))) ' Zeile 51
            ' The last row, at 115.000.000, is the highest first value here. That is far below the
            ' 500.000.000 reached by HonorarzeilenRifT.
            .Add(New Honorarzeile(CDbl("115.000.000"), CDbl("5.134.365"), CDbl("5.705.502"), CDbl("6.467.004"), CDbl("7.609.255"), CDbl("8.370.757"), CDbl("8.941.871"))) ' Zeile 52
        End With

        ' Tafelindex 1 is stored on the object itself and is not derived from where this table
        ' lands in mHonorartafeln.
        mHonorartafeln.Add(aTafel)
    End Sub

#End Region

End Class
