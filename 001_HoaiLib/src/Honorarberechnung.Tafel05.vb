Option Strict Off
Option Explicit On

Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Add table wit index 05
    ''' </summary>
    Private Sub AddTafel05()

        ' The unit string " ha" carries its own leading space. The constructor fills no phases,
        ' zones or rate rows; all of them are added below before the table is registered.
        Dim defaultTafel = New Honorartafel("§ 41",
                                             "Bebauungspläne",
                                             "Fläche",
                                             " ha",
                                             "",
                                             "",
                                             True
                                             )
        ' This index matches the 05 in the method name and summary. Keep the two in step if the
        ' table is renumbered.
        defaultTafel.Tafelindex = 5

        'Leistungsphasen
        With defaultTafel.Leistungsphasen
            ' Phase weights are 3 + 20 + 40 + 30 + 7 = 100 in both numeric arguments, and the two
            ' numbers of each phase are equal. Changing one weight without offsetting another
            ' breaks the total of 100.
            .Add(New Leistungsphase("Klären der Aufgabenstellung", 3, 3))
            ' After the first two phases the running weight is 3 + 20 = 23, so the remaining three
            ' phases must carry 77.
            .Add(New Leistungsphase("Ermitteln der Planungsvorgaben", 20, 20))
            ' Vorentwurf has the largest single weight, 40, which brings the running total to 63.
            .Add(New Leistungsphase("Vorentwurf", 40, 40))
            ' With Entwurf the running total reaches 93, leaving exactly 7 for the final phase.
            .Add(New Leistungsphase("Entwurf", 30, 30))
            ' This fifth and last phase closes the sum at 100, with the same value in both numeric
            ' arguments.
            .Add(New Leistungsphase("Planfassung für die Anzeige oder Genehmigung", 7, 7))
        End With

        'Zonen
        With defaultTafel.Zonen
            ' Five zones are added in the order I, II, III, IV, V. Each rate row further down
            ' carries six amounts after its area value, one more than the number of zones listed
            ' here.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
            .Add(New Honorarzone("IV"))
            ' Zone V is the last zone added, so any code that indexes zones by position sees it
            ' after IV.
            .Add(New Honorarzone("V"))
        End With

        'Honorarzeilen
        ' Honorartafel  5 entfällt in der Neufassung der version ab 2002. Es kann aber
        ' bei der Tafel 5 V eine Interpolation auf Werte unter 3 ha erfolgen

        'Honorarzeilen 2002
        With defaultTafel.Honorarzeilen2002
            ' CDbl converts these strings with the current culture, so the literals are written
            ' with German separators. "0,5" must read as 0.5 and "1.447" as 1447. Under a culture
            ' that uses "." for decimals, "0,5" and "1.447" convert to different numbers. Rows are
            ' in ascending area from 0.5 ha to 100 ha. Above 1 ha the step is 1 ha up to 25, 5 ha
            ' up to 50 and 10 ha up to 100. No row lies below 0.5 ha or above 100 ha.
            .Add(New Honorarzeile(CDbl("0,5"), CDbl("429"), CDbl("1.447"), CDbl("3.196"), CDbl("4.944"), CDbl("6.693"), CDbl("7.710")))
            ' The area "1" has no separator, so the first argument converts to the same number
            ' under any culture. The zone amounts do depend on culture: "2.643" is 2643 only when
            ' "." is the group separator. Check: 5170 / 1.95583 ≈ 2643.4, which rounds to 2643.
            .Add(New Honorarzeile(CDbl("1"), CDbl("864"), CDbl("2.643"), CDbl("5.696"), CDbl("8.753"), CDbl("11.806"), CDbl("13.585")))
            ' Traced against the 1996 row for 2 ha: 3370 / 1.95583 ≈ 1723.1 gives 1723, and 9010 /
            ' 1.95583 ≈ 4606.7 gives 4607.
            .Add(New Honorarzeile(CDbl("2"), CDbl("1.723"), CDbl("4.607"), CDbl("9.556"), CDbl("14.500"), CDbl("19.450"), CDbl("22.333")))
            .Add(New Honorarzeile(CDbl("3"), CDbl("2.582"), CDbl("6.396"), CDbl("12.936"), CDbl("19.480"), CDbl("26.020"), CDbl("29.834")))
            ' Check for the first amount: 6740 / 1.95583 ≈ 3446.1, which rounds to the 3446
            ' entered here.
            .Add(New Honorarzeile(CDbl("4"), CDbl("3.446"), CDbl("8.012"), CDbl("15.835"), CDbl("23.657"), CDbl("31.480"), CDbl("36.046")))
            .Add(New Honorarzeile(CDbl("5"), CDbl("4.305"), CDbl("9.617"), CDbl("18.729"), CDbl("27.840"), CDbl("36.951"), CDbl("42.263")))
            .Add(New Honorarzeile(CDbl("6"), CDbl("5.169"), CDbl("11.018"), CDbl("21.050"), CDbl("31.081"), CDbl("41.113"), CDbl("46.962")))
            .Add(New Honorarzeile(CDbl("7"), CDbl("5.931"), CDbl("12.240"), CDbl("23.054"), CDbl("33.873"), CDbl("44.687"), CDbl("50.996")))
            .Add(New Honorarzeile(CDbl("8"), CDbl("6.499"), CDbl("13.314"), CDbl("25.002"), CDbl("36.690"), CDbl("48.378"), CDbl("55.194")))
            .Add(New Honorarzeile(CDbl("9"), CDbl("7.071"), CDbl("14.352"), CDbl("26.833"), CDbl("39.308"), CDbl("51.789"), CDbl("59.070")))
            ' At 10 ha the last amount is 62945. The 1996 value 123110 / 1.95583 ≈ 62945.2 rounds
            ' to it.
            .Add(New Honorarzeile(CDbl("10"), CDbl("7.639"), CDbl("15.380"), CDbl("28.653"), CDbl("41.931"), CDbl("55.204"), CDbl("62.945")))
            ' 16040 / 1.95583 ≈ 8201.1 gives the 8201 in the first column, so this row agrees with
            ' the 1996 row for 11 ha.
            .Add(New Honorarzeile(CDbl("11"), CDbl("8.201"), CDbl("16.372"), CDbl("30.376"), CDbl("44.380"), CDbl("58.384"), CDbl("66.555")))
            .Add(New Honorarzeile(CDbl("12"), CDbl("8.774"), CDbl("17.292"), CDbl("31.894"), CDbl("46.502"), CDbl("61.104"), CDbl("69.623")))
            .Add(New Honorarzeile(CDbl("13"), CDbl("9.346"), CDbl("18.212"), CDbl("33.413"), CDbl("48.619"), CDbl("63.819"), CDbl("72.685")))
            .Add(New Honorarzeile(CDbl("14"), CDbl("9.847"), CDbl("19.189"), CDbl("35.202"), CDbl("51.216"), CDbl("67.230"), CDbl("76.571")))
            .Add(New Honorarzeile(CDbl("15"), CDbl("10.318"), CDbl("20.191"), CDbl("37.120"), CDbl("54.054"), CDbl("70.983"), CDbl("80.856")))
            .Add(New Honorarzeile(CDbl("16"), CDbl("10.793"), CDbl("21.203"), CDbl("39.047"), CDbl("56.886"), CDbl("74.730"), CDbl("85.140")))
            .Add(New Honorarzeile(CDbl("17"), CDbl("11.269"), CDbl("22.211"), CDbl("40.965"), CDbl("59.714"), CDbl("78.468"), CDbl("89.410")))
            .Add(New Honorarzeile(CDbl("18"), CDbl("11.744"), CDbl("23.218"), CDbl("42.887"), CDbl("62.557"), CDbl("82.226"), CDbl("93.699")))
            .Add(New Honorarzeile(CDbl("19"), CDbl("12.220"), CDbl("24.225"), CDbl("44.805"), CDbl("65.389"), CDbl("85.969"), CDbl("97.974")))
            ' The last amount "102.258" is the first value in this set above 100000. It comes from
            ' the 1996 amount "200.000": 200000 / 1.95583 ≈ 102258.3 rounds to 102258.
            .Add(New Honorarzeile(CDbl("20"), CDbl("12.690"), CDbl("25.232"), CDbl("46.727"), CDbl("68.222"), CDbl("89.716"), CDbl("102.258")))
            .Add(New Honorarzeile(CDbl("21"), CDbl("13.166"), CDbl("26.188"), CDbl("48.516"), CDbl("70.850"), CDbl("93.178"), CDbl("106.200")))
            .Add(New Honorarzeile(CDbl("22"), CDbl("13.641"), CDbl("27.155"), CDbl("50.321"), CDbl("73.483"), CDbl("96.650"), CDbl("110.163")))
            .Add(New Honorarzeile(CDbl("23"), CDbl("14.101"), CDbl("28.106"), CDbl("52.111"), CDbl("76.121"), CDbl("100.126"), CDbl("114.131")))
            .Add(New Honorarzeile(CDbl("24"), CDbl("14.577"), CDbl("29.067"), CDbl("53.911"), CDbl("78.749"), CDbl("103.593"), CDbl("118.083")))
            ' The 25 ha row is the last row one hectare after its neighbour. 29460 / 1.95583 ≈
            ' 15062.6 rounds up to the 15063 entered here.
            .Add(New Honorarzeile(CDbl("25"), CDbl("15.063"), CDbl("30.038"), CDbl("55.715"), CDbl("81.387"), CDbl("107.065"), CDbl("122.040")))
            ' From here the area step widens from 1 ha to 5 ha.
            .Add(New Honorarzeile(CDbl("30"), CDbl("17.087"), CDbl("34.666"), CDbl("64.806"), CDbl("94.942"), CDbl("125.082"), CDbl("142.661")))
            ' From 30 ha on, each row lies 5 ha after the previous one, so a gap of one row now
            ' covers five times the area it did below 25 ha.
            .Add(New Honorarzeile(CDbl("35"), CDbl("18.928"), CDbl("39.119"), CDbl("73.733"), CDbl("108.353"), CDbl("142.967"), CDbl("163.158")))
            ' Check for the first amount: 40650 / 1.95583 ≈ 20783.8, which rounds to 20784.
            .Add(New Honorarzeile(CDbl("40"), CDbl("20.784"), CDbl("43.434"), CDbl("82.267"), CDbl("121.105"), CDbl("159.937"), CDbl("182.587")))
            .Add(New Honorarzeile(CDbl("45"), CDbl("22.635"), CDbl("47.519"), CDbl("90.177"), CDbl("132.829"), CDbl("175.486"), CDbl("200.370")))
            ' The 50 ha row ends the 5 ha spacing. Check: 47900 / 1.95583 ≈ 24490.9, which rounds
            ' to 24491.
            .Add(New Honorarzeile(CDbl("50"), CDbl("24.491"), CDbl("51.456"), CDbl("97.682"), CDbl("143.903"), CDbl("190.129"), CDbl("217.095")))
            ' From here the area step widens from 5 ha to 10 ha.
            .Add(New Honorarzeile(CDbl("60"), CDbl("27.385"), CDbl("58.272"), CDbl("111.221"), CDbl("164.166"), CDbl("217.115"), CDbl("248.002")))
            .Add(New Honorarzeile(CDbl("70"), CDbl("29.905"), CDbl("64.213"), CDbl("123.022"), CDbl("181.831"), CDbl("240.640"), CDbl("274.947")))
            .Add(New Honorarzeile(CDbl("80"), CDbl("32.380"), CDbl("70.119"), CDbl("134.807"), CDbl("199.496"), CDbl("264.185"), CDbl("301.923")))
            .Add(New Honorarzeile(CDbl("90"), CDbl("34.727"), CDbl("76.044"), CDbl("146.874"), CDbl("217.698"), CDbl("288.527"), CDbl("329.845")))
            ' The last row holds the largest amounts of the 2002 set. 703880 / 1.95583 ≈ 359888.1
            ' gives the 359888 in the final column. 100 ha is the upper end of the area range
            ' these rows cover.
            .Add(New Honorarzeile(CDbl("100"), CDbl("37.033"), CDbl("82.231"), CDbl("159.717"), CDbl("237.204"), CDbl("314.690"), CDbl("359.888")))
        End With

        'Honorarzeilen alt 1996
        With defaultTafel.Honorarzeilen1996
            ' These rows use the same 36 areas as the 2002 rows. Each 2002 amount equals the
            ' matching amount here divided by the fixed DM-to-euro rate 1.95583 and rounded. For
            ' example, 840 / 1.95583 ≈ 429.5 gives 429, 2830 / 1.95583 ≈ 1446.95 gives 1447, and
            ' 72430 / 1.95583 ≈ 37033.0 gives 37033. A corrected amount here therefore implies a
            ' matching change in the 2002 set.
            .Add(New Honorarzeile(CDbl("0,5"), CDbl("840"), CDbl("2.830"), CDbl("6.250"), CDbl("9.670"), CDbl("13.090"), CDbl("15.080")))
            ' At 1 ha the first 1996 amount is 1690 where the 2002 row has 864. That is the same
            ' conversion seen from the other side: 1690 / 1.95583 ≈ 864.1.
            .Add(New Honorarzeile(CDbl("1"), CDbl("1.690"), CDbl("5.170"), CDbl("11.140"), CDbl("17.120"), CDbl("23.090"), CDbl("26.570")))
            .Add(New Honorarzeile(CDbl("2"), CDbl("3.370"), CDbl("9.010"), CDbl("18.690"), CDbl("28.360"), CDbl("38.040"), CDbl("43.680")))
            .Add(New Honorarzeile(CDbl("3"), CDbl("5.050"), CDbl("12.510"), CDbl("25.300"), CDbl("38.100"), CDbl("50.890"), CDbl("58.350")))
            .Add(New Honorarzeile(CDbl("4"), CDbl("6.740"), CDbl("15.670"), CDbl("30.970"), CDbl("46.270"), CDbl("61.570"), CDbl("70.500")))
            .Add(New Honorarzeile(CDbl("5"), CDbl("8.420"), CDbl("18.810"), CDbl("36.630"), CDbl("54.450"), CDbl("72.270"), CDbl("82.660")))
            .Add(New Honorarzeile(CDbl("6"), CDbl("10.110"), CDbl("21.550"), CDbl("41.170"), CDbl("60.790"), CDbl("80.410"), CDbl("91.850")))
            .Add(New Honorarzeile(CDbl("7"), CDbl("11.600"), CDbl("23.940"), CDbl("45.090"), CDbl("66.250"), CDbl("87.400"), CDbl("99.740")))
            .Add(New Honorarzeile(CDbl("8"), CDbl("12.710"), CDbl("26.040"), CDbl("48.900"), CDbl("71.760"), CDbl("94.620"), CDbl("107.950")))
            .Add(New Honorarzeile(CDbl("9"), CDbl("13.830"), CDbl("28.070"), CDbl("52.480"), CDbl("76.880"), CDbl("101.290"), CDbl("115.530")))
            ' At 10 ha the 1996 amounts run from 14940 to 123110. Both convert to the 2002 values,
            ' 7639 and 62945.
            .Add(New Honorarzeile(CDbl("10"), CDbl("14.940"), CDbl("30.080"), CDbl("56.040"), CDbl("82.010"), CDbl("107.970"), CDbl("123.110")))
            .Add(New Honorarzeile(CDbl("11"), CDbl("16.040"), CDbl("32.020"), CDbl("59.410"), CDbl("86.800"), CDbl("114.190"), CDbl("130.170")))
            .Add(New Honorarzeile(CDbl("12"), CDbl("17.160"), CDbl("33.820"), CDbl("62.380"), CDbl("90.950"), CDbl("119.510"), CDbl("136.170")))
            .Add(New Honorarzeile(CDbl("13"), CDbl("18.280"), CDbl("35.620"), CDbl("65.350"), CDbl("95.090"), CDbl("124.820"), CDbl("142.160")))
            .Add(New Honorarzeile(CDbl("14"), CDbl("19.260"), CDbl("37.530"), CDbl("68.850"), CDbl("100.170"), CDbl("131.490"), CDbl("149.760")))
            .Add(New Honorarzeile(CDbl("15"), CDbl("20.180"), CDbl("39.490"), CDbl("72.600"), CDbl("105.720"), CDbl("138.830"), CDbl("158.140")))
            .Add(New Honorarzeile(CDbl("16"), CDbl("21.110"), CDbl("41.470"), CDbl("76.370"), CDbl("111.260"), CDbl("146.160"), CDbl("166.520")))
            .Add(New Honorarzeile(CDbl("17"), CDbl("22.040"), CDbl("43.440"), CDbl("80.120"), CDbl("116.790"), CDbl("153.470"), CDbl("174.870")))
            .Add(New Honorarzeile(CDbl("18"), CDbl("22.970"), CDbl("45.410"), CDbl("83.880"), CDbl("122.350"), CDbl("160.820"), CDbl("183.260")))
            .Add(New Honorarzeile(CDbl("19"), CDbl("23.900"), CDbl("47.380"), CDbl("87.630"), CDbl("127.890"), CDbl("168.140"), CDbl("191.620")))
            ' The last amount "200.000" shows why culture matters. With "." as group separator it
            ' reads as 200000. With "." as decimal separator it would read as 200, an amount far
            ' below the 183260 in the 18 ha row above.
            .Add(New Honorarzeile(CDbl("20"), CDbl("24.820"), CDbl("49.350"), CDbl("91.390"), CDbl("133.430"), CDbl("175.470"), CDbl("200.000")))
            .Add(New Honorarzeile(CDbl("21"), CDbl("25.750"), CDbl("51.220"), CDbl("94.890"), CDbl("138.570"), CDbl("182.240"), CDbl("207.710")))
            .Add(New Honorarzeile(CDbl("22"), CDbl("26.680"), CDbl("53.110"), CDbl("98.420"), CDbl("143.720"), CDbl("189.030"), CDbl("215.460")))
            .Add(New Honorarzeile(CDbl("23"), CDbl("27.580"), CDbl("54.970"), CDbl("101.920"), CDbl("148.880"), CDbl("195.830"), CDbl("223.220")))
            .Add(New Honorarzeile(CDbl("24"), CDbl("28.510"), CDbl("56.850"), CDbl("105.440"), CDbl("154.020"), CDbl("202.610"), CDbl("230.950")))
            .Add(New Honorarzeile(CDbl("25"), CDbl("29.460"), CDbl("58.750"), CDbl("108.970"), CDbl("159.180"), CDbl("209.400"), CDbl("238.690")))
            ' The 1996 set uses the same widening of area steps at 30 ha as the 2002 set, so
            ' matching rows stay at the same position in both lists.
            .Add(New Honorarzeile(CDbl("30"), CDbl("33.420"), CDbl("67.800"), CDbl("126.750"), CDbl("185.690"), CDbl("244.640"), CDbl("279.020")))
            .Add(New Honorarzeile(CDbl("35"), CDbl("37.020"), CDbl("76.510"), CDbl("144.210"), CDbl("211.920"), CDbl("279.620"), CDbl("319.110")))
            .Add(New Honorarzeile(CDbl("40"), CDbl("40.650"), CDbl("84.950"), CDbl("160.900"), CDbl("236.860"), CDbl("312.810"), CDbl("357.110")))
            .Add(New Honorarzeile(CDbl("45"), CDbl("44.270"), CDbl("92.940"), CDbl("176.370"), CDbl("259.790"), CDbl("343.220"), CDbl("391.890")))
            ' The 50 ha row amounts 47900 to 424600 convert to the 2002 row for 50 ha. For
            ' example, 424600 / 1.95583 ≈ 217094.7, which rounds to 217095.
            .Add(New Honorarzeile(CDbl("50"), CDbl("47.900"), CDbl("100.640"), CDbl("191.050"), CDbl("281.450"), CDbl("371.860"), CDbl("424.600")))
            .Add(New Honorarzeile(CDbl("60"), CDbl("53.560"), CDbl("113.970"), CDbl("217.530"), CDbl("321.080"), CDbl("424.640"), CDbl("485.050")))
            .Add(New Honorarzeile(CDbl("70"), CDbl("58.490"), CDbl("125.590"), CDbl("240.610"), CDbl("355.630"), CDbl("470.650"), CDbl("537.750")))
            .Add(New Honorarzeile(CDbl("80"), CDbl("63.330"), CDbl("137.140"), CDbl("263.660"), CDbl("390.180"), CDbl("516.700"), CDbl("590.510")))
            .Add(New Honorarzeile(CDbl("90"), CDbl("67.920"), CDbl("148.730"), CDbl("287.260"), CDbl("425.780"), CDbl("564.310"), CDbl("645.120")))
            ' The final 1996 row at 100 ha is the source of the largest 2002 amounts. Its last
            ' value, 703880, corresponds to 359888.
            .Add(New Honorarzeile(CDbl("100"), CDbl("72.430"), CDbl("160.830"), CDbl("312.380"), CDbl("463.930"), CDbl("615.480"), CDbl("703.880")))
        End With

        'Honorarzeilen alt 1991 und 1988
        With defaultTafel.Honorarzeilen1991
            ' Same 36 areas again, but these amounts are not a fixed multiple of the 1996 rows. At
            ' 0.5 ha the 1996 row has 840 where this row has 750, and at 1 ha 1690 against 1500.
            ' They cannot be derived from the other sets and must be kept as entered. Amounts rise
            ' across each row and down each column here as well.
            .Add(New Honorarzeile(CDbl("0,5"), CDbl("750"), CDbl("2.930"), CDbl("5.700"), CDbl("8.480"), CDbl("11.250"), CDbl("13.430")))
            ' In this set the first amount grows by exactly 1500 per hectare at small areas: 750
            ' at 0.5 ha, 1500 at 1 ha, 3000 at 2 ha, and so on through 9000 at 6 ha.
            .Add(New Honorarzeile(CDbl("1"), CDbl("1.500"), CDbl("5.210"), CDbl("10.130"), CDbl("15.040"), CDbl("19.950"), CDbl("23.660")))
            .Add(New Honorarzeile(CDbl("2"), CDbl("3.000"), CDbl("8.740"), CDbl("16.880"), CDbl("25.010"), CDbl("33.150"), CDbl("38.890")))
            .Add(New Honorarzeile(CDbl("3"), CDbl("4.500"), CDbl("11.830"), CDbl("22.760"), CDbl("33.690"), CDbl("44.630"), CDbl("51.960")))
            .Add(New Honorarzeile(CDbl("4"), CDbl("6.000"), CDbl("14.480"), CDbl("27.750"), CDbl("41.020"), CDbl("54.300"), CDbl("62.780")))
            .Add(New Honorarzeile(CDbl("5"), CDbl("7.500"), CDbl("17.120"), CDbl("32.740"), CDbl("48.360"), CDbl("63.980"), CDbl("73.600")))
            ' The 6 ha row is the last that follows the 1500-per-hectare pattern in the first
            ' column, with 6 × 1500 = 9000.
            .Add(New Honorarzeile(CDbl("6"), CDbl("9.000"), CDbl("19.240"), CDbl("36.680"), CDbl("54.110"), CDbl("71.550"), CDbl("81.790")))
            ' Here the first column stops growing by 1500: 10330 − 9000 = 1330. That rules out
            ' computing the column as a multiple of the area.
            .Add(New Honorarzeile(CDbl("7"), CDbl("10.330"), CDbl("21.070"), CDbl("40.080"), CDbl("59.070"), CDbl("78.080"), CDbl("88.820")))
            .Add(New Honorarzeile(CDbl("8"), CDbl("11.320"), CDbl("22.850"), CDbl("43.430"), CDbl("64.020"), CDbl("84.600"), CDbl("96.130")))
            .Add(New Honorarzeile(CDbl("9"), CDbl("12.310"), CDbl("24.520"), CDbl("46.570"), CDbl("68.630"), CDbl("90.680"), CDbl("102.880")))
            .Add(New Honorarzeile(CDbl("10"), CDbl("13.300"), CDbl("26.180"), CDbl("49.710"), CDbl("73.230"), CDbl("96.750"), CDbl("109.630")))
            .Add(New Honorarzeile(CDbl("11"), CDbl("14.290"), CDbl("27.750"), CDbl("52.660"), CDbl("77.550"), CDbl("102.450"), CDbl("115.920")))
            .Add(New Honorarzeile(CDbl("12"), CDbl("15.280"), CDbl("29.140"), CDbl("55.220"), CDbl("81.310"), CDbl("107.400"), CDbl("121.260")))
            .Add(New Honorarzeile(CDbl("13"), CDbl("16.280"), CDbl("30.520"), CDbl("57.800"), CDbl("85.070"), CDbl("112.350"), CDbl("126.590")))
            .Add(New Honorarzeile(CDbl("14"), CDbl("17.150"), CDbl("32.160"), CDbl("60.900"), CDbl("89.630"), CDbl("118.360"), CDbl("133.360")))
            .Add(New Honorarzeile(CDbl("15"), CDbl("17.970"), CDbl("33.920"), CDbl("64.230"), CDbl("94.560"), CDbl("124.880"), CDbl("140.820")))
            .Add(New Honorarzeile(CDbl("16"), CDbl("18.800"), CDbl("35.680"), CDbl("67.580"), CDbl("99.500"), CDbl("131.410"), CDbl("148.290")))
            .Add(New Honorarzeile(CDbl("17"), CDbl("19.620"), CDbl("37.420"), CDbl("70.920"), CDbl("104.410"), CDbl("137.920"), CDbl("155.720")))
            .Add(New Honorarzeile(CDbl("18"), CDbl("20.450"), CDbl("39.190"), CDbl("74.270"), CDbl("109.370"), CDbl("144.450"), CDbl("163.190")))
            .Add(New Honorarzeile(CDbl("19"), CDbl("21.280"), CDbl("40.950"), CDbl("77.620"), CDbl("114.300"), CDbl("150.970"), CDbl("170.640")))
            ' At 20 ha the last amount is 178100 here, against 200000 in the 1996 row. This is a
            ' further example of the gap between the two sets.
            .Add(New Honorarzeile(CDbl("20"), CDbl("22.100"), CDbl("42.700"), CDbl("80.960"), CDbl("119.240"), CDbl("157.500"), CDbl("178.100")))
            .Add(New Honorarzeile(CDbl("21"), CDbl("22.930"), CDbl("44.330"), CDbl("84.080"), CDbl("123.820"), CDbl("163.570"), CDbl("184.970")))
            .Add(New Honorarzeile(CDbl("22"), CDbl("23.760"), CDbl("45.980"), CDbl("87.210"), CDbl("128.410"), CDbl("169.640"), CDbl("191.860")))
            .Add(New Honorarzeile(CDbl("23"), CDbl("24.560"), CDbl("47.610"), CDbl("90.320"), CDbl("133.010"), CDbl("175.720"), CDbl("198.770")))
            .Add(New Honorarzeile(CDbl("24"), CDbl("25.390"), CDbl("49.250"), CDbl("93.430"), CDbl("137.620"), CDbl("181.800"), CDbl("205.660")))
            .Add(New Honorarzeile(CDbl("25"), CDbl("26.230"), CDbl("50.900"), CDbl("96.550"), CDbl("142.230"), CDbl("187.880"), CDbl("212.550")))
            .Add(New Honorarzeile(CDbl("30"), CDbl("29.760"), CDbl("59.220"), CDbl("112.470"), CDbl("165.750"), CDbl("219.000"), CDbl("248.460")))
            .Add(New Honorarzeile(CDbl("35"), CDbl("32.970"), CDbl("67.380"), CDbl("128.170"), CDbl("188.970"), CDbl("249.760"), CDbl("284.170")))
            .Add(New Honorarzeile(CDbl("40"), CDbl("36.200"), CDbl("75.200"), CDbl("143.120"), CDbl("211.080"), CDbl("279.000"), CDbl("318.000")))
            .Add(New Honorarzeile(CDbl("45"), CDbl("39.420"), CDbl("82.400"), CDbl("156.960"), CDbl("231.480"), CDbl("306.000"), CDbl("348.980")))
            ' The 50 ha row has the round value 170000 in its third amount. This is a typed
            ' constant, not something derived from the 1996 row's 191050.
            .Add(New Honorarzeile(CDbl("50"), CDbl("42.650"), CDbl("89.250"), CDbl("170.000"), CDbl("250.750"), CDbl("331.500"), CDbl("378.100")))
            .Add(New Honorarzeile(CDbl("60"), CDbl("47.700"), CDbl("101.640"), CDbl("193.800"), CDbl("285.900"), CDbl("378.000"), CDbl("431.940")))
            .Add(New Honorarzeile(CDbl("70"), CDbl("52.080"), CDbl("112.420"), CDbl("214.480"), CDbl("316.470"), CDbl("418.530"), CDbl("478.870")))
            .Add(New Honorarzeile(CDbl("80"), CDbl("56.400"), CDbl("123.200"), CDbl("235.200"), CDbl("347.120"), CDbl("459.040"), CDbl("525.840")))
            .Add(New Honorarzeile(CDbl("90"), CDbl("60.480"), CDbl("134.280"), CDbl("256.410"), CDbl("378.540"), CDbl("500.670"), CDbl("574.470")))
            ' The last row at 100 ha closes this set with 626800. That is below the 1996 value of
            ' 703880 for the same area and column.
            .Add(New Honorarzeile(CDbl("100"), CDbl("64.500"), CDbl("146.000"), CDbl("279.100"), CDbl("412.200"), CDbl("545.300"), CDbl("626.800")))
        End With

        ' The table is added only after its phases, zones and all three rate sets are filled. It
        ' is complete by the time it joins mHonorartafeln.
        mHonorartafeln.Add(defaultTafel)

    End Sub

End Class
