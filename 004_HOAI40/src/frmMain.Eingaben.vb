' Handles the main form's input controls. Each handler copies a combo selection, checkbox state,
' grid cell or typed number into the current Honorartafel or into MyHonorarberechnung, then calls
' MyRechnerForm.ReDraw(False) so the calculator view shows the new state. Most selection and
' checkbox handlers do nothing while MyHonorarberechnung.LoadingInProgress is set, so loading a
' calculation can fill the controls without writing values back. The numeric text boxes follow one
' pattern: KeyPress filters keys and commits on Enter, and Validated commits when focus leaves the
' box. Percentage boxes store the typed number divided by 100, and the picture and menu handlers
' only toggle visibility or TopMost.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switching to another table resets the whole input state to that table's defaults. The new
    ''' table is chosen by the combo index, becomes MyHonorartafel, and then drives the zone list,
    ''' the phase grid and the starting input value.
    ''' </summary>
    Private Sub cbxParargraph_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxParargraph.SelectedIndexChanged
        If Not MyHonorarberechnung.LoadingInProgress Then
            MyHonorarberechnung.TafelCurrent = CShort(cbxParargraph.SelectedIndex)
            MyHonorartafel = MyHonorarberechnung.Honorartafeln(MyHonorarberechnung.TafelCurrent)

            ' The zone list is rebuilt from the new table's Zonen, so the zone combo indexes
            ' always refer to the current table.
            cbxHonorarzone.Items.Clear()

            For Each Honorarzone As HoaiLib.Honorarzone In MyHonorartafel.Zonen
                cbxHonorarzone.Items.Add(Honorarzone.Zone)
            Next

            ' Setting these indexes fires the zone and rate handlers below; because
            ' LoadingInProgress is false here, each one writes its index into MyHonorartafel and
            ' redraws before this method continues.
            cbxHonorarzone.SelectedIndex = 0
            cbxhonorarsatz.SelectedIndex = 0

            ' Every table, not only the selected one, has its FortschreibungGewaehlt cleared back
            ' to 0.
            For Each altehonorartafel As HoaiLib.Honorartafel In MyHonorarberechnung.Honorartafeln
                altehonorartafel.FortschreibungGewaehlt = 0
            Next

            ' Each phase starts at full weight, so a fresh table shows every phase at its maximum
            ' Bewertung.
            For Each phase As HoaiLib.Leistungsphase In MyHonorartafel.Leistungsphasen
                phase.Bewertung = phase.BewertungMax
            Next

            MyHonorartafel.LeistungsbildSub = False

            ' The grid is always filled as nine rows, 0 to 8, so it must have at least nine rows;
            ' tables with fewer phases get their surplus rows blanked.
            For i As Short = 0 To 8
                If MyHonorartafel.Leistungsphasen.Count > i Then
                    dgvLeistungsphasen.Item(0, i).Value = i + 1
                    dgvLeistungsphasen.Item(1, i).Value = MyHonorartafel.Leistungsphasen(i).Bezeichnung
                    dgvLeistungsphasen.Item(2, i).Value = MyHonorartafel.Leistungsphasen(i).Bewertung
                    dgvLeistungsphasen.Item(3, i).Value = "von"
                    dgvLeistungsphasen.Item(4, i).Value = MyHonorartafel.Leistungsphasen(i).BewertungMax
                    ' Column 5 is the phase share of the base fee: Bewertung 25 with Grundhonorar
                    ' 80000 gives 20000, formatted with grouping and two decimals, with the
                    ' Waehrung text appended directly. Grundhonorar is read as the table holds it
                    ' now, before the ReDraw at the end.
                    dgvLeistungsphasen.Item(5, i).Value = Format(MyHonorartafel.Leistungsphasen(i).Bewertung / 100 * _
                                                                  MyHonorarberechnung.Honorartafeln(MyHonorarberechnung.TafelCurrent).Grundhonorar, "#,##0.00") & _
                                                                  MyHonorarberechnung.Honorartafeln(MyHonorarberechnung.TafelCurrent).Waehrung

                Else
                    ' Blank rows have an empty column 0; the CellEndEdit handler ignores any row
                    ' at or past the phase count.
                    dgvLeistungsphasen.Item(0, i).Value = ""
                    dgvLeistungsphasen.Item(1, i).Value = ""
                    dgvLeistungsphasen.Item(2, i).Value = ""
                    dgvLeistungsphasen.Item(3, i).Value = ""
                    dgvLeistungsphasen.Item(4, i).Value = ""
                    dgvLeistungsphasen.Item(5, i).Value = ""

                End If
            Next

            With MyHonorartafel
                ' Editions 4 to 8 take the first row's Spalte0 of the matching Honorarzeilen list
                ' as the starting input value; editions 0 to 3 keep the current Eingangsangabe.
                Select Case .AusgabeGewaehlt
                    Case 8
                        .Eingangsangabe = .Honorarzeilen2013(0).Spalte0
                    Case 7
                        .Eingangsangabe = .Honorarzeilen2009(0).Spalte0
                    Case 6
                        .Eingangsangabe = .Honorarzeilen2002(0).Spalte0
                    Case 5
                        .Eingangsangabe = .Honorarzeilen1996(0).Spalte0
                    Case 4
                        .Eingangsangabe = .Honorarzeilen1991(0).Spalte0
                    Case 3
                    Case 2
                    Case 0
                    Case 1
                End Select
                ' Only editions below 6 with EuroStattDM set and Tafelindex below 4 or above 10 are
                ' converted. The value is divided by the fixed 1.95583 DM-per-euro rate, so
                ' 100.000 becomes about 51.129,19.
                If .AusgabeGewaehlt < 6 And .EuroStattDM AndAlso (.Tafelindex < 4 Or .Tafelindex > 10) Then .Eingangsangabe = .Eingangsangabe / 1.95583
            End With

            ' Rebuild and repeat surcharges are switched off and their user rates zeroed on every
            ' table, matching the reset of all other inputs above.
            For Each altehonorartafel As HoaiLib.Honorartafel In MyHonorarberechnung.Honorartafeln
                altehonorartafel.Umbau = False
                altehonorartafel.UmbauUser = 0
                altehonorartafel.Wiederholungen = False
                altehonorartafel.WiederholungUser = 0
            Next
            MyRechnerForm.ReDraw(False)
        End If
    End Sub

    ''' <summary>
    ''' Stores the zone as a combo index, so the zone combo items must stay in the order of
    ''' MyHonorartafel.Zonen.
    ''' </summary>
    Private Sub cbxHonorarzone_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxHonorarzone.SelectedIndexChanged
        If Not MyHonorarberechnung.LoadingInProgress Then
            MyHonorartafel.Zone = CShort(cbxHonorarzone.SelectedIndex)
            MyRechnerForm.ReDraw(False)
        End If
    End Sub

    ''' <summary>
    ''' Like the zone handler, this stores only the selected index; the rate behind that index is
    ''' resolved elsewhere.
    ''' </summary>
    Private Sub cbxHonorarsatz_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxhonorarsatz.SelectedIndexChanged
        If Not MyHonorarberechnung.LoadingInProgress Then
            MyHonorartafel.HonorarsatzIndex = CShort(cbxhonorarsatz.SelectedIndex)
            MyRechnerForm.ReDraw(False)
        End If
    End Sub

    ''' <summary>
    ''' The box holds a percentage: if GetValFromString yields 12.5, Honorarsatz becomes 0.125. The
    ''' value is written only when it differs, but ReDraw runs in every case.
    ''' </summary>
    Private Sub txtHonorarsatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHonorarsatz.Validated
        If MyHonorartafel.Honorarsatz <> GetValFromString(txtHonorarsatz.Text) / 100 Then MyHonorartafel.Honorarsatz = GetValFromString(txtHonorarsatz.Text) / 100
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub txtHonorarsatz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHonorarsatz.KeyPress
        ' Ctrl+C and Ctrl+V pass through untouched, so pasted text skips the key filter below and
        ' is only parsed on commit.
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            ' Only the comma is accepted as the decimal sign; a typed period is turned into one
            ' before the filter runs.
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    ' Enter (13) also lands here and is marked handled, but the Enter branch below
                    ' still runs because it tests KeyChar, not Handled.
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Nur ein Komma zulässig
            If Len(txtHonorarsatz.Text) <> txtHonorarsatz.SelectionLength Then      'surrogater Text anstelle markierten?
                ' InStr returns the 1-based position of an existing comma, or 0, so the key is
                ' blanked to Chr(0) only when a comma is already present.
                If Asc(e.KeyChar) = 44 And InStr(txtHonorarsatz.Text, ",") Then e.KeyChar = Chr(0)
            End If
            ' Enter commits the value at once, without waiting for Validated, and selects all the
            ' text so the next typing replaces it.
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                If MyHonorartafel.Honorarsatz <> GetValFromString(txtHonorarsatz.Text) / 100 Then MyHonorartafel.Honorarsatz = GetValFromString(txtHonorarsatz.Text) / 100
                MyRechnerForm.ReDraw(False)
                txtHonorarsatz.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as the rate box, but the input value is an absolute amount, so it is stored
    ''' as parsed, without dividing by 100.
    ''' </summary>
    Private Sub txtEingangsangabe_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEingangsangabe.KeyPress
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Nur ein Komma zulässig
            If Len(txtEingangsangabe.Text) <> txtEingangsangabe.SelectionLength Then      'surrogater Text anstelle markierten?
                If Asc(e.KeyChar) = 44 And InStr(txtEingangsangabe.Text, ",") Then e.KeyChar = Chr(0)
            End If
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                If MyHonorartafel.Eingangsangabe <> GetValFromString(txtEingangsangabe.Text) Then MyHonorartafel.Eingangsangabe = GetValFromString(txtEingangsangabe.Text)
                MyRechnerForm.ReDraw(False)
                txtEingangsangabe.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the percentage boxes, this one also selects all its text after committing on focus
    ''' loss.
    ''' </summary>
    Private Sub txtEingangsangabe_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEingangsangabe.Validated
        If MyHonorartafel.Eingangsangabe <> GetValFromString(txtEingangsangabe.Text) Then MyHonorartafel.Eingangsangabe = GetValFromString(txtEingangsangabe.Text)
        MyRechnerForm.ReDraw(False)
        txtEingangsangabe.SelectAll()
    End Sub

    ''' <summary>
    ''' Clicks on the header row (-1) are ignored; a click on any other column of a row moves the
    ''' current cell to column 2, the Bewertung, so that is the only column users reach by clicking.
    ''' </summary>
    Private Sub dgvLeistungsphasen_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLeistungsphasen.CellClick
        If e.RowIndex > -1 AndAlso e.ColumnIndex <> 2 Then
            dgvLeistungsphasen.CurrentCell = dgvLeistungsphasen.Rows(e.RowIndex).Cells(2)
        End If
    End Sub

    ''' <summary>
    ''' BeginEdit(True) selects the cell's whole content, so typing replaces the old weight instead
    ''' of appending to it.
    ''' </summary>
    Private Sub dgvLeistungsphasen_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLeistungsphasen.CellEnter
        dgvLeistungsphasen.BeginEdit(True)
    End Sub

    Private Sub dgvLeistungsphasen_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvLeistungsphasen.CellEndEdit
        ' Rows at or past the phase count are the blank filler rows from the table switch and hold
        ' no phase to update.
        If dgvLeistungsphasen.CurrentCellAddress.Y >= MyHonorartafel.Leistungsphasen.Count Then Exit Sub
        ' An emptied cell or a lone comma is turned into 0, so the CDbl below always gets a
        ' number.
        If dgvLeistungsphasen.CurrentCell.Value.ToString = "" Or dgvLeistungsphasen.CurrentCell.Value.ToString = "," Then dgvLeistungsphasen.CurrentCell.Value = 0
        ' The weight is rounded to NKvH decimals with midpoints away from zero: with NKvH 2, 3.125
        ' becomes 3.13. The grid row index is used directly as the phase index.
        MyHonorartafel.Leistungsphasen(dgvLeistungsphasen.CurrentCellAddress.Y).Bewertung = Math.Round(CDbl(dgvLeistungsphasen.CurrentCell.Value), MyHonorartafel.NKvH, MidpointRounding.AwayFromZero)

        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' This handler has no LoadingInProgress guard, so it also writes LeistungsbildSub while a
    ''' calculation is being loaded.
    ''' </summary>
    Private Sub optLeistungsbildSub2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLeistungsbildSub2.CheckedChanged
        MyHonorartafel.LeistungsbildSub = optLeistungsbildSub2.Checked
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Ticking the box enables the rebuild surcharge with UmbausatzMin as the starting user rate;
    ''' clearing it zeroes the user rate as well.
    ''' </summary>
    Private Sub chkUmbauten_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUmbauten.CheckedChanged
        If Not MyHonorarberechnung.LoadingInProgress Then
            Select Case chkUmbauten.Checked
                Case False
                    MyHonorartafel.Umbau = False
                    MyHonorartafel.UmbauUser = 0
                Case True
                    MyHonorartafel.Umbau = True
                    MyHonorartafel.UmbauUser = MyHonorartafel.UmbausatzMin
            End Select

            MyRechnerForm.ReDraw(False)
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the other percentage boxes; the rebuild rate is stored as a fraction, so 20
    ''' becomes 0.2.
    ''' </summary>
    Private Sub txtUmbauSatz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUmbauSatz.KeyPress
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Nur ein Komma zulässig
            If Len(txtUmbauSatz.Text) <> txtUmbauSatz.SelectionLength Then      'surrogater Text anstelle markierten?
                If Asc(e.KeyChar) = 44 And InStr(txtUmbauSatz.Text, ",") Then e.KeyChar = Chr(0)
            End If
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                If MyHonorartafel.UmbauUser <> GetValFromString(txtUmbauSatz.Text) / 100 Then MyHonorartafel.UmbauUser = GetValFromString(txtUmbauSatz.Text) / 100
                MyRechnerForm.ReDraw(False)
                txtUmbauSatz.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the typed rebuild rate on focus loss, divided by 100 as in the Enter branch above.
    ''' </summary>
    Private Sub txtUmbauSatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUmbauSatz.Validated
        If MyHonorartafel.UmbauUser <> GetValFromString(txtUmbauSatz.Text) / 100 Then MyHonorartafel.UmbauUser = GetValFromString(txtUmbauSatz.Text) / 100
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Mirrors the rebuild checkbox: ticking starts the user rate at WiederholungSatzMin, clearing
    ''' sets it to 0.
    ''' </summary>
    Private Sub chkWiederholungen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWiederholungen.CheckedChanged
        If Not MyHonorarberechnung.LoadingInProgress Then
            Select Case chkWiederholungen.Checked
                Case False
                    MyHonorartafel.Wiederholungen = False
                    MyHonorartafel.WiederholungUser = 0
                Case True
                    MyHonorartafel.Wiederholungen = True
                    MyHonorartafel.WiederholungUser = MyHonorartafel.WiederholungSatzMin
            End Select

            MyRechnerForm.ReDraw(False)
        End If
    End Sub

    ''' <summary>
    ''' This box also allows a minus sign (45), so the repeat rate can be negative: "-5" is stored
    ''' as -0.05.
    ''' </summary>
    Private Sub txtWiederholungSatz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWiederholungSatz.KeyPress
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 45, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Minuszeichen nur am Anfang zulässig
            If Asc(e.KeyChar) = 45 And txtWiederholungSatz.SelectionStart <> 0 Then
                e.KeyChar = Chr(0)
            End If
            'Nur ein Komma zulässig
            If Len(txtWiederholungSatz.Text) <> txtWiederholungSatz.SelectionLength Then      'surrogater Text anstelle markierten?
                If Asc(e.KeyChar) = 44 And InStr(txtWiederholungSatz.Text, ",") Then e.KeyChar = Chr(0)
                ' A second minus is blanked unless the whole text is selected and about to be
                ' replaced.
                If Asc(e.KeyChar) = 45 And InStr(txtWiederholungSatz.Text, "-") Then e.KeyChar = Chr(0)
            End If
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                If MyHonorartafel.WiederholungUser <> GetValFromString(txtWiederholungSatz.Text) / 100 Then MyHonorartafel.WiederholungUser = GetValFromString(txtWiederholungSatz.Text) / 100

                MyRechnerForm.ReDraw(False)
                txtWiederholungSatz.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the repeat rate on focus loss; negative values pass through unchanged.
    ''' </summary>
    Private Sub txtWiederholungSatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWiederholungSatz.Validated
        If MyHonorartafel.WiederholungUser <> GetValFromString(txtWiederholungSatz.Text) / 100 Then MyHonorartafel.WiederholungUser = GetValFromString(txtWiederholungSatz.Text) / 100
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Stored on MyHonorarberechnung, not the table, so the setting survives switching tables.
    ''' </summary>
    Private Sub chkBesondereLeistungenNebenkostenwirksam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBesondereLeistungenNebenkostenwirksam.CheckedChanged
        MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam = chkBesondereLeistungenNebenkostenwirksam.Checked
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Special services are an absolute amount that may be negative; minus and comma follow the
    ''' same placement rules as the repeat rate box.
    ''' </summary>
    Private Sub txtBesondereLeistungen_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBesondereLeistungen.KeyPress
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 45, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Minuszeichen nur am Anfang zulässig
            If Asc(e.KeyChar) = 45 And txtBesondereLeistungen.SelectionStart <> 0 Then
                e.KeyChar = Chr(0)
            End If
            'Nur ein Komma zulässig
            If Len(txtBesondereLeistungen.Text) <> txtBesondereLeistungen.SelectionLength Then      'surrogater Text anstelle markierten?
                If Asc(e.KeyChar) = 44 And InStr(txtBesondereLeistungen.Text, ",") Then e.KeyChar = Chr(0)
                If Asc(e.KeyChar) = 45 And InStr(txtBesondereLeistungen.Text, "-") Then e.KeyChar = Chr(0)
            End If
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                ' Stored on MyHonorarberechnung as parsed, without dividing by 100, unlike the
                ' rates.
                If MyHonorarberechnung.BesondereLeistungen <> GetValFromString(txtBesondereLeistungen.Text) Then MyHonorarberechnung.BesondereLeistungen = GetValFromString(txtBesondereLeistungen.Text)

                MyRechnerForm.ReDraw(False)
                txtBesondereLeistungen.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the special services amount on focus loss; ReDraw runs even when the value is
    ''' unchanged.
    ''' </summary>
    Private Sub txtBesondereLeistungen_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBesondereLeistungen.Validated
        If MyHonorarberechnung.BesondereLeistungen <> GetValFromString(txtBesondereLeistungen.Text) Then MyHonorarberechnung.BesondereLeistungen = GetValFromString(txtBesondereLeistungen.Text)
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' The ancillary cost rate is a percentage stored as a fraction on MyHonorarberechnung: 5
    ''' becomes 0.05.
    ''' </summary>
    Private Sub txtNebenkostensatz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNebenkostensatz.KeyPress
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Nur ein Komma zulässig
            If Len(txtNebenkostensatz.Text) <> txtNebenkostensatz.SelectionLength Then      'surrogater Text anstelle markierten?
                If Asc(e.KeyChar) = 44 And InStr(txtNebenkostensatz.Text, ",") Then e.KeyChar = Chr(0)
            End If
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                If MyHonorarberechnung.Nebenkostensatz <> GetValFromString(txtNebenkostensatz.Text) / 100 Then MyHonorarberechnung.Nebenkostensatz = GetValFromString(txtNebenkostensatz.Text) / 100
                MyRechnerForm.ReDraw(False)
                txtNebenkostensatz.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the ancillary cost rate on focus loss with the same division by 100.
    ''' </summary>
    Private Sub txtNebenkostensatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNebenkostensatz.Validated
        If MyHonorarberechnung.Nebenkostensatz <> GetValFromString(txtNebenkostensatz.Text) / 100 Then MyHonorarberechnung.Nebenkostensatz = GetValFromString(txtNebenkostensatz.Text) / 100
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' VAT rate box: no minus allowed, and 19 is stored as 0.19 on MyHonorarberechnung.
    ''' </summary>
    Private Sub txtMehrwertsteuersatz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMehrwertsteuersatz.KeyPress
        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then 'Copy & Paste
        Else
            If Asc(e.KeyChar) = 46 Then e.KeyChar = Chr(44) 'Punkt zu Komma
            Select Case Asc(e.KeyChar)         ' 3=~C, 22=~V
                Case 8, 44, 48 To 57            'Backspace,Komma, Ziffern
                Case Else
                    e.Handled = True              'key-event unterdrücken
            End Select
            'Nur ein Komma zulässig
            If Len(txtMehrwertsteuersatz.Text) <> txtMehrwertsteuersatz.SelectionLength Then      'surrogater Text anstelle markierten?
                If Asc(e.KeyChar) = 44 And InStr(txtMehrwertsteuersatz.Text, ",") Then e.KeyChar = Chr(0)
            End If
            If Asc(e.KeyChar) = 13 Then
                e.KeyChar = Chr(0)
                If MyHonorarberechnung.Mehrwertsteuersatz <> GetValFromString(txtMehrwertsteuersatz.Text) / 100 Then MyHonorarberechnung.Mehrwertsteuersatz = GetValFromString(txtMehrwertsteuersatz.Text) / 100
                MyRechnerForm.ReDraw(False)
                txtMehrwertsteuersatz.SelectAll()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Commits the VAT rate on focus loss, so leaving the box without pressing Enter still updates
    ''' the totals.
    ''' </summary>
    Private Sub txtMehrwertsteuersatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMehrwertsteuersatz.Validated
        If MyHonorarberechnung.Mehrwertsteuersatz <> GetValFromString(txtMehrwertsteuersatz.Text) / 100 Then MyHonorarberechnung.Mehrwertsteuersatz = GetValFromString(txtMehrwertsteuersatz.Text) / 100
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Each picture toggles one sub-form of the calculator window; the index passed to Einblenden
    ''' or Ausblenden is the same one used to pick the sub-form, here 0.
    ''' </summary>
    Private Sub picHonorartafel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHonorartafel.Click
        With MyRechnerForm.RechnerTeilformen(0)
            Select Case .Eingeblendet
                Case False
                    .Einblenden(0, True)
                Case True
                    .Ausblenden(0, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Toggles sub-form 1; the index in RechnerTeilformen and the argument must stay equal.
    ''' </summary>
    Private Sub picGrundhonorar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGrundhonorar.Click
        With MyRechnerForm.RechnerTeilformen(1)
            Select Case .Eingeblendet
                Case False
                    .Einblenden(1, True)
                Case True
                    .Ausblenden(1, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Toggles sub-form 2 with matching index.
    ''' </summary>
    Private Sub picLeistungsphasen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLeistungsphasen.Click
        With MyRechnerForm.RechnerTeilformen(2)
            Select Case .Eingeblendet
                Case False
                    .Einblenden(2, True)
                Case True
                    .Ausblenden(2, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Toggles sub-form 3 with matching index.
    ''' </summary>
    Private Sub picErhoehungen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErhoehungen.Click
        With MyRechnerForm.RechnerTeilformen(3)
            Select Case .Eingeblendet
                Case False
                    .Einblenden(3, True)
                Case True
                    .Ausblenden(3, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Toggles sub-form 4 with matching index.
    ''' </summary>
    Private Sub picSonstiges_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSonstiges.Click
        With MyRechnerForm.RechnerTeilformen(4)
            Select Case .Eingeblendet
                Case False
                    .Einblenden(4, True)
                Case True
                    .Ausblenden(4, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Toggles sub-form 5 with matching index.
    ''' </summary>
    Private Sub picGesamthonorar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGesamthonorar.Click
        With MyRechnerForm.RechnerTeilformen(5)
            Select Case .Eingeblendet
                Case False
                    .Einblenden(5, True)
                Case True
                    .Ausblenden(5, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets the current net fee as the barometer's new starting value, so later changes are
    ''' measured from this point.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        MyHonorarberechnung.BarometerStartWert = MyHonorarberechnung.Nettohonorar
        MyRechnerForm.ReDraw(False)
    End Sub

    ''' <summary>
    ''' Flips the form's TopMost state on each click.
    ''' </summary>
    Private Sub FixOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FixOnTopToolStripMenuItem.Click
        With Me
            Select Case .TopMost
                Case False
                    .TopMost = True
                Case True
                    .TopMost = False
            End Select
        End With
    End Sub

End Class
