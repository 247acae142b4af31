' Builds the fee table for development plans (§ 21) with area in hectares as its basis, fills in
' its work phases, zones, fee rows and extended rows, and appends it to the class-level
' mHonorartafeln list. Every row holds an area and four rising amounts for the three defined
' zones, stored as German-formatted strings.
Partial Public Class Honorarberechnung

    ''' <summary>
    ''' Each call creates a new table object and adds it unconditionally, so calling this twice
    ''' leaves two identical tables in mHonorartafeln.
    ''' </summary>
    Private Sub AddTafel2013_02()
        ' § 21 Bebauungspläne
        Dim tafel As New Honorartafel("§ 21", "Bebauungspläne", "Fläche", " ha", "", "", True) With {
            .Tafelindex = 2
        }

        ' Leistungsphasen
        With tafel.Leistungsphasen
            ' Both numbers in each phase are the same, and the three phases add up to 100 (60 + 30
            ' + 10).
            .Add(New Leistungsphase("Vorentwurf für die frühzeitigen Beteiligungen", 60, 60))
            .Add(New Leistungsphase("Entwurf zur öffentlichen Auslegung", 30, 30))
            .Add(New Leistungsphase("Plan zur Beschlussfassung", 10, 10))
        End With

        ' Honorarzonen
        With tafel.Zonen
            ' Three zones are defined, but each fee row below carries four amounts, so a row holds
            ' one more amount than there are zones.
            .Add(New Honorarzone("I"))
            .Add(New Honorarzone("II"))
            .Add(New Honorarzone("III"))
        End With

        ' Honorarzeilen
        With tafel.Honorarzeilen2013
            ' The smallest area is written "0,5" with a decimal comma, and dots group thousands,
            ' so "5.335" reads as 5335. The 0.5 ha and 1 ha rows share the same first amount of
            ' 5.000.
            .Add(New Honorarzeile("0,5", "5.000", "5.335", "7.838", "10.341", 0, 0))
            .Add(New Honorarzeile("1", "5.000", "8.799", "12.926", "17.054", 0, 0))
            .Add(New Honorarzeile("2", "7.699", "14.502", "21.305", "28.109", 0, 0))
            .Add(New Honorarzeile("3", "10.306", "19.413", "28.521", "37.628", 0, 0))
            .Add(New Honorarzeile("4", "12.669", "23.866", "35.062", "46.258", 0, 0))
            .Add(New Honorarzeile("5", "14.864", "28.000", "41.135", "54.271", 0, 0))
            .Add(New Honorarzeile("6", "16.931", "31.893", "46.856", "61.818", 0, 0))
            .Add(New Honorarzeile("7", "18.896", "35.595", "52.294", "68.992", 0, 0))
            .Add(New Honorarzeile("8", "20.776", "39.137", "57.497", "75.857", 0, 0))
            .Add(New Honorarzeile("9", "22.584", "42.542", "62.501", "82.459", 0, 0))
            .Add(New Honorarzeile("10", "24.330", "45.830", "67.331", "88.831", 0, 0))
            .Add(New Honorarzeile("15", "32.325", "60.892", "89.458", "118.025", 0, 0))
            .Add(New Honorarzeile("20", "39.427", "74.270", "109.113", "143.956", 0, 0))
            .Add(New Honorarzeile("25", "46.385", "87.376", "128.366", "169.357", 0, 0))
            .Add(New Honorarzeile("30", "52.975", "99.791", "146.606", "193.422", 0, 0))
            .Add(New Honorarzeile("40", "65.342", "123.086", "180.830", "238.574", 0, 0))
            .Add(New Honorarzeile("50", "76.901", "144.860", "212.819", "280.778", 0, 0))
            .Add(New Honorarzeile("60", "87.599", "165.012", "242.425", "319.838", 0, 0))
            .Add(New Honorarzeile("80", "107.471", "202.445", "297.419", "392.393", 0, 0))
            ' This is the largest area in the main rows; larger areas rely on the extended rows
            ' below.
            .Add(New Honorarzeile("100", "125.791", "236.955", "348.119", "459.282", 0, 0))
        End With

        ' § 42 AHO für Honorarzeilen außerhalb der Tabelle
        With tafel.Honorarzeilen2013AHO
            ' The extended rows start by repeating the 100 ha row exactly, so both sets join at
            ' 100 ha. They then continue in 20 ha steps up to 300 ha.
            .Add(New Honorarzeile("100", "125.791", "236.955", "348.119", "459.282", 0, 0))
            .Add(New Honorarzeile("120", "143.768", "270.819", "397.870", "524.921", 0, 0))
            .Add(New Honorarzeile("140", "160.972", "303.227", "445.482", "587.736", 0, 0))
            .Add(New Honorarzeile("160", "177.543", "334.442", "491.340", "648.239", 0, 0))
            .Add(New Honorarzeile("180", "193.581", "364.652", "535.723", "706.795", 0, 0))
            .Add(New Honorarzeile("200", "209.160", "393.999", "578.838", "763.677", 0, 0))
            .Add(New Honorarzeile("220", "224.339", "422.592", "620.845", "819.098", 0, 0))
            .Add(New Honorarzeile("240", "239.164", "450.518", "661.872", "873.226", 0, 0))
            .Add(New Honorarzeile("260", "253.672", "477.847", "702.022", "926.197", 0, 0))
            .Add(New Honorarzeile("280", "267.894", "504.638", "741.382", "978.125", 0, 0))
            ' "1.029.105" is the only amount with two dot separators, meaning more than one
            ' million.
            .Add(New Honorarzeile("300", "281.857", "530.939", "780.022", "1.029.105", 0, 0))
        End With

        ' Tafel zur Datenbasis hinzufügen
        mHonorartafeln.Add(tafel)
    End Sub

End Class
