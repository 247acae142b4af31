' Builds a single fee table with a fixed index of 6 and appends it to the class's shared list
' mHonorartafeln. The steps run in order: set up the header, the phase list and the zones, then
' fill two separately stored row sets before appending. Each row holds an area value followed by
' four increasing amounts and two zeros. All numbers are written as strings with "." as the digit
' group separator and "," as the decimal separator, and CDbl reads them using the current culture.
Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class Honorarberechnung

#Region "Methoden für das Hinzufügen der Honorartafeln"


    ''' <summary>
    ''' Builds the table in full before adding it, so mHonorartafeln never holds a half-filled
    ''' entry; nothing here checks for an existing entry, so a second call would add a second table
    ''' with the same Tafelindex.
    ''' </summary>
    Private Sub AddTafel2013_06()

        ' Tafelindex is set in the object initializer, so the value 6 is in place before the table
        ' reaches the shared list.
        Dim tafel As Honorartafel = New Honorartafel("§ 31", "Landschaftspflegerische Begleitpläne", "Fläche", " ha", "", "", True) With {.Tafelindex = 6}

        ' The two numbers in each phase are equal, and each column adds up to 100 (3 + 37 + 50 +
        ' 10).
        With tafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln und Bewerten der Planungsgrundlagen", 37, 37))
            .Add(New Leistungsphase("Vorläufige Fassung", 50, 50))
            .Add(New Leistungsphase("Abgestimmte Fassung", 10, 10))
        End With

        ' Three zones are added here, while each row below carries four amounts; the rows are
        ' therefore not laid out one amount per zone.
        With tafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        ' The area values in this set rise from 6 to 4.000, and within each row the four amounts
        ' increase from left to right; code that searches or interpolates between rows relies on
        ' this order.
        With tafel.Honorarzeilen2013

            ' For CDbl("5.324") to give 5324, the current culture must use "." as a digit group
            ' separator; under a culture where "." is the decimal point the same string gives
            ' 5.324, and every amount shrinks by a factor of 1000.
            .Add(New Honorarzeile(CDbl("6"), CDbl("5.324"), CDbl("6.189"), CDbl("7.121"), CDbl("7.986"), 0, 0))
            .Add(New Honorarzeile(CDbl("8"), CDbl("6.130"), CDbl("7.126"), CDbl("8.199"), CDbl("9.195"), 0, 0))
            .Add(New Honorarzeile(CDbl("12"), CDbl("7.600"), CDbl("8.836"), CDbl("10.166"), CDbl("11.401"), 0, 0))
            .Add(New Honorarzeile(CDbl("16"), CDbl("8.947"), CDbl("10.401"), CDbl("11.966"), CDbl("13.420"), 0, 0))
            .Add(New Honorarzeile(CDbl("20"), CDbl("10.207"), CDbl("11.866"), CDbl("13.652"), CDbl("15.311"), 0, 0))
            .Add(New Honorarzeile(CDbl("40"), CDbl("15.755"), CDbl("18.315"), CDbl("21.072"), CDbl("23.632"), 0, 0))
            .Add(New Honorarzeile(CDbl("100"), CDbl("29.126"), CDbl("33.859"), CDbl("38.956"), CDbl("43.689"), 0, 0))
            .Add(New Honorarzeile(CDbl("200"), CDbl("47.180"), CDbl("54.846"), CDbl("63.103"), CDbl("70.769"), 0, 0))
            .Add(New Honorarzeile(CDbl("300"), CDbl("62.748"), CDbl("72.944"), CDbl("83.925"), CDbl("94.121"), 0, 0))
            .Add(New Honorarzeile(CDbl("400"), CDbl("76.829"), CDbl("89.314"), CDbl("102.759"), CDbl("115.244"), 0, 0))
            .Add(New Honorarzeile(CDbl("500"), CDbl("89.855"), CDbl("104.456"), CDbl("120.181"), CDbl("134.782"), 0, 0))
            .Add(New Honorarzeile(CDbl("600"), CDbl("102.062"), CDbl("118.647"), CDbl("136.508"), CDbl("153.093"), 0, 0))
            .Add(New Honorarzeile(CDbl("700"), CDbl("113.602"), CDbl("132.062"), CDbl("151.942"), CDbl("170.402"), 0, 0))
            .Add(New Honorarzeile(CDbl("800"), CDbl("124.575"), CDbl("144.819"), CDbl("166.620"), CDbl("186.863"), 0, 0))
            ' The step between area values widens from 100 to 400 here (800 to 1.200), so a value
            ' between these rows falls in a wider interval.
            .Add(New Honorarzeile(CDbl("1.200"), CDbl("167.729"), CDbl("194.985"), CDbl("224.338"), CDbl("251.594"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.600"), CDbl("207.279"), CDbl("240.961"), CDbl("277.235"), CDbl("310.918"), 0, 0))
            .Add(New Honorarzeile(CDbl("2.000"), CDbl("244.349"), CDbl("284.056"), CDbl("326.817"), CDbl("366.524"), 0, 0))
            .Add(New Honorarzeile(CDbl("2.400"), CDbl("279.559"), CDbl("324.987"), CDbl("373.910"), CDbl("419.338"), 0, 0))
            .Add(New Honorarzeile(CDbl("3.200"), CDbl("343.814"), CDbl("399.683"), CDbl("459.851"), CDbl("515.720"), 0, 0))
            .Add(New Honorarzeile(CDbl("4.000"), CDbl("400.847"), CDbl("465.985"), CDbl("536.133"), CDbl("601.270"), 0, 0))
        End With


        ' This second set shares its amounts with the set above at four times the area value. For
        ' example, 1,5 here carries 5.324, the same as 6 above; 10 carries 15.755, the same as 40;
        ' and 1.000 carries 400.847, the same as 4.000. Rows such as 6, 8 and 700 have no such
        ' counterpart and bring new amounts, and the set runs on to 10.000.
        With tafel.Honorarzeilen2013AHO

            ' "1,5" uses a comma as the decimal separator and gives 1.5 only under a culture where
            ' "," is the decimal mark; this is the only fractional area value in either set.
            .Add(New Honorarzeile(CDbl("1,5"), CDbl("5.324"), CDbl("6.189"), CDbl("7.121"), CDbl("7.986"), 0, 0))
            .Add(New Honorarzeile(CDbl("2"), CDbl("6.130"), CDbl("7.126"), CDbl("8.199"), CDbl("9.195"), 0, 0))
            .Add(New Honorarzeile(CDbl("3"), CDbl("7.600"), CDbl("8.836"), CDbl("10.166"), CDbl("11.401"), 0, 0))
            .Add(New Honorarzeile(CDbl("4"), CDbl("8.947"), CDbl("10.401"), CDbl("11.966"), CDbl("13.420"), 0, 0))
            .Add(New Honorarzeile(CDbl("5"), CDbl("10.207"), CDbl("11.866"), CDbl("13.652"), CDbl("15.311"), 0, 0))
            .Add(New Honorarzeile(CDbl("6"), CDbl("11.403"), CDbl("13.256"), CDbl("15.252"), CDbl("17.105"), 0, 0))
            .Add(New Honorarzeile(CDbl("8"), CDbl("13.651"), CDbl("15.869"), CDbl("18.258"), CDbl("20.477"), 0, 0))
            .Add(New Honorarzeile(CDbl("10"), CDbl("15.755"), CDbl("18.315"), CDbl("21.072"), CDbl("23.632"), 0, 0))
            .Add(New Honorarzeile(CDbl("12"), CDbl("17.750"), CDbl("20.634"), CDbl("23.741"), CDbl("26.625"), 0, 0))
            .Add(New Honorarzeile(CDbl("16"), CDbl("21.497"), CDbl("24.990"), CDbl("28.752"), CDbl("32.245"), 0, 0))
            .Add(New Honorarzeile(CDbl("20"), CDbl("25.000"), CDbl("29.063"), CDbl("33.438"), CDbl("37.500"), 0, 0))
            .Add(New Honorarzeile(CDbl("40"), CDbl("40.354"), CDbl("46.912"), CDbl("53.974"), CDbl("60.531"), 0, 0))
            .Add(New Honorarzeile(CDbl("100"), CDbl("76.829"), CDbl("89.314"), CDbl("102.759"), CDbl("115.244"), 0, 0))
            .Add(New Honorarzeile(CDbl("200"), CDbl("124.575"), CDbl("144.819"), CDbl("166.620"), CDbl("186.863"), 0, 0))
            .Add(New Honorarzeile(CDbl("300"), CDbl("167.729"), CDbl("194.985"), CDbl("224.338"), CDbl("251.594"), 0, 0))
            .Add(New Honorarzeile(CDbl("400"), CDbl("207.279"), CDbl("240.961"), CDbl("277.235"), CDbl("310.918"), 0, 0))
            .Add(New Honorarzeile(CDbl("500"), CDbl("244.349"), CDbl("284.056"), CDbl("326.817"), CDbl("366.524"), 0, 0))
            .Add(New Honorarzeile(CDbl("600"), CDbl("279.559"), CDbl("324.987"), CDbl("373.910"), CDbl("419.338"), 0, 0))
            .Add(New Honorarzeile(CDbl("700"), CDbl("313.293"), CDbl("364.203"), CDbl("419.029"), CDbl("469.939"), 0, 0))
            .Add(New Honorarzeile(CDbl("800"), CDbl("343.814"), CDbl("399.683"), CDbl("459.851"), CDbl("515.720"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.000"), CDbl("400.847"), CDbl("465.985"), CDbl("536.133"), CDbl("601.270"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.200"), CDbl("453.422"), CDbl("527.103"), CDbl("606.452"), CDbl("680.133"), 0, 0))
            .Add(New Honorarzeile(CDbl("1.600"), CDbl("547.880"), CDbl("636.910"), CDbl("732.789"), CDbl("821.819"), 0, 0))
            .Add(New Honorarzeile(CDbl("2.000"), CDbl("630.794"), CDbl("733.298"), CDbl("843.687"), CDbl("946.191"), 0, 0))
            ' From here on, amounts pass one million and are written with two group separators, as
            ' in "1.056.301", so the culture dependence of CDbl affects them in the same way.
            .Add(New Honorarzeile(CDbl("2.400"), CDbl("704.201"), CDbl("818.634"), CDbl("941.869"), CDbl("1.056.301"), 0, 0))
            .Add(New Honorarzeile(CDbl("3.200"), CDbl("827.332"), CDbl("961.773"), CDbl("1.106.556"), CDbl("1.240.998"), 0, 0))
            .Add(New Honorarzeile(CDbl("4.000"), CDbl("923.862"), CDbl("1.073.990"), CDbl("1.235.666"), CDbl("1.385.793"), 0, 0))
            .Add(New Honorarzeile(CDbl("4.500"), CDbl("1.008.495"), CDbl("1.172.375"), CDbl("1.348.861"), CDbl("1.512.742"), 0, 0))
            .Add(New Honorarzeile(CDbl("5.000"), CDbl("1.090.774"), CDbl("1.268.025"), CDbl("1.458.910"), CDbl("1.636.161"), 0, 0))
            .Add(New Honorarzeile(CDbl("5.500"), CDbl("1.170.994"), CDbl("1.361.281"), CDbl("1.566.205"), CDbl("1.756.492"), 0, 0))
            .Add(New Honorarzeile(CDbl("6.000"), CDbl("1.249.389"), CDbl("1.452.415"), CDbl("1.671.058"), CDbl("1.874.083"), 0, 0))
            .Add(New Honorarzeile(CDbl("6.500"), CDbl("1.326.148"), CDbl("1.541.647"), CDbl("1.773.723"), CDbl("1.989.222"), 0, 0))
            .Add(New Honorarzeile(CDbl("7.000"), CDbl("1.401.428"), CDbl("1.629.160"), CDbl("1.874.410"), CDbl("2.102.142"), 0, 0))
            .Add(New Honorarzeile(CDbl("7.500"), CDbl("1.475.362"), CDbl("1.715.108"), CDbl("1.973.296"), CDbl("2.213.042"), 0, 0))
            .Add(New Honorarzeile(CDbl("8.000"), CDbl("1.548.061"), CDbl("1.799.621"), CDbl("2.070.531"), CDbl("2.322.091"), 0, 0))
            .Add(New Honorarzeile(CDbl("8.500"), CDbl("1.619.622"), CDbl("1.882.811"), CDbl("2.166.244"), CDbl("2.429.433"), 0, 0))
            .Add(New Honorarzeile(CDbl("9.000"), CDbl("1.690.129"), CDbl("1.964.775"), CDbl("2.260.548"), CDbl("2.535.194"), 0, 0))
            .Add(New Honorarzeile(CDbl("9.500"), CDbl("1.759.655"), CDbl("2.045.599"), CDbl("2.353.539"), CDbl("2.639.483"), 0, 0))
            .Add(New Honorarzeile(CDbl("10.000"), CDbl("1.828.265"), CDbl("2.125.358"), CDbl("2.445.304"), CDbl("2.742.397"), 0, 0))

        End With

        ' The table is appended to the list at the end, so it sits behind any tables added before
        ' this method ran.
        mHonorartafeln.Add(tafel)


    End Sub

#End Region

End Class
