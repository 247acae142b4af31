' Registers the fee table for environmental impact studies as part of the partial
' Honorarberechnung class. AddTafel2009_13 builds a Honorartafel keyed on area in hectares. It
' fills the table's work phases, its three fee zones and the rows of its 2009 fee grid, then
' appends it to the class-wide mHonorartafeln collection.
Option Explicit On
Option Strict Off

Imports HoaiLib.Honorarberechnung.enumHOAIVersion
Imports HoaiLib.ModLeistungsbild

Partial Public Class Honorarberechnung
    'Klasse zur Honorarberechnung für Architekten / Ingenieure

#Region "Klassen-Eigenschaften"

#End Region ' "Klassen_Eigenschaften"

#Region "private Prozeduren"

    ''' <summary>
    ''' Builds the whole table in a local variable and adds it to mHonorartafeln only as the last
    ''' step, so the collection never receives a half-filled table; each call appends one more
    ''' instance.
    ''' </summary>
    Private Sub AddTafel2009_13()
        'Anlage 1.1.2
        Dim lTafel As New Honorartafel("Anlage 1.1.2",
                                       "Umweltverträglichkeitsstudien",
                                       "Fläche",
                                       " ha",
                                       "",
                                       "",
                                       True)

        ' Index 13 matches the suffix in this method's name and is set before the table is stored.
        lTafel.Tafelindex = 13

        ' The five phase shares, 3 + 30 + 20 + 40 + 7, add up to 100, and both numbers passed for
        ' each phase are equal.
        With lTafel.Leistungsphasen
            .Add(New Leistungsphase("Klären der Aufgabenstellung (...)", 3, 3))
            .Add(New Leistungsphase("Ermitteln und Bewerten der Planungsgrundlage (...)", 30, 30))
            .Add(New Leistungsphase("Konfliktanalyse und Alternativen", 20, 20))
            .Add(New Leistungsphase("Vorläufige Fassung der Studie", 40, 40))
            .Add(New Leistungsphase("Endgültige Fassung der Studie", 7, 7))
        End With

        ' Zones are added in the order I, II, III, and each fee row below carries four amounts,
        ' one more than the number of zones.
        With lTafel.Zonen
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        ' Rows rise in area from 50 to 10.000 ha in uneven steps. The values are strings in German
        ' format with the dot as thousands separator, so "1.000" means one thousand hectares and
        ' its first amount "40.422" means 40,422.
        With lTafel.Honorarzeilen2009
            .Add(New Honorarzeile("50", "7.581", "9.258", "10.927", "12.604")) 'Eingegeben
            .Add(New Honorarzeile("100", "10.107", "12.340", "14.566", "16.799")) 'Eingegeben
            .Add(New Honorarzeile("250", "16.423", "20.298", "24.167", "28.042")) 'Eingegeben
            .Add(New Honorarzeile("500", "25.421", "31.811", "38.200", "44.589")) 'Eingegeben
            .Add(New Honorarzeile("750", "33.239", "41.956", "50.680", "59.398")) 'Eingegeben
            .Add(New Honorarzeile("1.000", "40.422", "51.411", "62.401", "73.390")) 'Eingegeben
            .Add(New Honorarzeile("1.250", "46.973", "60.000", "73.025", "86.051")) 'Eingegeben
            .Add(New Honorarzeile("1.500", "53.053", "68.210", "83.368", "98.525")) 'Eingegeben
            .Add(New Honorarzeile("1.750", "59.684", "76.636", "93.581", "110.532")) 'Eingegeben
            .Add(New Honorarzeile("2.000", "65.685", "84.212", "102.738", "121.264")) 'Eingegeben
            .Add(New Honorarzeile("2.500", "76.580", "98.160", "119.739", "141.319")) 'Eingegeben
            .Add(New Honorarzeile("3.000", "87.159", "110.842", "134.526", "158.209")) 'Eingegeben
            .Add(New Honorarzeile("3.500", "96.158", "121.944", "147.737", "173.524")) 'Eingegeben
            .Add(New Honorarzeile("4.000", "104.841", "132.208", "159.581", "186.948")) 'Eingegeben
            .Add(New Honorarzeile("4.500", "112.265", "141.635", "171.004", "200.374")) 'Eingegeben
            .Add(New Honorarzeile("5.000", "120.003", "151.055", "182.112", "213.164")) 'Eingegeben
            .Add(New Honorarzeile("5.500", "128.531", "160.369", "192.213", "224.051")) 'Eingegeben
            .Add(New Honorarzeile("6.000", "136.421", "169.266", "202.106", "234.951")) 'Eingegeben
            .Add(New Honorarzeile("6.500", "143.688", "177.900", "212.106", "246.318")) 'Eingegeben
            .Add(New Honorarzeile("7.000", "150.318", "186.319", "222.320", "258.320")) 'Eingegeben
            .Add(New Honorarzeile("7.500", "158.687", "196.583", "234.479", "272.375")) 'Eingegeben
            .Add(New Honorarzeile("8.000", "166.741", "206.318", "245.896", "285.474")) 'Eingegeben
            .Add(New Honorarzeile("8.500", "174.474", "216.526", "258.585", "300.637")) 'Eingegeben
            .Add(New Honorarzeile("9.000", "181.898", "226.425", "270.952", "315.479")) 'Eingegeben
            .Add(New Honorarzeile("9.500", "189.002", "236.503", "284.000", "331.503")) 'Eingegeben
            .Add(New Honorarzeile("10.000", "195.790", "246.318", "296.846", "347.373")) 'Eingegeben
        End With


        ' Only this append makes the finished table part of the shared list.
        mHonorartafeln.Add(lTafel)

    End Sub 'AddTafel2009_13

#End Region ' "Private Prozeduren

End Class ' Honorarberechnung
