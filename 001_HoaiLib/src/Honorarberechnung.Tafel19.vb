' Builds fee table 19 of Honorarberechnung: a single Honorartafel with six service phases, five
' zones and five sets of fee rows, which is then appended to mHonorartafeln. AddTafel19 fills
' everything through nested With blocks on one local instance. Only after the last row is in does
' it hand the object to the shared collection, so that collection does not receive a partly filled
' table from this method. Each row pairs a cost value with six fee values, all written as strings.
' The 1996 and 1991 sets are identical, and the RifT and HIVKom sets both open with the last row
' of the 2002 set.
Option Explicit On
Option Infer Off

Partial Public Class Honorarberechnung

#Region "Tafel 19 - Vermessung Entwurfsvermessung"

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its one effect outside its own locals is the final
    ''' call to mHonorartafeln.Add with the freshly built table, so every call constructs and passes
    ''' a new object.
    ''' </summary>
    Private Sub AddTafel19()
        ' The seven constructor arguments are literal text plus a closing True, and their meaning
        ' is defined by Honorartafel. Because Option Infer Off is set, the local must carry its
        ' explicit As New type.
        Dim honorartafel As New Honorartafel("§ 99", "Vermessung", "Anrechenbare Kosten", _
                                             "Waehrung", "Entwurfsvermessung", "Bauvermessung", True)
        ' Tafelindex is assigned outside the constructor but before the table is added, so the
        ' index is already set when mHonorartafeln receives the object. The value 19 matches the
        ' method name and the region heading.
        honorartafel.Tafelindex = 19
        ' The outer With binds every later dotted member access to this one instance. The inner
        ' With blocks redirect the dot to each of its collections in turn, so the blocks must stay
        ' nested inside this one.
        With honorartafel
            ' Leistungsphasen
            With .Leistungsphasen
                ' Each phase carries two percentages, equal in every entry here. Down each column
                ' they add to 100: 3 + 15 + 52 + 15 + 5 + 10 = 100. Changing one share without
                ' offsetting another changes that total. Phases are appended in sequence, so list
                ' order is the order written.
                .Add(New Leistungsphase("Grundlagenermittlung", 3.0#, 3.0#))
                .Add(New Leistungsphase("Geodätisches Festpunktfeld", 15.0#, 15.0#))
                ' At 52 this is the largest single share, more than the other five phases together
                ' (48).
                .Add(New Leistungsphase("Vermessungstechnische Lage- und Höhenpläne", 52.0#, 52.0#))
                .Add(New Leistungsphase("Absteckunterlagen", 15.0#, 15.0#))
                .Add(New Leistungsphase("Absteckung für Entwurf", 5.0#, 5.0#))
                .Add(New Leistungsphase("Geländeschnitte", 10.0#, 10.0#))
            End With
            ' Zonen
            With .Zonen
                ' Five zones named by Roman numerals are added in ascending order. Each fee row
                ' below carries six fee values, one more than this zone count.
                .Add(New Honorarzone("I"))
                .Add(New Honorarzone("II"))
                .Add(New Honorarzone("III"))
                .Add(New Honorarzone("IV"))
                .Add(New Honorarzone("V"))
            End With
            ' Honorarzeilen 2002
            With .Honorarzeilen2002
                ' Rows are added in ascending order of their first argument, and the six fees
                ' follow it. Values are strings with dots grouping thousands. That is the only
                ' reading under which "1.000.000" is a number, so whatever parses them has to
                ' treat the dot that way. Within a row the fees climb in equal or near-equal
                ' steps, e.g. 2.403 - 2.045 = 358, 2.761 - 2.403 = 358, 3.835 - 3.477 = 358.
                .Add(New Honorarzeile("51.129", "2.045", "2.403", "2.761", _
                                      "3.119", "3.477", "3.835"))
                ' Spacing widens through this set: 50.000 steps up to 500.000, then 250.000 up to
                ' 1.000.000, then 500.000 up to 5.000.000, then 2.500.000. For example, a cost of
                ' 125.000 lies between the 100.000 and 150.000 rows.
                .Add(New Honorarzeile("100.000", "3.023", "3.478", "3.934", _
                                      "4.390", "4.845", "5.301"))
                .Add(New Honorarzeile("150.000", "3.927", "4.483", "5.038", _
                                      "5.594", "6.150", "6.705"))
                ' Steps within this row alternate rather than stay equal: 5.296 - 4.687 = 609,
                ' then 5.952 - 5.296 = 656. As in the other rows, the six fees still increase from
                ' left to right.
                .Add(New Honorarzeile("200.000", "4.687", "5.296", "5.952", _
                                      "6.561", "7.217", "7.826"))
                .Add(New Honorarzeile("250.000", "5.346", "6.051", "6.761", _
                                      "7.465", "8.176", "8.880"))
                .Add(New Honorarzeile("300.000", "5.952", "6.712", "7.472", _
                                      "8.232", "8.993", "9.753"))
                .Add(New Honorarzeile("350.000", "6.552", "7.362", "8.215", _
                                      "9.026", "9.879", "10.689"))
                .Add(New Honorarzeile("400.000", "7.152", "8.054", "8.923", _
                                      "9.826", "10.695", "11.597"))
                .Add(New Honorarzeile("450.000", "7.752", "8.713", "9.664", _
                                      "10.585", "11.536", "12.497"))
                .Add(New Honorarzeile("500.000", "8.352", "9.363", "10.375", _
                                      "11.375", "12.386", "13.397"))
                .Add(New Honorarzeile("750.000", "10.302", "11.515", "12.729", _
                                      "13.942", "15.156", "16.369"))
                .Add(New Honorarzeile("1.000.000", "12.295", "13.615", "15.029", _
                                      "16.442", "17.856", "19.269"))
                ' From here up to 7.500.000, the first fee rises by 3.800 for each 500.000 of cost
                ' (16.104, 19.904, 23.704 ... 42.704 at 5.000.000). The 2.500.000 step to
                ' 7.500.000 adds 5 × 3.800 = 19.000, giving 61.704. The last fee rises by 5.800
                ' per 500.000 over the same span.
                .Add(New Honorarzeile("1.500.000", "16.104", "17.815", "19.629", _
                                      "21.442", "23.256", "25.069"))
                .Add(New Honorarzeile("2.000.000", "19.904", "22.015", "24.229", _
                                      "26.442", "28.656", "30.869"))
                .Add(New Honorarzeile("2.500.000", "23.704", "26.215", "28.829", _
                                      "31.442", "34.056", "36.669"))
                .Add(New Honorarzeile("3.000.000", "27.504", "30.415", "33.429", _
                                      "36.442", "39.456", "42.469"))
                .Add(New Honorarzeile("3.500.000", "31.304", "34.615", "38.029", _
                                      "41.442", "44.856", "48.269"))
                .Add(New Honorarzeile("4.000.000", "35.104", "38.815", "42.629", _
                                      "46.442", "50.256", "54.069"))
                .Add(New Honorarzeile("4.500.000", "38.904", "43.015", "47.229", _
                                      "51.442", "55.656", "59.869"))
                .Add(New Honorarzeile("5.000.000", "42.704", "47.215", "51.829", _
                                      "56.442", "61.056", "65.669"))
                .Add(New Honorarzeile("7.500.000", "61.704", "68.215", "74.829", _
                                      "81.442", "88.056", "94.669"))
                .Add(New Honorarzeile("10.000.000", "80.611", "89.215", "97.829", _
                                      "106.442", "115.056", "123.669"))
                ' This last 2002 row sits at 10.225.838. The RifT and HIVKom sets open with this
                ' exact row, fees 82.318 to 126.289, so the three sets meet at one point. An edit
                ' here would have to be repeated in both of them to keep that join matching.
                .Add(New Honorarzeile("10.225.838", "82.318", "91.112", "99.906", _
                                      "108.701", "117.495", "126.289"))

            End With
            ' Honorarzeilen 1996
            With .Honorarzeilen1996
                ' This set starts at 100.000 and runs to 20.000.000. Spacing is 100.000 up to
                ' 1.000.000, then 500.000, then 1.000.000 up to 10.000.000, then 5.000.000. Fees
                ' are rounded to hundreds and step evenly here, 4.000 to 7.500 in steps of 700.
                .Add(New Honorarzeile("100.000", "4.000", "4.700", "5.400", _
                                       "6.100", "6.800", "7.500"))
                .Add(New Honorarzeile("200.000", "6.000", "6.900", "7.800", _
                                       "8.700", "9.600", "10.500"))
                .Add(New Honorarzeile("300.000", "7.800", "8.900", "10.000", _
                                       "11.100", "12.200", "13.300"))
                .Add(New Honorarzeile("400.000", "9.300", "10.500", "11.800", _
                                       "13.000", "14.300", "15.500"))
                .Add(New Honorarzeile("500.000", "10.600", "12.000", "13.400", _
                                       "14.800", "16.200", "17.600"))
                .Add(New Honorarzeile("600.000", "11.800", "13.300", "14.800", _
                                       "16.300", "17.800", "19.300"))
                .Add(New Honorarzeile("700.000", "13.000", "14.600", "16.300", _
                                       "17.900", "19.600", "21.200"))
                .Add(New Honorarzeile("800.000", "14.200", "16.000", "17.700", _
                                       "19.500", "21.200", "23.000"))
                .Add(New Honorarzeile("900.000", "15.400", "17.300", "19.200", _
                                       "21.000", "22.900", "24.800"))
                ' At 1.000.000 the fees step by exactly 2.000, from 16.600 to 26.600.
                .Add(New Honorarzeile("1.000.000", "16.600", "18.600", "20.600", _
                                       "22.600", "24.600", "26.600"))
                .Add(New Honorarzeile("1.500.000", "20.400", "22.800", "25.200", _
                                       "27.600", "30.000", "32.400"))
                .Add(New Honorarzeile("2.000.000", "24.400", "27.000", "29.800", _
                                       "32.600", "35.400", "38.200"))
                ' From 3.000.000 to 15.000.000 the first fee rises by 7.600 for each 1.000.000 of
                ' cost (32.000, 39.600, 47.200 ... 85.200 at 10.000.000). The 5.000.000 step to
                ' 15.000.000 gives 85.200 + 5 × 7.600 = 123.200.
                .Add(New Honorarzeile("3.000.000", "32.000", "35.400", "39.000", _
                                       "42.600", "46.200", "49.800"))
                .Add(New Honorarzeile("4.000.000", "39.600", "43.800", "48.200", _
                                 "52.600", "57.000", "61.400"))
                .Add(New Honorarzeile("5.000.000", "47.200", "52.200", "57.400", _
                                     "62.600", "67.800", "73.000"))
                .Add(New Honorarzeile("6.000.000", "54.800", "60.600", "66.600", _
                                             "72.600", "78.600", "84.600"))
                .Add(New Honorarzeile("7.000.000", "62.400", "69.000", "75.800", _
                                             "82.600", "89.400", "96.200"))
                .Add(New Honorarzeile("8.000.000", "70.000", "77.400", "85.000", _
                                     "92.600", "100.200", "107.800"))
                .Add(New Honorarzeile("9.000.000", "77.600", "85.800", "94.200", _
                                     "102.600", "111.000", "119.400"))
                .Add(New Honorarzeile("10.000.000", "85.200", "94.200", "103.400", _
                                     "112.600", "121.800", "131.000"))
                .Add(New Honorarzeile("15.000.000", "123.200", "136.200", "149.400", _
                                     "162.600", "175.800", "189.000"))
                ' This top row of the set is at 20.000.000. The set has no rows above it, unlike
                ' the RifT set, which reaches 500.000.000.
                .Add(New Honorarzeile("20.000.000", "161.000", "178.200", "195.400", _
                                     "212.600", "229.800", "247.000"))
            End With
            ' Honorarzeilen 1991
            With .Honorarzeilen1991
                ' This set matches the 1996 set row for row: 22 rows from 100.000 to 20.000.000
                ' with the same fees. The two are separate literal copies, so an edit to one does
                ' not reach the other.
                .Add(New Honorarzeile("100.000", "4.000", "4.700", "5.400", _
                                       "6.100", "6.800", "7.500"))
                .Add(New Honorarzeile("200.000", "6.000", "6.900", "7.800", _
                                       "8.700", "9.600", "10.500"))
                .Add(New Honorarzeile("300.000", "7.800", "8.900", "10.000", _
                                       "11.100", "12.200", "13.300"))
                .Add(New Honorarzeile("400.000", "9.300", "10.500", "11.800", _
                                       "13.000", "14.300", "15.500"))
                .Add(New Honorarzeile("500.000", "10.600", "12.000", "13.400", _
                                       "14.800", "16.200", "17.600"))
                .Add(New Honorarzeile("600.000", "11.800", "13.300", "14.800", _
                                       "16.300", "17.800", "19.300"))
                .Add(New Honorarzeile("700.000", "13.000", "14.600", "16.300", _
                                       "17.900", "19.600", "21.200"))
                .Add(New Honorarzeile("800.000", "14.200", "16.000", "17.700", _
                                       "19.500", "21.200", "23.000"))
                .Add(New Honorarzeile("900.000", "15.400", "17.300", "19.200", _
                                       "21.000", "22.900", "24.800"))
                .Add(New Honorarzeile("1.000.000", "16.600", "18.600", "20.600", _
                                       "22.600", "24.600", "26.600"))
                ' Like the 1996 row at 1.500.000, these fees run 20.400 to 32.400 in steps of
                ' 2.400.
                .Add(New Honorarzeile("1.500.000", "20.400", "22.800", "25.200", _
                                       "27.600", "30.000", "32.400"))
                .Add(New Honorarzeile("2.000.000", "24.400", "27.000", "29.800", _
                                       "32.600", "35.400", "38.200"))
                .Add(New Honorarzeile("3.000.000", "32.000", "35.400", "39.000", _
                                       "42.600", "46.200", "49.800"))
                .Add(New Honorarzeile("4.000.000", "39.600", "43.800", "48.200", _
                                 "52.600", "57.000", "61.400"))
                .Add(New Honorarzeile("5.000.000", "47.200", "52.200", "57.400", _
                                     "62.600", "67.800", "73.000"))
                .Add(New Honorarzeile("6.000.000", "54.800", "60.600", "66.600", _
                                             "72.600", "78.600", "84.600"))
                .Add(New Honorarzeile("7.000.000", "62.400", "69.000", "75.800", _
                                             "82.600", "89.400", "96.200"))
                .Add(New Honorarzeile("8.000.000", "70.000", "77.400", "85.000", _
                                     "92.600", "100.200", "107.800"))
                .Add(New Honorarzeile("9.000.000", "77.600", "85.800", "94.200", _
                                     "102.600", "111.000", "119.400"))
                .Add(New Honorarzeile("10.000.000", "85.200", "94.200", "103.400", _
                                     "112.600", "121.800", "131.000"))
                .Add(New Honorarzeile("15.000.000", "123.200", "136.200", "149.400", _
                                     "162.600", "175.800", "189.000"))
                .Add(New Honorarzeile("20.000.000", "161.000", "178.200", "195.400", _
                                     "212.600", "229.800", "247.000"))
            End With
            ' Honorarzeilen RifT

            With .HonorarzeilenRifT
                ' This set picks up at 10.225.838 with the same row that ends the 2002 set, and
                ' continues to 500.000.000 in widening steps. From 15.000.000 it moves in
                ' 5.000.000 steps up to 75.000.000, then in steps of 25.000.000, 50.000.000 and
                ' 100.000.000.
                .Add(New Honorarzeile("10.225.838", "82.318", "91.112", "99.906", _
                            "108.701", "117.495", "126.289"))
                ' Fees at this cost step mostly by 11.372 (117.943 - 106.571, 129.315 - 117.943,
                ' 140.687 - 129.315). The final step is 163.480 - 152.059 = 11.421.
                .Add(New Honorarzeile("15.000.000", "106.571", "117.943", "129.315", _
                            "140.687", "152.059", "163.480"))
                .Add(New Honorarzeile("20.000.000", "129.453", "143.293", "157.132", _
                            "170.925", "184.764", "198.608"))
                .Add(New Honorarzeile("25.000.000", "150.561", "166.624", "182.731", _
                            "198.787", "214.895", "230.956"))
                .Add(New Honorarzeile("30.000.000", "170.314", "188.488", "206.711", _
                            "224.884", "243.065", "261.281"))
                .Add(New Honorarzeile("35.000.000", "189.006", "209.193", "229.388", _
                            "249.618", "269.804", "289.998"))
                .Add(New Honorarzeile("40.000.000", "206.883", "228.986", "251.088", _
                            "273.199", "295.302", "317.404"))
                .Add(New Honorarzeile("45.000.000", "224.019", "247.980", "271.901", _
                            "295.821", "319.782", "343.703"))
                .Add(New Honorarzeile("50.000.000", "240.580", "266.272", "291.993", _
                            "317.673", "343.365", "369.086"))
                ' At 55.000.000 the fees run from 256.604 to 393.628, still rising with cost as in
                ' every earlier row of the set.
                .Add(New Honorarzeile("55.000.000", "256.604", "283.997", "311.401", _
                            "338.831", "366.224", "393.628"))
                .Add(New Honorarzeile("60.000.000", "272.128", "301.221", "330.275", _
                            "359.343", "388.435", "417.489"))
                .Add(New Honorarzeile("65.000.000", "287.273", "317.956", "348.660", _
                            "379.328", "410.011", "440.716"))
                .Add(New Honorarzeile("70.000.000", "302.041", "334.274", "366.557", _
                            "398.825", "431.093", "463.342"))
                .Add(New Honorarzeile("75.000.000", "316.452", "350.235", "384.068", _
                            "417.867", "451.667", "485.484"))
                .Add(New Honorarzeile("100.000.000", "384.176", "425.196", "466.221", _
                            "507.287", "548.306", "589.378"))
                .Add(New Honorarzeile("150.000.000", "505.136", "559.075", "613.063", _
                            "667.007", "720.994", "774.937"))
                .Add(New Honorarzeile("200.000.000", "613.689", "679.267", "744.803", _
                            "810.381", "875.963", "941.495"))
                ' From this row on, some fees pass one million and carry two thousands separators,
                ' e.g. "1.018.706".
                .Add(New Honorarzeile("250.000.000", "713.703", "789.966", "866.179", _
                            "942.443", "1.018.706", "1.094.919"))
                .Add(New Honorarzeile("300.000.000", "807.364", "893.607", "979.887", _
                            "1.066.130", "1.152.373", "1.238.654"))
                .Add(New Honorarzeile("400.000.000", "980.398", "1.085.136", "1.189.879", _
                            "1.294.616", "1.399.354", "1.504.097"))
                ' The top RifT row is at 500.000.000, five times the top cost of the HIVKom set.
                .Add(New Honorarzeile("500.000.000", "1.140.173", "1.261.946", "1.383.764", _
                            "1.505.583", "1.627.402", "1.749.175"))
            End With

            ' This set also opens at 10.225.838 with the end row of the 2002 set, but it stops at
            ' 100.000.000. It moves in 500.000 steps up to 20.000.000 and 2.500.000 steps after
            ' that. Over their shared range it has many more rows than the RifT set.
            With .HonorarzeilenHIVKom
                .Add(New Honorarzeile("10.225.838", "82.318", "91.112", "99.906", _
                            "108.701", "117.495", "126.289"))
                .Add(New Honorarzeile("10.500.000", "83.802", "92.754", "101.707", _
                            "110.660", "119.613", "128.565"))
                .Add(New Honorarzeile("11.000.000", "86.475", "95.713", "104.952", _
                            "114.191", "123.429", "132.667"))
                .Add(New Honorarzeile("11.500.000", "89.110", "98.629", "108.149", _
                            "117.670", "127.189", "136.709"))
                .Add(New Honorarzeile("12.000.000", "91.707", "101.504", "111.302", _
                            "121.100", "130.897", "140.694"))
                .Add(New Honorarzeile("12.500.000", "94.270", "104.341", "114.412", _
                            "124.484", "134.554", "144.625"))
                .Add(New Honorarzeile("13.000.000", "96.800", "107.141", "117.482", _
                            "127.824", "138.165", "148.506"))
                .Add(New Honorarzeile("13.500.000", "99.298", "109.906", "120.513", _
                            "131.123", "141.731", "152.338"))
                .Add(New Honorarzeile("14.000.000", "101.766", "112.637", "123.509", _
                            "134.382", "145.254", "156.125"))
                .Add(New Honorarzeile("14.500.000", "104.206", "115.338", "126.470", _
                            "137.604", "148.736", "159.868"))
                ' Rows at the same cost differ slightly from the RifT set. At 15.000.000 the first
                ' fee is 106.618 here against 106.571 there, so the two sets cannot stand in for
                ' each other.
                .Add(New Honorarzeile("15.000.000", "106.618", "118.008", "129.398", _
                            "140.789", "152.179", "163.569"))
                .Add(New Honorarzeile("15.500.000", "109.005", "120.650", "132.295", _
                            "143.941", "155.586", "167.231"))
                .Add(New Honorarzeile("16.000.000", "111.366", "123.264", "135.161", _
                            "147.059", "158.957", "170.854"))
                .Add(New Honorarzeile("16.500.000", "113.704", "125.851", "137.998", _
                            "150.146", "162.293", "174.440"))
                .Add(New Honorarzeile("17.000.000", "116.019", "128.413", "140.808", _
                            "153.203", "165.598", "177.992"))
                .Add(New Honorarzeile("17.500.000", "118.312", "130.951", "143.590", _
                            "156.231", "168.870", "181.510"))
                .Add(New Honorarzeile("18.000.000", "120.584", "133.466", "146.348", _
                            "159.231", "172.113", "184.995"))
                .Add(New Honorarzeile("18.500.000", "122.835", "135.957", "149.080", _
                            "162.204", "175.326", "188.449"))
                .Add(New Honorarzeile("19.000.000", "125.067", "138.427", "151.788", _
                            "165.151", "178.511", "191.872"))
                .Add(New Honorarzeile("19.500.000", "127.279", "140.876", "154.474", _
                            "168.072", "181.670", "195.267"))
                ' At 20.000.000 the first fee is 129.473, against 129.453 in the RifT row for the
                ' same cost.
                .Add(New Honorarzeile("20.000.000", "129.473", "143.305", "157.137", _
                            "170.970", "184.801", "198.633"))
                ' The step widens from 500.000 to 2.500.000 here, so a cost of 21.000.000 lies
                ' between the 20.000.000 and 22.500.000 rows.
                .Add(New Honorarzeile("22.500.000", "140.189", "155.166", "170.142", _
                            "185.120", "200.097", "215.073"))
                .Add(New Honorarzeile("25.000.000", "150.525", "166.605", "182.686", _
                            "198.768", "214.848", "230.929"))
                .Add(New Honorarzeile("27.500.000", "160.529", "177.678", "194.827", _
                            "211.978", "229.128", "246.277"))
                .Add(New Honorarzeile("30.000.000", "170.241", "188.428", "206.615", _
                            "224.804", "242.991", "261.177"))
                .Add(New Honorarzeile("32.500.000", "179.694", "198.891", "218.087", _
                            "237.286", "256.483", "275.680"))
                .Add(New Honorarzeile("35.000.000", "188.913", "209.095", "229.276", _
                            "249.460", "269.642", "289.823"))
                .Add(New Honorarzeile("37.500.000", "197.921", "219.065", "240.209", _
                            "261.355", "282.499", "303.642"))
                .Add(New Honorarzeile("40.000.000", "206.735", "228.821", "250.906", _
                            "272.994", "295.080", "317.165"))
                .Add(New Honorarzeile("42.500.000", "215.372", "238.381", "261.389", _
                            "284.400", "307.408", "330.416"))
                .Add(New Honorarzeile("45.000.000", "223.846", "247.759", "271.673", _
                            "295.589", "319.502", "343.416"))
                .Add(New Honorarzeile("47.500.000", "232.168", "256.970", "281.773", _
                            "306.578", "331.380", "356.183"))
                .Add(New Honorarzeile("50.000.000", "240.349", "266.025", "291.701", _
                            "317.380", "343.057", "368.733"))
                .Add(New Honorarzeile("52.500.000", "248.397", "274.934", "301.470", _
                            "328.009", "354.545", "381.081"))
                .Add(New Honorarzeile("55.000.000", "256.323", "283.705", "311.088", _
                            "338.474", "365.857", "393.240"))
                .Add(New Honorarzeile("57.500.000", "264.132", "292.349", "320.566", _
                            "348.786", "377.003", "405.220"))
                .Add(New Honorarzeile("60.000.000", "271.831", "300.871", "329.910", _
                            "358.953", "387.993", "417.032"))
                .Add(New Honorarzeile("62.500.000", "279.427", "309.278", "339.129", _
                            "368.983", "398.835", "428.686"))
                .Add(New Honorarzeile("65.000.000", "286.925", "317.577", "348.229", _
                            "378.884", "409.536", "440.188"))
                .Add(New Honorarzeile("67.500.000", "294.329", "325.772", "357.215", _
                            "388.662", "420.105", "451.548"))
                .Add(New Honorarzeile("70.000.000", "301.645", "333.870", "366.095", _
                            "398.323", "430.548", "462.772"))
                .Add(New Honorarzeile("72.500.000", "308.877", "341.874", "374.871", _
                            "407.872", "440.870", "473.867"))
                .Add(New Honorarzeile("75.000.000", "316.028", "349.789", "383.550", _
                            "417.315", "451.077", "484.838"))
                .Add(New Honorarzeile("77.500.000", "323.102", "357.619", "392.136", _
                            "426.657", "461.174", "495.690"))
                .Add(New Honorarzeile("80.000.000", "330.102", "365.367", "400.632", _
                            "435.901", "471.165", "506.430"))
                .Add(New Honorarzeile("82.500.000", "337.032", "373.037", "409.042", _
                            "445.051", "481.056", "517.061"))
                .Add(New Honorarzeile("85.000.000", "343.894", "380.632", "417.370", _
                            "454.112", "490.850", "527.588"))
                .Add(New Honorarzeile("87.500.000", "350.690", "388.154", "425.618", _
                            "463.087", "500.551", "538.015"))
                .Add(New Honorarzeile("90.000.000", "357.424", "395.607", "433.790", _
                            "471.978", "510.162", "548.345"))
                .Add(New Honorarzeile("92.500.000", "364.097", "402.993", "441.889", _
                            "480.790", "519.686", "558.583"))
                .Add(New Honorarzeile("95.000.000", "370.711", "410.314", "449.917", _
                            "489.525", "529.128", "568.731"))
                .Add(New Honorarzeile("97.500.000", "377.270", "417.573", "457.877", _
                            "498.185", "538.489", "578.792"))
                ' This last HIVKom row is at 100.000.000. Its first fee, 383.774, is just below
                ' the 384.176 of the RifT row for the same cost.
                .Add(New Honorarzeile("100.000.000", "383.774", "424.772", "465.771", _
                            "506.774", "547.772", "588.771"))
            End With

        End With
        ' This is the only step with an effect outside the method. The finished table is appended
        ' after the phase list, the zone list and all five row sets are filled. Moving this line
        ' earlier would pass the collection an object that is still being built.
        mHonorartafeln.Add(honorartafel)
    End Sub

#End Region

End Class
