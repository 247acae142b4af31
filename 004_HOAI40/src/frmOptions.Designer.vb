<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkShowFrameSummery = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkShowFrmGesamthonorar = New System.Windows.Forms.CheckBox()
        Me.chkShowFrmSonstiges = New System.Windows.Forms.CheckBox()
        Me.chkShowFrmAbinderungen = New System.Windows.Forms.CheckBox()
        Me.chkShowFrmLeistungsphasen = New System.Windows.Forms.CheckBox()
        Me.chkShowFrmGrundhonorar = New System.Windows.Forms.CheckBox()
        Me.chkShowFrmHonorartafel = New System.Windows.Forms.CheckBox()
        Me.chkShowCurrentFrames = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.nudNKvH = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkNKaufNachweis = New System.Windows.Forms.CheckBox()
        Me.txtNebenkostensatz = New System.Windows.Forms.TextBox()
        Me.txtMehrwertsteuersatz = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkEuroStattDM = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbxHOAITafel = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optInterPol1 = New System.Windows.Forms.RadioButton()
        Me.optInterPol2 = New System.Windows.Forms.RadioButton()
        Me.cbxHOAIAusgabe = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.chkExportProjektangaben = New System.Windows.Forms.CheckBox()
        Me.chkExportDate = New System.Windows.Forms.CheckBox()
        Me.chkExportRechenwegToExcel = New System.Windows.Forms.CheckBox()
        Me.chkExportRechenwegToWord = New System.Windows.Forms.CheckBox()
        Me.chkZellbezug = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkPrintProjektangaben = New System.Windows.Forms.CheckBox()
        Me.chkDatumDrucken = New System.Windows.Forms.CheckBox()
        Me.chkPrintRechenweg = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.nudNKvH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(315, 289)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(10, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(455, 270)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(447, 244)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ansicht"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkShowFrameSummery)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 165)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(425, 65)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sonsiges"
        '
        'chkShowFrameSummery
        '
        Me.chkShowFrameSummery.AutoSize = True
        Me.chkShowFrameSummery.Checked = True
        Me.chkShowFrameSummery.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowFrameSummery.Location = New System.Drawing.Point(15, 25)
        Me.chkShowFrameSummery.Name = "chkShowFrameSummery"
        Me.chkShowFrameSummery.Size = New System.Drawing.Size(397, 17)
        Me.chkShowFrameSummery.TabIndex = 19
        Me.chkShowFrameSummery.Text = "Bei ausgeblendetem Teilfenster dessen Werte als Zusammenfassung anzeigen"
        Me.chkShowFrameSummery.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkShowFrmGesamthonorar)
        Me.GroupBox1.Controls.Add(Me.chkShowFrmSonstiges)
        Me.GroupBox1.Controls.Add(Me.chkShowFrmAbinderungen)
        Me.GroupBox1.Controls.Add(Me.chkShowFrmLeistungsphasen)
        Me.GroupBox1.Controls.Add(Me.chkShowFrmGrundhonorar)
        Me.GroupBox1.Controls.Add(Me.chkShowFrmHonorartafel)
        Me.GroupBox1.Controls.Add(Me.chkShowCurrentFrames)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(425, 150)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Darstellung beim Start des Programms"
        '
        'chkShowFrmGesamthonorar
        '
        Me.chkShowFrmGesamthonorar.AutoSize = True
        Me.chkShowFrmGesamthonorar.Enabled = False
        Me.chkShowFrmGesamthonorar.Location = New System.Drawing.Point(34, 122)
        Me.chkShowFrmGesamthonorar.Name = "chkShowFrmGesamthonorar"
        Me.chkShowFrmGesamthonorar.Size = New System.Drawing.Size(98, 17)
        Me.chkShowFrmGesamthonorar.TabIndex = 24
        Me.chkShowFrmGesamthonorar.Text = "Gesamthonorar"
        Me.chkShowFrmGesamthonorar.UseVisualStyleBackColor = True
        '
        'chkShowFrmSonstiges
        '
        Me.chkShowFrmSonstiges.AutoSize = True
        Me.chkShowFrmSonstiges.Enabled = False
        Me.chkShowFrmSonstiges.Location = New System.Drawing.Point(34, 107)
        Me.chkShowFrmSonstiges.Name = "chkShowFrmSonstiges"
        Me.chkShowFrmSonstiges.Size = New System.Drawing.Size(72, 17)
        Me.chkShowFrmSonstiges.TabIndex = 23
        Me.chkShowFrmSonstiges.Text = "Sonstiges"
        Me.chkShowFrmSonstiges.UseVisualStyleBackColor = True
        '
        'chkShowFrmAbinderungen
        '
        Me.chkShowFrmAbinderungen.AutoSize = True
        Me.chkShowFrmAbinderungen.Enabled = False
        Me.chkShowFrmAbinderungen.Location = New System.Drawing.Point(34, 92)
        Me.chkShowFrmAbinderungen.Name = "chkShowFrmAbinderungen"
        Me.chkShowFrmAbinderungen.Size = New System.Drawing.Size(182, 17)
        Me.chkShowFrmAbinderungen.TabIndex = 22
        Me.chkShowFrmAbinderungen.Text = "Abminderungen und Erhöhungen"
        Me.chkShowFrmAbinderungen.UseVisualStyleBackColor = True
        '
        'chkShowFrmLeistungsphasen
        '
        Me.chkShowFrmLeistungsphasen.AutoSize = True
        Me.chkShowFrmLeistungsphasen.Enabled = False
        Me.chkShowFrmLeistungsphasen.Location = New System.Drawing.Point(34, 77)
        Me.chkShowFrmLeistungsphasen.Name = "chkShowFrmLeistungsphasen"
        Me.chkShowFrmLeistungsphasen.Size = New System.Drawing.Size(106, 17)
        Me.chkShowFrmLeistungsphasen.TabIndex = 21
        Me.chkShowFrmLeistungsphasen.Text = "Leistungsphasen"
        Me.chkShowFrmLeistungsphasen.UseVisualStyleBackColor = True
        '
        'chkShowFrmGrundhonorar
        '
        Me.chkShowFrmGrundhonorar.AutoSize = True
        Me.chkShowFrmGrundhonorar.Enabled = False
        Me.chkShowFrmGrundhonorar.Location = New System.Drawing.Point(34, 62)
        Me.chkShowFrmGrundhonorar.Name = "chkShowFrmGrundhonorar"
        Me.chkShowFrmGrundhonorar.Size = New System.Drawing.Size(91, 17)
        Me.chkShowFrmGrundhonorar.TabIndex = 20
        Me.chkShowFrmGrundhonorar.Text = "Grundhonorar"
        Me.chkShowFrmGrundhonorar.UseVisualStyleBackColor = True
        '
        'chkShowFrmHonorartafel
        '
        Me.chkShowFrmHonorartafel.AutoSize = True
        Me.chkShowFrmHonorartafel.Enabled = False
        Me.chkShowFrmHonorartafel.Location = New System.Drawing.Point(34, 47)
        Me.chkShowFrmHonorartafel.Name = "chkShowFrmHonorartafel"
        Me.chkShowFrmHonorartafel.Size = New System.Drawing.Size(84, 17)
        Me.chkShowFrmHonorartafel.TabIndex = 19
        Me.chkShowFrmHonorartafel.Text = "Honorartafel"
        Me.chkShowFrmHonorartafel.UseVisualStyleBackColor = True
        '
        'chkShowCurrentFrames
        '
        Me.chkShowCurrentFrames.AutoSize = True
        Me.chkShowCurrentFrames.Checked = True
        Me.chkShowCurrentFrames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowCurrentFrames.Location = New System.Drawing.Point(14, 22)
        Me.chkShowCurrentFrames.Name = "chkShowCurrentFrames"
        Me.chkShowCurrentFrames.Size = New System.Drawing.Size(224, 17)
        Me.chkShowCurrentFrames.TabIndex = 18
        Me.chkShowCurrentFrames.Text = "Aktuelle Ansicht beim schließen speichern"
        Me.chkShowCurrentFrames.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(447, 244)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Allgemein"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.nudNKvH)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(431, 72)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Rundungen"
        '
        'nudNKvH
        '
        Me.nudNKvH.Location = New System.Drawing.Point(172, 25)
        Me.nudNKvH.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudNKvH.Name = "nudNKvH"
        Me.nudNKvH.Size = New System.Drawing.Size(64, 20)
        Me.nudNKvH.TabIndex = 9
        Me.nudNKvH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudNKvH.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Nachkommastellen v.H.-Sätze "
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkNKaufNachweis)
        Me.GroupBox3.Controls.Add(Me.txtNebenkostensatz)
        Me.GroupBox3.Controls.Add(Me.txtMehrwertsteuersatz)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(425, 142)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mehrwertsteuer und Nebenkosten"
        '
        'chkNKaufNachweis
        '
        Me.chkNKaufNachweis.AutoSize = True
        Me.chkNKaufNachweis.Location = New System.Drawing.Point(264, 34)
        Me.chkNKaufNachweis.Name = "chkNKaufNachweis"
        Me.chkNKaufNachweis.Size = New System.Drawing.Size(91, 17)
        Me.chkNKaufNachweis.TabIndex = 7
        Me.chkNKaufNachweis.Text = "auf Nachweis"
        Me.chkNKaufNachweis.UseVisualStyleBackColor = True
        '
        'txtNebenkostensatz
        '
        Me.txtNebenkostensatz.Location = New System.Drawing.Point(172, 32)
        Me.txtNebenkostensatz.Name = "txtNebenkostensatz"
        Me.txtNebenkostensatz.Size = New System.Drawing.Size(64, 20)
        Me.txtNebenkostensatz.TabIndex = 2
        Me.txtNebenkostensatz.Text = "5,0 %"
        Me.txtNebenkostensatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMehrwertsteuersatz
        '
        Me.txtMehrwertsteuersatz.Location = New System.Drawing.Point(172, 55)
        Me.txtMehrwertsteuersatz.Name = "txtMehrwertsteuersatz"
        Me.txtMehrwertsteuersatz.Size = New System.Drawing.Size(64, 20)
        Me.txtMehrwertsteuersatz.TabIndex = 3
        Me.txtMehrwertsteuersatz.Text = "19,0 %"
        Me.txtMehrwertsteuersatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Nebenkostensatz"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Mehrwertsteuersatz"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(447, 244)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "HOAI-Ausgaben"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkEuroStattDM)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 185)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(425, 45)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Währung"
        '
        'chkEuroStattDM
        '
        Me.chkEuroStattDM.AutoSize = True
        Me.chkEuroStattDM.Location = New System.Drawing.Point(15, 20)
        Me.chkEuroStattDM.Name = "chkEuroStattDM"
        Me.chkEuroStattDM.Size = New System.Drawing.Size(337, 17)
        Me.chkEuroStattDM.TabIndex = 7
        Me.chkEuroStattDM.Text = "Bei HOAI-Ausgaben 1991 - 1996  DM-Werte in EURO umrechnen"
        Me.chkEuroStattDM.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbxHOAITafel)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.optInterPol1)
        Me.GroupBox4.Controls.Add(Me.optInterPol2)
        Me.GroupBox4.Controls.Add(Me.cbxHOAIAusgabe)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(425, 170)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "HOAI-Ausgabe"
        '
        'cbxHOAITafel
        '
        Me.cbxHOAITafel.FormattingEnabled = True
        Me.cbxHOAITafel.Location = New System.Drawing.Point(315, 47)
        Me.cbxHOAITafel.Name = "cbxHOAITafel"
        Me.cbxHOAITafel.Size = New System.Drawing.Size(100, 21)
        Me.cbxHOAITafel.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Honorartafel"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Beim unterschreiten der Tafelwerte"
        '
        'optInterPol1
        '
        Me.optInterPol1.AutoSize = True
        Me.optInterPol1.Checked = True
        Me.optInterPol1.Location = New System.Drawing.Point(15, 113)
        Me.optInterPol1.Name = "optInterPol1"
        Me.optInterPol1.Size = New System.Drawing.Size(284, 17)
        Me.optInterPol1.TabIndex = 10
        Me.optInterPol1.TabStop = True
        Me.optInterPol1.Text = "über die ersten zwei Tafelwerte rückwärts extrapolieren"
        Me.optInterPol1.UseVisualStyleBackColor = True
        '
        'optInterPol2
        '
        Me.optInterPol2.AutoSize = True
        Me.optInterPol2.Location = New System.Drawing.Point(15, 133)
        Me.optInterPol2.Name = "optInterPol2"
        Me.optInterPol2.Size = New System.Drawing.Size(240, 17)
        Me.optInterPol2.TabIndex = 9
        Me.optInterPol2.Text = "zwischen 0 und erstem Tafelwert interpolieren"
        Me.optInterPol2.UseVisualStyleBackColor = True
        '
        'cbxHOAIAusgabe
        '
        Me.cbxHOAIAusgabe.FormattingEnabled = True
        Me.cbxHOAIAusgabe.Items.AddRange(New Object() {"HOAI 2013", "HOAI 2009", "HOAI 2002", "HOAI 1996", "HOAI 1991"})
        Me.cbxHOAIAusgabe.Location = New System.Drawing.Point(315, 20)
        Me.cbxHOAIAusgabe.Name = "cbxHOAIAusgabe"
        Me.cbxHOAIAusgabe.Size = New System.Drawing.Size(100, 21)
        Me.cbxHOAIAusgabe.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Beim Start des Programms verwenden"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(447, 244)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Drucken & Export  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkExportProjektangaben)
        Me.GroupBox8.Controls.Add(Me.chkExportDate)
        Me.GroupBox8.Controls.Add(Me.chkExportRechenwegToExcel)
        Me.GroupBox8.Controls.Add(Me.chkExportRechenwegToWord)
        Me.GroupBox8.Controls.Add(Me.chkZellbezug)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 100)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(425, 138)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Export"
        '
        'chkExportProjektangaben
        '
        Me.chkExportProjektangaben.AutoSize = True
        Me.chkExportProjektangaben.Location = New System.Drawing.Point(20, 19)
        Me.chkExportProjektangaben.Name = "chkExportProjektangaben"
        Me.chkExportProjektangaben.Size = New System.Drawing.Size(181, 17)
        Me.chkExportProjektangaben.TabIndex = 2
        Me.chkExportProjektangaben.Text = "Projekt-Nr. / Projektbezeichnung"
        Me.chkExportProjektangaben.UseVisualStyleBackColor = True
        '
        'chkExportDate
        '
        Me.chkExportDate.AutoSize = True
        Me.chkExportDate.Location = New System.Drawing.Point(20, 39)
        Me.chkExportDate.Name = "chkExportDate"
        Me.chkExportDate.Size = New System.Drawing.Size(60, 17)
        Me.chkExportDate.TabIndex = 2
        Me.chkExportDate.Text = "Datum "
        Me.chkExportDate.UseVisualStyleBackColor = True
        '
        'chkExportRechenwegToExcel
        '
        Me.chkExportRechenwegToExcel.AutoSize = True
        Me.chkExportRechenwegToExcel.Location = New System.Drawing.Point(20, 79)
        Me.chkExportRechenwegToExcel.Name = "chkExportRechenwegToExcel"
        Me.chkExportRechenwegToExcel.Size = New System.Drawing.Size(279, 17)
        Me.chkExportRechenwegToExcel.TabIndex = 1
        Me.chkExportRechenwegToExcel.Text = "Rechenweg des Grundhonorars nach Microsoft Excel"
        Me.chkExportRechenwegToExcel.UseVisualStyleBackColor = True
        '
        'chkExportRechenwegToWord
        '
        Me.chkExportRechenwegToWord.AutoSize = True
        Me.chkExportRechenwegToWord.Location = New System.Drawing.Point(20, 59)
        Me.chkExportRechenwegToWord.Name = "chkExportRechenwegToWord"
        Me.chkExportRechenwegToWord.Size = New System.Drawing.Size(279, 17)
        Me.chkExportRechenwegToWord.TabIndex = 1
        Me.chkExportRechenwegToWord.Text = "Rechenweg des Grundhonorars nach Microsoft Word"
        Me.chkExportRechenwegToWord.UseVisualStyleBackColor = True
        '
        'chkZellbezug
        '
        Me.chkZellbezug.AutoSize = True
        Me.chkZellbezug.Location = New System.Drawing.Point(20, 99)
        Me.chkZellbezug.Name = "chkZellbezug"
        Me.chkZellbezug.Size = New System.Drawing.Size(223, 17)
        Me.chkZellbezug.TabIndex = 0
        Me.chkZellbezug.Text = "Export nach Microsoft Excel mit Zellbezug"
        Me.chkZellbezug.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkPrintProjektangaben)
        Me.GroupBox6.Controls.Add(Me.chkDatumDrucken)
        Me.GroupBox6.Controls.Add(Me.chkPrintRechenweg)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(425, 84)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Drucken"
        '
        'chkPrintProjektangaben
        '
        Me.chkPrintProjektangaben.AutoSize = True
        Me.chkPrintProjektangaben.Location = New System.Drawing.Point(20, 15)
        Me.chkPrintProjektangaben.Name = "chkPrintProjektangaben"
        Me.chkPrintProjektangaben.Size = New System.Drawing.Size(181, 17)
        Me.chkPrintProjektangaben.TabIndex = 1
        Me.chkPrintProjektangaben.Text = "Projekt-Nr. / Projektbezeichnung"
        Me.chkPrintProjektangaben.UseVisualStyleBackColor = True
        '
        'chkDatumDrucken
        '
        Me.chkDatumDrucken.AutoSize = True
        Me.chkDatumDrucken.Location = New System.Drawing.Point(20, 35)
        Me.chkDatumDrucken.Name = "chkDatumDrucken"
        Me.chkDatumDrucken.Size = New System.Drawing.Size(60, 17)
        Me.chkDatumDrucken.TabIndex = 1
        Me.chkDatumDrucken.Text = "Datum "
        Me.chkDatumDrucken.UseVisualStyleBackColor = True
        '
        'chkPrintRechenweg
        '
        Me.chkPrintRechenweg.AutoSize = True
        Me.chkPrintRechenweg.Location = New System.Drawing.Point(20, 55)
        Me.chkPrintRechenweg.Name = "chkPrintRechenweg"
        Me.chkPrintRechenweg.Size = New System.Drawing.Size(177, 17)
        Me.chkPrintRechenweg.TabIndex = 0
        Me.chkPrintRechenweg.Text = "Rechenweg des Grundhonorars"
        Me.chkPrintRechenweg.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(473, 330)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optionen"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.nudNKvH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowFrmGesamthonorar As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrmSonstiges As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrmAbinderungen As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrmLeistungsphasen As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrmGrundhonorar As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrmHonorartafel As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCurrentFrames As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFrameSummery As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNebenkostensatz As System.Windows.Forms.TextBox
    Friend WithEvents txtMehrwertsteuersatz As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEuroStattDM As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxHOAIAusgabe As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPrintRechenweg As System.Windows.Forms.CheckBox
    Friend WithEvents optInterPol2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents optInterPol1 As System.Windows.Forms.RadioButton
    Friend WithEvents cbxHOAITafel As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudNKvH As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkZellbezug As System.Windows.Forms.CheckBox
    Friend WithEvents chkDatumDrucken As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportRechenwegToWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportRechenwegToExcel As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNKaufNachweis As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintProjektangaben As System.Windows.Forms.CheckBox
    Friend WithEvents chkExportProjektangaben As System.Windows.Forms.CheckBox

End Class
