Imports HOAI40.Standard

''' <summary>
''' Drives the running main window through its menu entries (PerformClick), never through a
''' modal dialog.
''' </summary>
Public Class HauptfensterTests

    <Fact>
    Public Sub Start_ZeigtAusgabeUndTafelDerEinstellungen()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       f.mnuNeu.PerformClick()
                       Assert.Equal("HOAI-Honorarrechner 4.0, HOAI 2013", f.Text)
                       Assert.Equal("§ 20", f.cbxParargraph.Text)
                       Assert.Equal("70.439,00 €", f.txtGrundhonorar.Text)
                       Assert.Equal("Vorentwurf für die frühzeitigen Beteiligungen", f.dgvLeistungsphasen(1, 0).Value)
                       Assert.Equal("88.013,53 €", f.txtBruttohonorar.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Neu_SetztDieBerechnungZurueck()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       f.cbxHonorarzone.SelectedIndex = 2
                       Assert.NotEqual("70.439,00 €", f.txtGrundhonorar.Text)
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       Assert.Equal(0, f.cbxHonorarzone.SelectedIndex)
                       Assert.Equal("70.439,00 €", f.txtGrundhonorar.Text)

                       ' A rating still being typed in phase 9 of § 35 ends after New has shown the
                       ' three phases of § 20.
                       f.cbxParargraph.SelectedIndex = 7
                       f.dgvLeistungsphasen.CurrentCell = f.dgvLeistungsphasen(2, 8)
                       f.dgvLeistungsphasen.BeginEdit(True)
                       f.dgvLeistungsphasen.EditingControl.Text = "1"
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       f.dgvLeistungsphasen.EndEdit()
                       Assert.Equal(3, MyHonorartafel.Leistungsphasen.Count)
                       Assert.Equal("70.439,00 €", f.txtGrundhonorar.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SpeichernUndZuletztGeoeffnet_OeffnetDieDateiWieder()
        Dim f = Hauptfenster
        Dim datei As String = Path.Combine(Path.GetTempPath(), "hoai-fenster-" & Guid.NewGuid.ToString("N") & ".hbr")
        Ausfuehren(Sub()
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       f.cbxHonorarzone.SelectedIndex = 1
                       MyHonorarberechnung.UserFileName = datei
                       f.mnuSpeichern.PerformClick()
                       Assert.True(File.Exists(datei))
                       Assert.Equal("&1 " & datei, f.mnuLastFile_05.Text)
                       f.mnuNeu.PerformClick()
                       Assert.Equal(0, f.cbxHonorarzone.SelectedIndex)
                       f.mnuLastFile_05.PerformClick()
                       Assert.Equal(1, f.cbxHonorarzone.SelectedIndex)
                       Assert.EndsWith(Path.GetFileName(datei), f.tsslFileName.Text)
                   End Sub)
        File.Delete(datei)
    End Sub

    <Fact>
    Public Sub AusgabeWechseln_UeberAlleAusgabenUndZurueck()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       f.cbxParargraph.SelectedIndex = 7                 ' § 35 Gebäude und Innenräume
                       f.mnu2009.PerformClick()
                       Assert.Equal("HOAI-Honorarrechner 4.0, HOAI 2009", f.Text)
                       Assert.Equal("§ 34", f.cbxParargraph.Text)
                       f.mnu2002.PerformClick()
                       Assert.Equal("§ 16", f.cbxParargraph.Text)
                       f.mnu1996.PerformClick()
                       Assert.True(f.mnu1996.Checked)
                       f.mnu1991.PerformClick()
                       Assert.Equal("HOAI-Honorarrechner 4.0, HOAI 1991", f.Text)
                       Assert.Equal("§ 16", f.cbxParargraph.Text)
                       f.mnu2013.PerformClick()
                       Assert.Equal("HOAI-Honorarrechner 4.0, HOAI 2013", f.Text)
                       Assert.Equal("§ 35", f.cbxParargraph.Text)
                       Assert.Equal(20, MyHonorarberechnung.Honorartafeln.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Tafelueberschreitung_LineareFortschreibungUeberDasMenue()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       Assert.False(f.mnuLineareExtrapolation.Enabled)
                       MyHonorartafel.ShowMessages = False
                       MyHonorartafel.Eingangsangabe = 20000                 ' the table ends at 15.000 ha
                       MyHonorartafel.ShowMessages = True
                       MyRechnerForm.ReDraw(False)
                       Assert.True(f.mnuLineareExtrapolation.Enabled)
                       f.mnuLineareExtrapolation.PerformClick()
                       Assert.True(f.mnuLineareExtrapolation.Checked)
                       Assert.Equal(1S, MyHonorartafel.FortschreibungGewaehlt)
                       Assert.True(MyHonorartafel.Grundhonorar > MyHonorartafel.Honorarzeilen2013.Last.Spalte1)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Ansicht_NachkommastellenKompaktErweitertBarometer()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       f.mnuEnhance.PerformClick()
                       Assert.Equal("100,00", f.txtGesamtbewertung.Text)
                       f.tsbReduce.PerformClick()
                       f.mnuReduce.PerformClick()
                       Assert.Equal("100", f.txtGesamtbewertung.Text)
                       Assert.False(f.mnuReduce.Enabled)
                       f.mnuEnhance.PerformClick()

                       f.KompaktToolStripMenuItem.PerformClick()
                       Assert.True(MyRechnerForm.RechnerTeilformen.TrueForAll(Function(t) Not t.Eingeblendet))
                       f.ErweitertToolStripMenuItem.PerformClick()
                       Assert.True(MyRechnerForm.RechnerTeilformen.TrueForAll(Function(t) t.Eingeblendet))

                       Dim zu As Boolean = f.SplitContainer1.Panel2Collapsed
                       f.BarometerToolStripMenuItem.PerformClick()
                       Assert.NotEqual(zu, f.SplitContainer1.Panel2Collapsed)
                       f.tsbBarometer.PerformClick()
                       Assert.Equal(zu, f.SplitContainer1.Panel2Collapsed)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Barometer_ZeigtDieAenderungBisZumZuruecksetzen()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       MyHonorarberechnung.DataChanged = False
                       f.mnuNeu.PerformClick()
                       f.cmdReset.PerformClick()
                       Assert.Equal("0,00 €", f.txtBarometer.Text)
                       f.cbxhonorarsatz.SelectedIndex = 6                  ' Höchstsatz: 85.269 instead of 70.439
                       Assert.Equal(Format((85269 - 70439) * 1.05, "#,##0.00") & " €", f.txtBarometer.Text)
                       f.cmdReset.PerformClick()
                       Assert.Equal("0,00 €", f.txtBarometer.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Optionen_AndereAusgabeBeginntBeiIhrerErstenTafel()
        Dim f = Hauptfenster
        Ausfuehren(Sub()
                       Dim einstellungen = Global.HOAI40.My.Settings
                       Dim ausgabe = einstellungen.HOAIAusgabe, tafel = einstellungen.HOAITafel
                       Try
                           einstellungen.HOAITafel = 19                      ' Anlage 1.4.8 (2), the last 2013 table
                           Using dialog As New frmOptions
                               dialog.Show()
                               dialog.cbxHOAIAusgabe.SelectedIndex = 1        ' HOAI 2009, 18 tables
                               dialog.Cancel_Button.PerformClick()
                           End Using
                           Using dialog As New frmOptions
                               Assert.Equal("§ 20", dialog.cbxHOAITafel.Text)
                           End Using
                       Finally
                           einstellungen.HOAIAusgabe = ausgabe
                           einstellungen.HOAITafel = tafel
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub Registrierung_LehntJedenSchluesselAb()
        Ausfuehren(Sub()
                       Using dialog As New frmTrialversion
                           dialog.Show()
                           dialog.txtRegCodePart1.Text = "ABCDE"
                           dialog.txtRegCodePart2.Text = "12345"
                           dialog.txtRegCodePart3.Text = "ABCDE"
                           dialog.txtRegCodePart4.Text = "12345"
                           Assert.False(dialog.OK_Button.Enabled)
                           Assert.Equal("", MyProtection.ActivationKey)
                           Assert.False(MyProtection.IsRegistered)
                           dialog.Close()
                       End Using
                   End Sub)
    End Sub

End Class
