''' <summary>
''' Lets the user view and change options for fee calculation, window display, printing and export.
''' It loads them from My.Settings and, on OK, writes them both to the running MyRechnerForm and
''' MyHonorarberechnung objects and back to My.Settings. The constructor fills the fee-table list
''' for the stored HOAI edition with LoadTafeln, then fills every control with frmOptReDraw, which
''' runs again on each activation. Changing the edition list rebuilds the table list and writes the
''' edition to the settings at once, before OK. The two rate text boxes share key filtering and
''' reformat their value as a percent on Enter and on leaving the field.
''' </summary>
Public Class frmOptions
    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        LoadTafeln()
        ' Order matters: frmOptReDraw ends by selecting an entry in cbxHOAITafel by its stored
        ' index, which needs LoadTafeln to have filled the list first.
        frmOptReDraw()

    End Sub

    ''' <summary>
    ''' Appends the table labels of the stored edition to cbxHOAITafel without clearing it, so
    ''' callers must start from an empty list; the stored HOAITafel setting is an index into this
    ''' list. Edition 8 gets 20 entries and edition 7 gets 18. Every other value, including 0 to 6,
    ''' gets the same 19 entries.
    ''' </summary>
    Sub LoadTafeln()
        ' Honorartafeln laden
        With Me
            Select Case My.Settings.HOAIAusgabe
                Case 8

                    .cbxHOAITafel.Items.Add("§ 20")
                    .cbxHOAITafel.Items.Add("§ 21")
                    .cbxHOAITafel.Items.Add("§ 28")
                    .cbxHOAITafel.Items.Add("§ 29")
                    .cbxHOAITafel.Items.Add("§ 30")
                    .cbxHOAITafel.Items.Add("§ 31")
                    .cbxHOAITafel.Items.Add("§ 32")
                    .cbxHOAITafel.Items.Add("§ 35")
                    .cbxHOAITafel.Items.Add("§ 40")
                    .cbxHOAITafel.Items.Add("§ 44")
                    .cbxHOAITafel.Items.Add("§ 48")
                    .cbxHOAITafel.Items.Add("§ 52")
                    .cbxHOAITafel.Items.Add("§ 56")
                    .cbxHOAITafel.Items.Add("Anlage 1.1.2")
                    .cbxHOAITafel.Items.Add("Anlage 1.2.3")
                    .cbxHOAITafel.Items.Add("Anlage 1.2.4")
                    .cbxHOAITafel.Items.Add("Anlage 1.2.5")
                    .cbxHOAITafel.Items.Add("Anlage 1.3.4")
                    .cbxHOAITafel.Items.Add("Anlage 1.4.8 (1)")
                    .cbxHOAITafel.Items.Add("Anlage 1.4.8 (2)")
                Case 7
                    .cbxHOAITafel.Items.Add("§ 20")
                    .cbxHOAITafel.Items.Add("§ 21")
                    .cbxHOAITafel.Items.Add("§ 28")
                    .cbxHOAITafel.Items.Add("§ 29")
                    .cbxHOAITafel.Items.Add("§ 30")
                    .cbxHOAITafel.Items.Add("§ 31")
                    .cbxHOAITafel.Items.Add("§ 34")
                    .cbxHOAITafel.Items.Add("§ 39")
                    .cbxHOAITafel.Items.Add("§ 43")
                    .cbxHOAITafel.Items.Add("§ 47")
                    .cbxHOAITafel.Items.Add("§ 50")
                    .cbxHOAITafel.Items.Add("§ 54")
                    .cbxHOAITafel.Items.Add("Anlage 1.1.2")
                    .cbxHOAITafel.Items.Add("Anlage 1.2.2")
                    .cbxHOAITafel.Items.Add("Anlage 1.3.3")
                    .cbxHOAITafel.Items.Add("Anlage 1.3.6")
                    .cbxHOAITafel.Items.Add("Anlage 1.4.3")
                    .cbxHOAITafel.Items.Add("Anlage 1.5.8")

                Case Else
                    .cbxHOAITafel.Items.Add("§ 16")
                    .cbxHOAITafel.Items.Add("§ 17")
                    .cbxHOAITafel.Items.Add("§ 34")
                    .cbxHOAITafel.Items.Add("§ 38")
                    .cbxHOAITafel.Items.Add("§ 41")
                    .cbxHOAITafel.Items.Add("§ 45b")
                    .cbxHOAITafel.Items.Add("§ 46a")
                    .cbxHOAITafel.Items.Add("§ 47a")
                    .cbxHOAITafel.Items.Add("§ 48b")
                    .cbxHOAITafel.Items.Add("§ 49d")
                    .cbxHOAITafel.Items.Add("§ 56(1)")
                    .cbxHOAITafel.Items.Add("§ 56(2)")
                    .cbxHOAITafel.Items.Add("§ 65")
                    .cbxHOAITafel.Items.Add("§ 74")
                    .cbxHOAITafel.Items.Add("§ 78")
                    .cbxHOAITafel.Items.Add("§ 83")
                    .cbxHOAITafel.Items.Add("§ 89")
                    .cbxHOAITafel.Items.Add("§ 94")
                    .cbxHOAITafel.Items.Add("§ 99")
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Copies stored values into the controls, so any unsaved edits are replaced each time it runs.
    ''' Assigning Checked or SelectedIndex here fires the controls' change handlers, which enable or
    ''' disable dependent fields.
    ''' </summary>
    Sub frmOptReDraw()
        With Me
            .chkShowFrameSummery.Checked = My.Settings.ShowFrameSummery
            .chkShowCurrentFrames.Checked = My.Settings.ShowCurrentFrames
            .chkShowFrmHonorartafel.Checked = My.Settings.ShowFrmHonorartafel
            .chkShowFrmGrundhonorar.Checked = My.Settings.ShowFrmGrundhonorar
            .chkShowFrmLeistungsphasen.Checked = My.Settings.ShowFrmLeistungsphasen
            .chkShowFrmAbinderungen.Checked = My.Settings.ShowFrmAbminderungen
            .chkShowFrmSonstiges.Checked = My.Settings.ShowFrmSonstiges
            .chkShowFrmGesamthonorar.Checked = My.Settings.ShowFrmGesamthonorar

            .nudNKvH.Value = My.Settings.NKvH
            ' The percent format multiplies by 100, so a stored 0.05 shows as 5.00 % with the
            ' current culture's separators; OK divides by 100 when reading it back.
            .txtNebenkostensatz.Text = Format(My.Settings.Nebenkostensatz, "#,##0.00 %")
            ' The box is set from MyHonorarberechnung, not My.Settings; if its state changes here,
            ' its CheckedChanged handler overwrites the rate text set just above with 5,00% or
            ' 0,00%.
            .chkNKaufNachweis.Checked = MyHonorarberechnung.NKaufNachweis
            .txtMehrwertsteuersatz.Text = Format(My.Settings.Mehrwertsteuersatz, "#,##0.00 %")

            ' Edition n maps to list index 8 − n, e.g. edition 7 to index 1; a value outside 0 to
            ' 8 leaves the selection unchanged. A changed index fires
            ' cbxHOAIAusgabe_SelectedIndexChanged, which rebuilds the table list and selects its
            ' first entry.
            Select Case My.Settings.HOAIAusgabe
                Case 8 : .cbxHOAIAusgabe.SelectedIndex = 0
                Case 7 : .cbxHOAIAusgabe.SelectedIndex = 1
                Case 6 : .cbxHOAIAusgabe.SelectedIndex = 2
                Case 5 : .cbxHOAIAusgabe.SelectedIndex = 3
                Case 4 : .cbxHOAIAusgabe.SelectedIndex = 4
                Case 3 : .cbxHOAIAusgabe.SelectedIndex = 5
                Case 2 : .cbxHOAIAusgabe.SelectedIndex = 6
                Case 1 : .cbxHOAIAusgabe.SelectedIndex = 7
                Case 0 : .cbxHOAIAusgabe.SelectedIndex = 8
            End Select
            ' Must come after the edition selection, since that handler resets the table selection
            ' to 0; here the stored index is applied to the rebuilt list.
            .cbxHOAITafel.SelectedIndex = My.Settings.HOAITafel
            .optInterPol2.Checked = MyHonorarberechnung.InterPolAufNull
            .chkEuroStattDM.Checked = MyHonorarberechnung.EuroStattDM

            .chkDatumDrucken.Checked = My.Settings.PrintDate
            .chkPrintProjektangaben.Checked = My.Settings.PrintProjektangaben
            .chkPrintRechenweg.Checked = My.Settings.PrintRW
            .chkExportProjektangaben.Checked = My.Settings.ExportProjektangaben
            .chkExportDate.Checked = My.Settings.ExportDate
            .chkExportRechenwegToWord.Checked = My.Settings.ExportRWtoWord
            .chkExportRechenwegToExcel.Checked = My.Settings.ExportRWtoExcel
            .chkZellbezug.Checked = My.Settings.Zellbezug
        End With
    End Sub

    ''' <summary>
    ''' Applies the choices first to the running MyRechnerForm and MyHonorarberechnung, then
    ''' persists them to My.Settings, and closes with DialogResult OK.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        With Me
            .DialogResult = Windows.Forms.DialogResult.OK

            MyRechnerForm.ShowFrameSummery = .chkShowFrameSummery.Checked
            MyHonorarberechnung.EuroStattDM = .chkEuroStattDM.Checked
            MyHonorarberechnung.InterPolAufNull = .optInterPol2.Checked

            MyHonorarberechnung.PrintProjektangaben = .chkPrintProjektangaben.Checked
            MyHonorarberechnung.PrintDate = chkDatumDrucken.Checked
            MyHonorarberechnung.PrintRechenweg = .chkPrintRechenweg.Checked
            MyHonorarberechnung.ExportProjektangaben = .chkExportProjektangaben.Checked
            MyHonorarberechnung.ExportDate = .chkExportDate.Checked
            MyHonorarberechnung.ExportRechenwegToWord = .chkExportRechenwegToWord.Checked
            MyHonorarberechnung.ExportRechenwegToExcel = .chkExportRechenwegToExcel.Checked
            MyHonorarberechnung.Zellbezug = .chkZellbezug.Checked

            ' Unchecking only takes effect if the calculation had proof on: then the rate typed in
            ' the box, divided by 100, becomes the live rate. If the calculation already had it
            ' off, its rate stays as it was and the box's value only goes to My.Settings below.
            ' Checking forces the live rate to 0.
            Select Case chkNKaufNachweis.Checked
                Case False
                    If MyHonorarberechnung.NKaufNachweis = True Then
                        MyHonorarberechnung.NKaufNachweis = False
                        MyHonorarberechnung.Nebenkostensatz = GetValFromString(txtNebenkostensatz.Text) / 100
                    End If

                Case True
                    MyHonorarberechnung.NKaufNachweis = True
                    MyHonorarberechnung.Nebenkostensatz = 0
            End Select

            ' Optionen in Settings speichern 
            My.Settings.ShowFrameSummery = .chkShowFrameSummery.Checked
            My.Settings.ShowCurrentFrames = .chkShowCurrentFrames.Checked
            ' The six window boxes are disabled while ShowCurrentFrames is checked, and in that
            ' case their stored values are kept rather than overwritten.
            If My.Settings.ShowCurrentFrames = False Then
                My.Settings.ShowFrmHonorartafel = .chkShowFrmHonorartafel.Checked
                My.Settings.ShowFrmGrundhonorar = .chkShowFrmGrundhonorar.Checked
                My.Settings.ShowFrmLeistungsphasen = .chkShowFrmLeistungsphasen.Checked
                My.Settings.ShowFrmAbminderungen = .chkShowFrmAbinderungen.Checked
                My.Settings.ShowFrmSonstiges = .chkShowFrmSonstiges.Checked
                My.Settings.ShowFrmGesamthonorar = .chkShowFrmGesamthonorar.Checked
            End If

            My.Settings.NKvH = .nudNKvH.Value
            ' Stored as a fraction whether or not proof is checked, so whatever text the box holds
            ' at that moment is what gets saved.
            My.Settings.Nebenkostensatz = GetValFromString(txtNebenkostensatz.Text) / 100
            My.Settings.NKaufNachweis = chkNKaufNachweis.Checked
            My.Settings.Mehrwertsteuersatz = GetValFromString(txtMehrwertsteuersatz.Text) / 100

            ' Only indices 0 to 4 are written here; for 5 to 8 the setting keeps the value that
            ' cbxHOAIAusgabe_SelectedIndexChanged already wrote when the selection changed.
            Select Case cbxHOAIAusgabe.SelectedIndex
                Case 0 : My.Settings.HOAIAusgabe = 8
                Case 1 : My.Settings.HOAIAusgabe = 7
                Case 2 : My.Settings.HOAIAusgabe = 6
                Case 3 : My.Settings.HOAIAusgabe = 5
                Case 4 : My.Settings.HOAIAusgabe = 4
            End Select
            My.Settings.HOAITafel = cbxHOAITafel.SelectedIndex
            My.Settings.EuroStattDM = chkEuroStattDM.Checked
            My.Settings.InterPolAufNull = optInterPol2.Checked

            My.Settings.PrintProjektangaben = chkPrintProjektangaben.Checked
            My.Settings.PrintDate = chkDatumDrucken.Checked
            My.Settings.PrintRW = chkPrintRechenweg.Checked
            My.Settings.ExportProjektangaben = chkExportProjektangaben.Checked
            My.Settings.ExportDate = chkExportDate.Checked
            My.Settings.ExportRWtoWord = chkExportRechenwegToWord.Checked
            My.Settings.ExportRWtoExcel = chkExportRechenwegToExcel.Checked
            My.Settings.Zellbezug = chkZellbezug.Checked


            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Closes without copying control values; edition and table settings changed by the edition
    ''' handler remain as written.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Checked means the current window layout is used, so the six per-window boxes are disabled;
    ''' OK then skips saving them.
    ''' </summary>
    Private Sub chkShowCurrentFrames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowCurrentFrames.CheckedChanged
        With Me
            Select Case .chkShowCurrentFrames.Checked
                Case False
                    .chkShowFrmHonorartafel.Enabled = True
                    .chkShowFrmGrundhonorar.Enabled = True
                    .chkShowFrmLeistungsphasen.Enabled = True
                    .chkShowFrmAbinderungen.Enabled = True
                    .chkShowFrmSonstiges.Enabled = True
                    .chkShowFrmGesamthonorar.Enabled = True
                Case True
                    .chkShowFrmHonorartafel.Enabled = False
                    .chkShowFrmGrundhonorar.Enabled = False
                    .chkShowFrmLeistungsphasen.Enabled = False
                    .chkShowFrmAbinderungen.Enabled = False
                    .chkShowFrmSonstiges.Enabled = False
                    .chkShowFrmGesamthonorar.Enabled = False
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Filters typing into the rate box. Codes 3 and 22 (Ctrl+C, Ctrl+V) pass untouched. A period
    ''' becomes a comma before the check, so it is accepted. Only backspace, comma and the digits 0
    ''' to 9 are shown.
    ''' </summary>
    Private Sub txtNebenkostensatz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNebenkostensatz.KeyPress

        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then Exit Sub
        If Asc(e.KeyChar) = 46 Then 'Punkt als Komma werten
            e.KeyChar = ","
        End If
        Select Case Asc(e.KeyChar)
            Case 8, 44, 48 To 57
                ' OK
            Case Else
                e.Handled = True ' Zeichen nicht anzeigen
        End Select
        'Wenn 2. Komma unterbinden
        If Len(txtNebenkostensatz.Text) <> txtNebenkostensatz.SelectionLength Then
            ' A second comma is turned into Chr(0) unless the whole text is selected, in which
            ' case the typed comma replaces everything and is the only one.
            If Asc(e.KeyChar) = 44 And InStr(txtNebenkostensatz.Text, ",") Then
                e.KeyChar = Chr(0)
            End If
        End If

        ' Enter is marked handled above and is then used to reformat: if the text reads as 7, 0.07
        ' is shown as 7.00 % with culture separators. The text is then selected so the next
        ' keystroke overwrites it.
        If Asc(e.KeyChar) = 13 Then
            e.KeyChar = Chr(0)
            txtNebenkostensatz.Text = Format(GetValFromString(txtNebenkostensatz.Text) / 100, "#,##0.00 %")
            txtNebenkostensatz.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Reformats on leaving the field the same way Enter does, but with no space before the percent
    ''' sign.
    ''' </summary>
    Private Sub txtNebenkostensatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNebenkostensatz.Validated
        txtNebenkostensatz.Text = Format(GetValFromString(txtNebenkostensatz.Text) / 100, "#,##0.00%")
    End Sub

    ''' <summary>
    ''' Same filtering, comma limit and Enter reformatting as txtNebenkostensatz_KeyPress, applied
    ''' to txtMehrwertsteuersatz.
    ''' </summary>
    Private Sub txtMehrwertsteuersatz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMehrwertsteuersatz.KeyPress

        If Asc(e.KeyChar) = 3 Or Asc(e.KeyChar) = 22 Then Exit Sub
        If Asc(e.KeyChar) = 46 Then 'Punkt als Komma werten
            e.KeyChar = ","
        End If
        Select Case Asc(e.KeyChar)
            Case 8, 44, 48 To 57
                ' OK
            Case Else
                e.Handled = True ' Zeichen nicht anzeigen
        End Select
        'Wenn 2. Komma unterbinden
        If Len(txtMehrwertsteuersatz.Text) <> txtMehrwertsteuersatz.SelectionLength Then
            If Asc(e.KeyChar) = 44 And InStr(txtMehrwertsteuersatz.Text, ",") Then
                e.KeyChar = Chr(0)
            End If
        End If

        If Asc(e.KeyChar) = 13 Then
            e.KeyChar = Chr(0)
            txtMehrwertsteuersatz.Text = Format(GetValFromString(txtMehrwertsteuersatz.Text) / 100, "#,##0.00 %")
            txtMehrwertsteuersatz.SelectAll()
        End If
    End Sub

    Private Sub txtMehrwertsteuersatz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMehrwertsteuersatz.Validated
        txtMehrwertsteuersatz.Text = Format(GetValFromString(txtMehrwertsteuersatz.Text) / 100, "#,##0.00 %")

    End Sub

    ''' <summary>
    ''' Runs on each activation, so returning to the dialog from another window discards values
    ''' changed but not yet confirmed with OK.
    ''' </summary>
    Private Sub frmOptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmOptReDraw()

    End Sub

    ''' <summary>
    ''' Writes the edition straight to My.Settings, mapping index n to edition 8 − n (e.g. index 2
    ''' to edition 6), so the change persists even if the dialog is later cancelled.
    ''' </summary>
    Private Sub cbxHOAIAusgabe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHOAIAusgabe.SelectedIndexChanged
        Dim bisherigeAusgabe As Integer = My.Settings.HOAIAusgabe
        Select Case cbxHOAIAusgabe.SelectedIndex
            Case 0 : My.Settings.HOAIAusgabe = 8
            Case 1 : My.Settings.HOAIAusgabe = 7
            Case 2 : My.Settings.HOAIAusgabe = 6
            Case 3 : My.Settings.HOAIAusgabe = 5
            Case 4 : My.Settings.HOAIAusgabe = 4
            Case 5 : My.Settings.HOAIAusgabe = 3
            Case 6 : My.Settings.HOAIAusgabe = 2
            Case 7 : My.Settings.HOAIAusgabe = 1
            Case 8 : My.Settings.HOAIAusgabe = 0
        End Select
        ' The stored table index belongs to the list of the stored edition, so it follows the
        ' edition when that changes.
        If My.Settings.HOAIAusgabe <> bisherigeAusgabe Then
            My.Settings.HOAITafel = 0
        End If
        ' LoadTafeln appends, so the list is cleared first to avoid duplicate entries; selecting
        ' index 0 needs a non-empty list, which every edition branch of LoadTafeln provides.
        cbxHOAITafel.Items.Clear()
        LoadTafeln()
        cbxHOAITafel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Proof on means no flat rate: the box shows 0,00% and is locked. Proof off unlocks it and
    ''' sets 5,00%, replacing any previous text.
    ''' </summary>
    Private Sub chkNKaufNachweis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNKaufNachweis.CheckedChanged
        Select Case chkNKaufNachweis.Checked
            Case False
                txtNebenkostensatz.Enabled = True
                txtNebenkostensatz.Text = "5,00%"
            Case True
                txtNebenkostensatz.Text = "0,00%"
                txtNebenkostensatz.Enabled = False

        End Select
    End Sub
End Class
