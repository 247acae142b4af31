' Builds one fee table with index 3 and registers it in the shared list mHonorartafeln, which
' belongs to the partial class Honorarberechnung and is declared outside this file. AddTafel03
' creates a Honorartafel, gives it a single phase entry and the two zones N and S, and fills three
' row collections (Honorarzeilen2002, Honorarzeilen1996 and Honorarzeilen1991) from literal
' strings. Only after all three are filled is the table appended to the list. The method takes no
' input, returns nothing, and each call appends a newly built table object.
Partial Public Class Honorarberechnung

#Region "Tafeln"

#Region "HOAI2013 § 50"

    ''' <summary>
    ''' Every value is hard-coded, so changing a fee or a step means editing the literal rows below.
    ''' Only the final Add exposes the table to the rest of the class.
    ''' </summary>
    Private Sub AddTafel03()
        ' Tafelindex is set in the object initializer, so the table already carries index 3 before
        ' any rows are added or it is registered. The constructor arguments are passed as they
        ' stand: the section label "§ 34", the title "Wertermittlungen", "Wert", "Waehrung", two
        ' empty strings and True.
        Dim tafel As New Honorartafel("§ 34", "Wertermittlungen", "Wert", "Waehrung", "", "", True) With {.Tafelindex = 3}
        ' The table holds exactly one phase entry, and its label says there are no phases. Both
        ' numeric arguments are 100.
        tafel.Leistungsphasen.Add(New Leistungsphase("(keine Leistungsphasen)", 100, 100))
        ' The order of these Add calls fixes where each zone sits in the collection: N is first
        ' and S is second.
        With tafel.Zonen
            .Add(New Honorarzone("N"))
            .Add(New Honorarzone("S"))
        End With

        ' There are 37 rows in this set. Each row is a base value followed by four amounts. All
        ' numbers are strings in which dots group thousands, so "1.062" after "910" in the next
        ' column down means one thousand sixty-two, not a fraction. Rows are listed in ascending
        ' order of the base value.
        With tafel.Honorarzeilen2002
            ' The 2002 rows use the five-argument constructor, while the 1996 and 1991 rows pass
            ' two extra zero arguments. Unlike the older sets, this set starts at base 25.565
            ' instead of a round value.
            .Add(New Honorarzeile("25.565", "225", "291", "281", "435"))
            .Add(New Honorarzeile("50.000", "323", "394", "384", "537"))
            .Add(New Honorarzeile("75.000", "437", "537", "517", "733"))
            ' A worked reading of one row: base 100.000 carries 543, 664, 643 and 910. In every
            ' 2002 row the fourth amount is the largest of the four.
            .Add(New Honorarzeile("100.000", "543", "664", "643", "910"))
            .Add(New Honorarzeile("125.000", "639", "780", "755", "1.062"))
            .Add(New Honorarzeile("150.000", "725", "881", "856", "1.203"))
            .Add(New Honorarzeile("175.000", "767", "938", "912", "1.278"))
            .Add(New Honorarzeile("200.000", "860", "1.051", "1.017", "1.432"))
            .Add(New Honorarzeile("225.000", "929", "1.131", "1.095", "1.544"))
            .Add(New Honorarzeile("250.000", "977", "1.193", "1.157", "1.628"))
            .Add(New Honorarzeile("300.000", "1.071", "1.304", "1.264", "1.779"))
            .Add(New Honorarzeile("350.000", "1.149", "1.397", "1.356", "1.908"))
            .Add(New Honorarzeile("400.000", "1.207", "1.479", "1.425", "2.012"))
            .Add(New Honorarzeile("450.000", "1.266", "1.546", "1.490", "2.104"))
            .Add(New Honorarzeile("500.000", "1.318", "1.611", "1.559", "2.198"))
            .Add(New Honorarzeile("750.000", "1.563", "1.912", "1.847", "2.610"))
            .Add(New Honorarzeile("1.000.000", "1.776", "2.180", "2.104", "2.965"))
            .Add(New Honorarzeile("1.250.000", "1.981", "2.417", "2.336", "3.292"))
            .Add(New Honorarzeile("1.500.000", "2.164", "2.644", "2.548", "3.599"))
            .Add(New Honorarzeile("1.750.000", "2.357", "2.877", "2.780", "3.917"))
            .Add(New Honorarzeile("2.000.000", "2.510", "3.062", "2.956", "4.165"))
            .Add(New Honorarzeile("2.250.000", "2.671", "3.249", "3.150", "4.437"))
            .Add(New Honorarzeile("2.500.000", "2.856", "3.487", "3.382", "4.757"))
            .Add(New Honorarzeile("3.000.000", "3.152", "3.849", "3.724", "5.253"))
            .Add(New Honorarzeile("3.500.000", "3.450", "4.194", "4.079", "5.771"))
            .Add(New Honorarzeile("4.000.000", "3.729", "4.569", "4.410", "6.250"))
            .Add(New Honorarzeile("4.500.000", "4.082", "5.027", "4.837", "6.851"))
            .Add(New Honorarzeile("5.000.000", "4.348", "5.314", "5.148", "7.274"))
            .Add(New Honorarzeile("7.500.000", "5.706", "6.973", "6.762", "9.511"))
            .Add(New Honorarzeile("10.000.000", "7.071", "8.555", "8.242", "11.719"))
            .Add(New Honorarzeile("12.500.000", "8.340", "10.180", "9.903", "13.974"))
            .Add(New Honorarzeile("15.000.000", "9.369", "11.433", "10.980", "15.440"))
            .Add(New Honorarzeile("17.500.000", "10.547", "12.776", "12.386", "17.350"))
            .Add(New Honorarzeile("20.000.000", "11.268", "13.788", "13.368", "18.856"))
            .Add(New Honorarzeile("22.500.000", "12.328", "15.163", "14.692", "20.661"))
            .Add(New Honorarzeile("25.000.000", "13.443", "16.593", "16.068", "22.634"))
            ' This last row, with base 25.564.594, closes the 2002 set just above the 25.000.000
            ' row. It is the highest base value in this collection.
            .Add(New Honorarzeile("25.564.594", "13.692", "16.914", "16.377", "23.085"))
        End With

        ' There are 36 rows in the 1996 set, with bases from 50.000 to 50.000.000. The steps widen
        ' from 50.000 to 100.000 and later to 5.000.000 as the base grows. Each row passes 0, 0 as
        ' its last two arguments.
        With tafel.Honorarzeilen1996
            ' At base 50.000 this set gives 440, 570, 550 and 850. The 1991 row for the same base
            ' gives 420, 540, 520 and 810.
            .Add(New Honorarzeile("50.000", "440", "570", "550", "850", 0, 0))
            .Add(New Honorarzeile("100.000", "640", "780", "760", "1.060", 0, 0))
            .Add(New Honorarzeile("150.000", "870", "1.070", "1.030", "1.460", 0, 0))
            .Add(New Honorarzeile("200.000", "1.080", "1.320", "1.280", "1.810", 0, 0))
            .Add(New Honorarzeile("250.000", "1.270", "1.550", "1.500", "2.110", 0, 0))
            .Add(New Honorarzeile("300.000", "1.440", "1.750", "1.700", "2.390", 0, 0))
            .Add(New Honorarzeile("350.000", "1.510", "1.850", "1.800", "2.520", 0, 0))
            .Add(New Honorarzeile("400.000", "1.720", "2.100", "2.030", "2.860", 0, 0))
            .Add(New Honorarzeile("450.000", "1.840", "2.240", "2.170", "3.060", 0, 0))
            .Add(New Honorarzeile("500.000", "1.930", "2.360", "2.290", "3.220", 0, 0))
            .Add(New Honorarzeile("600.000", "2.120", "2.580", "2.500", "3.520", 0, 0))
            .Add(New Honorarzeile("700.000", "2.270", "2.760", "2.680", "3.770", 0, 0))
            .Add(New Honorarzeile("800.000", "2.380", "2.920", "2.810", "3.970", 0, 0))
            .Add(New Honorarzeile("900.000", "2.500", "3.050", "2.940", "4.150", 0, 0))
            .Add(New Honorarzeile("1.000.000", "2.600", "3.180", "3.080", "4.340", 0, 0))
            .Add(New Honorarzeile("1.500.000", "3.090", "3.780", "3.650", "5.160", 0, 0))
            .Add(New Honorarzeile("2.000.000", "3.510", "4.310", "4.160", "5.860", 0, 0))
            .Add(New Honorarzeile("2.500.000", "3.920", "4.780", "4.620", "6.510", 0, 0))
            .Add(New Honorarzeile("3.000.000", "4.280", "5.230", "5.040", "7.120", 0, 0))
            .Add(New Honorarzeile("3.500.000", "4.670", "5.700", "5.510", "7.760", 0, 0))
            .Add(New Honorarzeile("4.000.000", "4.960", "6.050", "5.840", "8.230", 0, 0))
            .Add(New Honorarzeile("4.500.000", "5.290", "6.430", "6.240", "8.790", 0, 0))
            .Add(New Honorarzeile("5.000.000", "5.670", "6.930", "6.720", "9.450", 0, 0))
            ' Above 5.000.000 the step becomes 1.000.000, up to base 10.000.000. After that it
            ' becomes 5.000.000.
            .Add(New Honorarzeile("6.000.000", "6.240", "7.620", "7.370", "10.400", 0, 0))
            .Add(New Honorarzeile("7.000.000", "6.840", "8.310", "8.090", "11.450", 0, 0))
            .Add(New Honorarzeile("8.000.000", "7.390", "9.070", "8.740", "12.390", 0, 0))
            .Add(New Honorarzeile("9.000.000", "8.130", "10.020", "9.640", "13.650", 0, 0))
            .Add(New Honorarzeile("10.000.000", "8.610", "10.500", "10.190", "14.390", 0, 0))
            .Add(New Honorarzeile("15.000.000", "11.340", "13.860", "13.440", "18.900", 0, 0))
            .Add(New Honorarzeile("20.000.000", "14.070", "17.010", "16.380", "23.310", 0, 0))
            .Add(New Honorarzeile("25.000.000", "16.590", "20.270", "19.740", "27.830", 0, 0))
            .Add(New Honorarzeile("30.000.000", "18.590", "22.680", "21.740", "30.560", 0, 0))
            .Add(New Honorarzeile("35.000.000", "21.000", "25.410", "24.680", "34.550", 0, 0))
            .Add(New Honorarzeile("40.000.000", "22.260", "27.300", "26.460", "37.380", 0, 0))
            .Add(New Honorarzeile("45.000.000", "24.570", "30.240", "29.300", "41.160", 0, 0))
            .Add(New Honorarzeile("50.000.000", "26.780", "33.080", "32.030", "45.150", 0, 0))
        End With

        ' The 1991 set uses the same 36 base values, in the same order, as the 1996 set. Only the
        ' amounts differ, and the same trailing 0, 0 arguments are passed.
        With tafel.Honorarzeilen1991
            .Add(New Honorarzeile("50.000", "420", "540", "520", "810", 0, 0))
            .Add(New Honorarzeile("100.000", "610", "740", "720", "1.010", 0, 0))
            .Add(New Honorarzeile("150.000", "830", "1.020", "980", "1.390", 0, 0))
            .Add(New Honorarzeile("200.000", "1.030", "1.260", "1.220", "1.720", 0, 0))
            .Add(New Honorarzeile("250.000", "1.210", "1.480", "1.430", "2.010", 0, 0))
            .Add(New Honorarzeile("300.000", "1.370", "1.670", "1.620", "2.280", 0, 0))
            .Add(New Honorarzeile("350.000", "1.440", "1.760", "1.710", "2.400", 0, 0))
            .Add(New Honorarzeile("400.000", "1.640", "2.000", "1.930", "2.720", 0, 0))
            .Add(New Honorarzeile("450.000", "1.750", "2.130", "2.070", "2.910", 0, 0))
            .Add(New Honorarzeile("500.000", "1.840", "2.250", "2.180", "3.070", 0, 0))
            .Add(New Honorarzeile("600.000", "2.020", "2.460", "2.380", "3.350", 0, 0))
            .Add(New Honorarzeile("700.000", "2.160", "2.630", "2.550", "3.590", 0, 0))
            .Add(New Honorarzeile("800.000", "2.270", "2.780", "2.680", "3.780", 0, 0))
            .Add(New Honorarzeile("900.000", "2.380", "2.900", "2.800", "3.950", 0, 0))
            .Add(New Honorarzeile("1.000.000", "2.480", "3.030", "2.930", "4.130", 0, 0))
            .Add(New Honorarzeile("1.500.000", "2.940", "3.600", "3.480", "4.910", 0, 0))
            .Add(New Honorarzeile("2.000.000", "3.340", "4.100", "3.960", "5.580", 0, 0))
            .Add(New Honorarzeile("2.500.000", "3.730", "4.550", "4.400", "6.200", 0, 0))
            .Add(New Honorarzeile("3.000.000", "4.080", "4.980", "4.800", "6.780", 0, 0))
            .Add(New Honorarzeile("3.500.000", "4.450", "5.430", "5.250", "7.390", 0, 0))
            .Add(New Honorarzeile("4.000.000", "4.720", "5.760", "5.560", "7.840", 0, 0))
            .Add(New Honorarzeile("4.500.000", "5.040", "6.120", "5.940", "8.370", 0, 0))
            .Add(New Honorarzeile("5.000.000", "5.400", "6.600", "6.400", "9.000", 0, 0))
            .Add(New Honorarzeile("6.000.000", "5.940", "7.260", "7.020", "9.900", 0, 0))
            .Add(New Honorarzeile("7.000.000", "6.510", "7.910", "7.700", "10.900", 0, 0))
            .Add(New Honorarzeile("8.000.000", "7.040", "8.640", "8.320", "11.800", 0, 0))
            .Add(New Honorarzeile("9.000.000", "7.740", "9.540", "9.180", "13.000", 0, 0))
            ' Amounts in this set are rounded to whole hundreds from base 5.000.000 upward. For
            ' example, base 10.000.000 gives 8.200, 10.000, 9.700 and 13.700.
            .Add(New Honorarzeile("10.000.000", "8.200", "10.000", "9.700", "13.700", 0, 0))
            .Add(New Honorarzeile("15.000.000", "10.800", "13.200", "12.800", "18.000", 0, 0))
            .Add(New Honorarzeile("20.000.000", "13.400", "16.200", "15.600", "22.200", 0, 0))
            .Add(New Honorarzeile("25.000.000", "15.800", "19.300", "18.800", "26.500", 0, 0))
            .Add(New Honorarzeile("30.000.000", "17.700", "21.600", "20.700", "29.100", 0, 0))
            .Add(New Honorarzeile("35.000.000", "20.000", "24.200", "23.500", "32.900", 0, 0))
            .Add(New Honorarzeile("40.000.000", "21.200", "26.000", "25.200", "35.600", 0, 0))
            .Add(New Honorarzeile("45.000.000", "23.400", "28.800", "27.900", "39.200", 0, 0))
            ' Base 50.000.000 is the highest base in the 1991 set. Its amounts are 25.500, 31.500,
            ' 30.500 and 43.000.
            .Add(New Honorarzeile("50.000.000", "25.500", "31.500", "30.500", "43.000", 0, 0))
        End With

        ' The table is appended only after all three row sets are complete. Anything that reads
        ' mHonorartafeln therefore never sees this table half filled.
        mHonorartafeln.Add(tafel)

    End Sub
#End Region '§ 50

#End Region 'Tafeln

End Class
