Public Class HauptfensterTests

    <Fact>
    Public Sub Start_ZeigtAusgabeUndTafelDerEinstellungen()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       Assert.Equal("HOAI-Honorarrechner 4.0, HOAI 2013", f.Text)
                       Assert.Equal("§ 20", f.cbxParargraph.Text)
                       Assert.Equal("70.439,00 €", f.txtGrundhonorar.Text)
                       Assert.Equal("Vorentwurf für die frühzeitigen Beteiligungen", f.dgvLeistungsphasen(1, 0).Value)
                       Assert.Equal("88.013,53 €", f.txtBruttohonorar.Text)
                   End Sub)
    End Sub

End Class
