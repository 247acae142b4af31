Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.txtBarometer = New System.Windows.Forms.TextBox()
        Me.cbxParargraph = New System.Windows.Forms.ComboBox()
        Me.txtLeistungsbild = New System.Windows.Forms.TextBox()
        Me.cbxHonorarzone = New System.Windows.Forms.ComboBox()
        Me.cbxhonorarsatz = New System.Windows.Forms.ComboBox()
        Me.txtHonorarsatz = New System.Windows.Forms.TextBox()
        Me.txtEingangsangabe = New System.Windows.Forms.TextBox()
        Me.txtGrundhonorar = New System.Windows.Forms.TextBox()
        Me.dgvLeistungsphasen = New System.Windows.Forms.DataGridView()
        Me.Lph = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Leistung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.von = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.honorar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtGesamtbewertung = New System.Windows.Forms.TextBox()
        Me.txtGrundhonorarBewertet = New System.Windows.Forms.TextBox()
        Me.optLeistungsbildSub1 = New System.Windows.Forms.RadioButton()
        Me.optLeistungsbildSub2 = New System.Windows.Forms.RadioButton()
        Me.chkUmbauten = New System.Windows.Forms.CheckBox()
        Me.chkWiederholungen = New System.Windows.Forms.CheckBox()
        Me.txtUmbauHonorar = New System.Windows.Forms.TextBox()
        Me.txtWiederholungHonorar = New System.Windows.Forms.TextBox()
        Me.txtUmbauSatz = New System.Windows.Forms.TextBox()
        Me.txtWiederholungSatz = New System.Windows.Forms.TextBox()
        Me.txtGrundhonorarGemindert = New System.Windows.Forms.TextBox()
        Me.chkBesondereLeistungenNebenkostenwirksam = New System.Windows.Forms.CheckBox()
        Me.txtBesondereLeistungen = New System.Windows.Forms.TextBox()
        Me.txtZwischensumme = New System.Windows.Forms.TextBox()
        Me.txtNebenkosten = New System.Windows.Forms.TextBox()
        Me.txtNebenkostensatz = New System.Windows.Forms.TextBox()
        Me.txtNettohonorar = New System.Windows.Forms.TextBox()
        Me.txtMehrwertsteuersatz = New System.Windows.Forms.TextBox()
        Me.txtMehrwertsteuer = New System.Windows.Forms.TextBox()
        Me.txtBruttohonorar = New System.Windows.Forms.TextBox()
        Me.HelpProvider2 = New System.Windows.Forms.HelpProvider()
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbNeu = New System.Windows.Forms.ToolStripButton()
        Me.tsbOeffnen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDrucken = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbEnhance = New System.Windows.Forms.ToolStripButton()
        Me.tsbReduce = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExportToWord = New System.Windows.Forms.ToolStripButton()
        Me.tsbExportToExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbProjekteigenschaften = New System.Windows.Forms.ToolStripButton()
        Me.tsbWebUpdate = New System.Windows.Forms.ToolStripButton()
        Me.tsbBarometer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbInfo = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNeu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOeffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpeichernUnter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProjekteigenschaften = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLastFile_05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFile_04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFile_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFile_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFile_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFileSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KompaktToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErweitertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BarometerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FixOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HOAIAusgabeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu2013 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu2009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_alte_ausgaben = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu2002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1996 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1991 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1988 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1985 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1977 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1971 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTafelfortschreibung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLineareExtrapolation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRifT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHIV = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAHOi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAHOh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEnhance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReduce = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWebUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.FragezeichenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegistrieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHOAI2013 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HOAIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHOAI2009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHOAI2002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gbxGesamthonorar = New System.Windows.Forms.GroupBox()
        Me.lblGesamthonorar = New System.Windows.Forms.Label()
        Me.picGesamthonorar = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.gbxSonstiges = New System.Windows.Forms.GroupBox()
        Me.lblSonstiges = New System.Windows.Forms.Label()
        Me.picSonstiges = New System.Windows.Forms.PictureBox()
        Me.lblNebenkosten = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbxErhoehungen = New System.Windows.Forms.GroupBox()
        Me.lblErhoehung = New System.Windows.Forms.Label()
        Me.picErhoehungen = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gbxLeistungsphasen = New System.Windows.Forms.GroupBox()
        Me.lblLeistungsphasen = New System.Windows.Forms.Label()
        Me.picLeistungsphasen = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gbxGrundhonorar = New System.Windows.Forms.GroupBox()
        Me.lblGrundhonorar = New System.Windows.Forms.Label()
        Me.picGrundhonorar = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblEingangswert = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbxHonorartafel = New System.Windows.Forms.GroupBox()
        Me.lblHonorartafel = New System.Windows.Forms.Label()
        Me.picHonorartafel = New System.Windows.Forms.PictureBox()
        Me.lblzuschlag04 = New System.Windows.Forms.Label()
        Me.lblZuschlag03 = New System.Windows.Forms.Label()
        Me.lblZuschlag02 = New System.Windows.Forms.Label()
        Me.lblZuschlag01 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblDifferenz04 = New System.Windows.Forms.Label()
        Me.lblDifferenz03 = New System.Windows.Forms.Label()
        Me.lblDifferenz02 = New System.Windows.Forms.Label()
        Me.lblDifferenz01 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslFileName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslAHOi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslAHOh = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslRifT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsstHIVKom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.HelpProvider3 = New System.Windows.Forms.HelpProvider()
        Me.HelpProvider4 = New System.Windows.Forms.HelpProvider()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvLeistungsphasen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.gbxGesamthonorar.SuspendLayout()
        CType(Me.picGesamthonorar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSonstiges.SuspendLayout()
        CType(Me.picSonstiges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxErhoehungen.SuspendLayout()
        CType(Me.picErhoehungen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxLeistungsphasen.SuspendLayout()
        CType(Me.picLeistungsphasen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGrundhonorar.SuspendLayout()
        CType(Me.picGrundhonorar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxHonorartafel.SuspendLayout()
        CType(Me.picHonorartafel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "hbr"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'cmdReset
        '
        Me.HelpProvider1.SetHelpKeyword(Me.cmdReset, "files\2 Anwendungsfenster\2.2 Barometer-Panel\Barometer-Panel.html")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdReset, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdReset.Location = New System.Drawing.Point(110, 10)
        Me.cmdReset.Name = "cmdReset"
        Me.HelpProvider1.SetShowHelp(Me.cmdReset, True)
        Me.cmdReset.Size = New System.Drawing.Size(45, 20)
        Me.cmdReset.TabIndex = 1
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'txtBarometer
        '
        Me.txtBarometer.BackColor = System.Drawing.SystemColors.Info
        Me.txtBarometer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.txtBarometer, "files\2 Anwendungsfenster\2.2 Barometer-Panel\Barometer-Panel.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBarometer, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBarometer.Location = New System.Drawing.Point(10, 60)
        Me.txtBarometer.Name = "txtBarometer"
        Me.HelpProvider1.SetShowHelp(Me.txtBarometer, True)
        Me.txtBarometer.Size = New System.Drawing.Size(150, 24)
        Me.txtBarometer.TabIndex = 7
        Me.txtBarometer.Text = "0,00 €"
        Me.txtBarometer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxParargraph
        '
        Me.cbxParargraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxParargraph.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cbxParargraph, "files\3 Programmteile\3.2 Honorartafel\Honorartafel.html")
        Me.HelpProvider1.SetHelpNavigator(Me.cbxParargraph, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.cbxParargraph, "")
        Me.cbxParargraph.Items.AddRange(New Object() {"a", "b", "c"})
        Me.cbxParargraph.Location = New System.Drawing.Point(10, 20)
        Me.cbxParargraph.Name = "cbxParargraph"
        Me.HelpProvider1.SetShowHelp(Me.cbxParargraph, True)
        Me.cbxParargraph.Size = New System.Drawing.Size(98, 21)
        Me.cbxParargraph.TabIndex = 0
        '
        'txtLeistungsbild
        '
        Me.txtLeistungsbild.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtLeistungsbild, "files\3 Programmteile\3.2 Honorartafel\Honorartafel.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtLeistungsbild, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtLeistungsbild.Location = New System.Drawing.Point(114, 20)
        Me.txtLeistungsbild.Name = "txtLeistungsbild"
        Me.txtLeistungsbild.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtLeistungsbild, True)
        Me.txtLeistungsbild.Size = New System.Drawing.Size(311, 20)
        Me.txtLeistungsbild.TabIndex = 9
        Me.txtLeistungsbild.TabStop = False
        Me.txtLeistungsbild.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbxHonorarzone
        '
        Me.cbxHonorarzone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHonorarzone.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cbxHonorarzone, "files\3 Programmteile\3.3 Grundhonorar\Honorarzone.html")
        Me.HelpProvider1.SetHelpNavigator(Me.cbxHonorarzone, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.cbxHonorarzone, "")
        Me.cbxHonorarzone.Location = New System.Drawing.Point(10, 37)
        Me.cbxHonorarzone.Name = "cbxHonorarzone"
        Me.HelpProvider1.SetShowHelp(Me.cbxHonorarzone, True)
        Me.cbxHonorarzone.Size = New System.Drawing.Size(98, 21)
        Me.cbxHonorarzone.TabIndex = 3
        '
        'cbxhonorarsatz
        '
        Me.cbxhonorarsatz.BackColor = System.Drawing.SystemColors.Window
        Me.cbxhonorarsatz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxhonorarsatz.FormattingEnabled = True
        Me.HelpProvider1.SetHelpKeyword(Me.cbxhonorarsatz, "files\3 Programmteile\3.3 Grundhonorar\Honorarsatz.html")
        Me.HelpProvider1.SetHelpNavigator(Me.cbxhonorarsatz, System.Windows.Forms.HelpNavigator.Topic)
        Me.cbxhonorarsatz.Items.AddRange(New Object() {"Mindestsatz", "Viertelsatz", "Drittelsatz", "Mittelsatz", "Zweidrittelsatz", "Dreiviertelsatz", "Höchstsatz", "Benutzerdefiniert"})
        Me.cbxhonorarsatz.Location = New System.Drawing.Point(114, 37)
        Me.cbxhonorarsatz.Name = "cbxhonorarsatz"
        Me.HelpProvider1.SetShowHelp(Me.cbxhonorarsatz, True)
        Me.cbxhonorarsatz.Size = New System.Drawing.Size(122, 21)
        Me.cbxhonorarsatz.TabIndex = 4
        '
        'txtHonorarsatz
        '
        Me.txtHonorarsatz.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtHonorarsatz, "files\3 Programmteile\3.3 Grundhonorar\Honorarsatz.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtHonorarsatz, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtHonorarsatz.Location = New System.Drawing.Point(243, 37)
        Me.txtHonorarsatz.Name = "txtHonorarsatz"
        Me.HelpProvider1.SetShowHelp(Me.txtHonorarsatz, True)
        Me.txtHonorarsatz.Size = New System.Drawing.Size(58, 20)
        Me.txtHonorarsatz.TabIndex = 5
        Me.txtHonorarsatz.TabStop = False
        Me.txtHonorarsatz.Text = "0,00 %"
        Me.txtHonorarsatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEingangsangabe
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtEingangsangabe, "files\3 Programmteile\3.3 Grundhonorar\Tafeleingangswert.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtEingangsangabe, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtEingangsangabe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtEingangsangabe.Location = New System.Drawing.Point(305, 37)
        Me.txtEingangsangabe.Name = "txtEingangsangabe"
        Me.HelpProvider1.SetShowHelp(Me.txtEingangsangabe, True)
        Me.txtEingangsangabe.Size = New System.Drawing.Size(120, 20)
        Me.txtEingangsangabe.TabIndex = 6
        Me.txtEingangsangabe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGrundhonorar
        '
        Me.txtGrundhonorar.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtGrundhonorar, "files\3 Programmteile\3.3 Grundhonorar\Ermitteltes Grundhonorar.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGrundhonorar, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtGrundhonorar.Location = New System.Drawing.Point(305, 60)
        Me.txtGrundhonorar.Name = "txtGrundhonorar"
        Me.txtGrundhonorar.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtGrundhonorar, True)
        Me.txtGrundhonorar.Size = New System.Drawing.Size(120, 20)
        Me.txtGrundhonorar.TabIndex = 8
        Me.txtGrundhonorar.TabStop = False
        Me.txtGrundhonorar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgvLeistungsphasen
        '
        Me.dgvLeistungsphasen.AllowUserToAddRows = False
        Me.dgvLeistungsphasen.AllowUserToDeleteRows = False
        Me.dgvLeistungsphasen.AllowUserToResizeColumns = False
        Me.dgvLeistungsphasen.AllowUserToResizeRows = False
        Me.dgvLeistungsphasen.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvLeistungsphasen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvLeistungsphasen.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLeistungsphasen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLeistungsphasen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLeistungsphasen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Lph, Me.Leistung, Me.von, Me.nix, Me.bis, Me.honorar})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLeistungsphasen.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvLeistungsphasen.EnableHeadersVisualStyles = False
        Me.HelpProvider1.SetHelpKeyword(Me.dgvLeistungsphasen, "files\3 Programmteile\3.4 Leistungsphasen\Bewertung.html")
        Me.HelpProvider1.SetHelpNavigator(Me.dgvLeistungsphasen, System.Windows.Forms.HelpNavigator.Topic)
        Me.dgvLeistungsphasen.Location = New System.Drawing.Point(10, 20)
        Me.dgvLeistungsphasen.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvLeistungsphasen.MultiSelect = False
        Me.dgvLeistungsphasen.Name = "dgvLeistungsphasen"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLeistungsphasen.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvLeistungsphasen.RowHeadersVisible = False
        Me.dgvLeistungsphasen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvLeistungsphasen.RowTemplate.Height = 17
        Me.dgvLeistungsphasen.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLeistungsphasen.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvLeistungsphasen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.HelpProvider1.SetShowHelp(Me.dgvLeistungsphasen, True)
        Me.dgvLeistungsphasen.Size = New System.Drawing.Size(415, 173)
        Me.dgvLeistungsphasen.TabIndex = 7
        '
        'Lph
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        Me.Lph.DefaultCellStyle = DataGridViewCellStyle2
        Me.Lph.Frozen = True
        Me.Lph.HeaderText = "Lph."
        Me.Lph.Name = "Lph"
        Me.Lph.ReadOnly = True
        Me.Lph.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Lph.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Lph.Width = 25
        '
        'Leistung
        '
        Me.Leistung.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        Me.Leistung.DefaultCellStyle = DataGridViewCellStyle3
        Me.Leistung.Frozen = True
        Me.Leistung.HeaderText = "Leistung"
        Me.Leistung.Name = "Leistung"
        Me.Leistung.ReadOnly = True
        Me.Leistung.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Leistung.Width = 159
        '
        'von
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Format = "N1"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Window
        Me.von.DefaultCellStyle = DataGridViewCellStyle4
        Me.von.Frozen = True
        Me.von.HeaderText = "v.H."
        Me.von.Name = "von"
        Me.von.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.von.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.von.Width = 35
        '
        'nix
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        Me.nix.DefaultCellStyle = DataGridViewCellStyle5
        Me.nix.Frozen = True
        Me.nix.HeaderText = ""
        Me.nix.Name = "nix"
        Me.nix.ReadOnly = True
        Me.nix.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.nix.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.nix.Width = 30
        '
        'bis
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.bis.DefaultCellStyle = DataGridViewCellStyle14
        Me.bis.Frozen = True
        Me.bis.HeaderText = "v.H."
        Me.bis.Name = "bis"
        Me.bis.ReadOnly = True
        Me.bis.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.bis.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.bis.Width = 30
        '
        'honorar
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        Me.honorar.DefaultCellStyle = DataGridViewCellStyle15
        Me.honorar.Frozen = True
        Me.honorar.HeaderText = "Honorar"
        Me.honorar.Name = "honorar"
        Me.honorar.ReadOnly = True
        Me.honorar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.honorar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.honorar.Width = 135
        '
        'txtGesamtbewertung
        '
        Me.txtGesamtbewertung.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtGesamtbewertung, "files\3 Programmteile\3.4 Leistungsphasen\Bewertetes Grundhonorar.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGesamtbewertung, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtGesamtbewertung.Location = New System.Drawing.Point(194, 197)
        Me.txtGesamtbewertung.Name = "txtGesamtbewertung"
        Me.HelpProvider1.SetShowHelp(Me.txtGesamtbewertung, True)
        Me.txtGesamtbewertung.Size = New System.Drawing.Size(40, 20)
        Me.txtGesamtbewertung.TabIndex = 10
        Me.txtGesamtbewertung.TabStop = False
        Me.txtGesamtbewertung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGrundhonorarBewertet
        '
        Me.txtGrundhonorarBewertet.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtGrundhonorarBewertet, "files\3 Programmteile\3.4 Leistungsphasen\Bewertetes Grundhonorar.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGrundhonorarBewertet, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtGrundhonorarBewertet.Location = New System.Drawing.Point(305, 197)
        Me.txtGrundhonorarBewertet.Name = "txtGrundhonorarBewertet"
        Me.HelpProvider1.SetShowHelp(Me.txtGrundhonorarBewertet, True)
        Me.txtGrundhonorarBewertet.Size = New System.Drawing.Size(120, 20)
        Me.txtGrundhonorarBewertet.TabIndex = 11
        Me.txtGrundhonorarBewertet.TabStop = False
        Me.txtGrundhonorarBewertet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'optLeistungsbildSub1
        '
        Me.optLeistungsbildSub1.AutoSize = True
        Me.optLeistungsbildSub1.Checked = True
        Me.HelpProvider1.SetHelpKeyword(Me.optLeistungsbildSub1, "files\3 Programmteile\3.4 Leistungsphasen\Bewertung.html")
        Me.HelpProvider1.SetHelpNavigator(Me.optLeistungsbildSub1, System.Windows.Forms.HelpNavigator.Topic)
        Me.optLeistungsbildSub1.Location = New System.Drawing.Point(10, 193)
        Me.optLeistungsbildSub1.Name = "optLeistungsbildSub1"
        Me.HelpProvider1.SetShowHelp(Me.optLeistungsbildSub1, True)
        Me.optLeistungsbildSub1.Size = New System.Drawing.Size(126, 17)
        Me.optLeistungsbildSub1.TabIndex = 8
        Me.optLeistungsbildSub1.TabStop = True
        Me.optLeistungsbildSub1.Text = "optLeistungsbildSub1"
        Me.optLeistungsbildSub1.UseVisualStyleBackColor = True
        '
        'optLeistungsbildSub2
        '
        Me.optLeistungsbildSub2.AutoSize = True
        Me.HelpProvider1.SetHelpKeyword(Me.optLeistungsbildSub2, "files\3 Programmteile\3.4 Leistungsphasen\Bewertung.html")
        Me.HelpProvider1.SetHelpNavigator(Me.optLeistungsbildSub2, System.Windows.Forms.HelpNavigator.Topic)
        Me.optLeistungsbildSub2.Location = New System.Drawing.Point(10, 210)
        Me.optLeistungsbildSub2.Name = "optLeistungsbildSub2"
        Me.HelpProvider1.SetShowHelp(Me.optLeistungsbildSub2, True)
        Me.optLeistungsbildSub2.Size = New System.Drawing.Size(126, 17)
        Me.optLeistungsbildSub2.TabIndex = 9
        Me.optLeistungsbildSub2.Text = "optLeistungsbildSub2"
        Me.optLeistungsbildSub2.UseVisualStyleBackColor = True
        '
        'chkUmbauten
        '
        Me.chkUmbauten.AutoSize = True
        Me.HelpProvider1.SetHelpKeyword(Me.chkUmbauten, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Umbauten.html")
        Me.HelpProvider1.SetHelpNavigator(Me.chkUmbauten, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkUmbauten.Location = New System.Drawing.Point(10, 23)
        Me.chkUmbauten.Name = "chkUmbauten"
        Me.HelpProvider1.SetShowHelp(Me.chkUmbauten, True)
        Me.chkUmbauten.Size = New System.Drawing.Size(170, 17)
        Me.chkUmbauten.TabIndex = 15
        Me.chkUmbauten.Text = "Umbauten / Modernisierungen"
        Me.chkUmbauten.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.chkUmbauten.UseVisualStyleBackColor = True
        '
        'chkWiederholungen
        '
        Me.chkWiederholungen.AutoSize = True
        Me.HelpProvider1.SetHelpKeyword(Me.chkWiederholungen, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Wiederholungen.html")
        Me.HelpProvider1.SetHelpNavigator(Me.chkWiederholungen, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkWiederholungen.Location = New System.Drawing.Point(10, 45)
        Me.chkWiederholungen.Name = "chkWiederholungen"
        Me.HelpProvider1.SetShowHelp(Me.chkWiederholungen, True)
        Me.chkWiederholungen.Size = New System.Drawing.Size(152, 17)
        Me.chkWiederholungen.TabIndex = 18
        Me.chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
        Me.chkWiederholungen.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.chkWiederholungen.UseVisualStyleBackColor = True
        '
        'txtUmbauHonorar
        '
        Me.txtUmbauHonorar.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtUmbauHonorar, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Umbauten.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtUmbauHonorar, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtUmbauHonorar.Location = New System.Drawing.Point(305, 20)
        Me.txtUmbauHonorar.Name = "txtUmbauHonorar"
        Me.HelpProvider1.SetShowHelp(Me.txtUmbauHonorar, True)
        Me.txtUmbauHonorar.Size = New System.Drawing.Size(120, 20)
        Me.txtUmbauHonorar.TabIndex = 17
        Me.txtUmbauHonorar.TabStop = False
        Me.txtUmbauHonorar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWiederholungHonorar
        '
        Me.txtWiederholungHonorar.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtWiederholungHonorar, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Wiederholungen.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtWiederholungHonorar, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtWiederholungHonorar.Location = New System.Drawing.Point(305, 45)
        Me.txtWiederholungHonorar.Name = "txtWiederholungHonorar"
        Me.HelpProvider1.SetShowHelp(Me.txtWiederholungHonorar, True)
        Me.txtWiederholungHonorar.Size = New System.Drawing.Size(120, 20)
        Me.txtWiederholungHonorar.TabIndex = 20
        Me.txtWiederholungHonorar.TabStop = False
        Me.txtWiederholungHonorar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUmbauSatz
        '
        Me.txtUmbauSatz.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtUmbauSatz, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Umbauten.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtUmbauSatz, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtUmbauSatz.Location = New System.Drawing.Point(243, 20)
        Me.txtUmbauSatz.Name = "txtUmbauSatz"
        Me.txtUmbauSatz.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtUmbauSatz, True)
        Me.txtUmbauSatz.Size = New System.Drawing.Size(58, 20)
        Me.txtUmbauSatz.TabIndex = 16
        Me.txtUmbauSatz.TabStop = False
        Me.txtUmbauSatz.Text = "0,00 %"
        Me.txtUmbauSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWiederholungSatz
        '
        Me.txtWiederholungSatz.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtWiederholungSatz, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Wiederholungen.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtWiederholungSatz, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtWiederholungSatz.Location = New System.Drawing.Point(243, 45)
        Me.txtWiederholungSatz.Name = "txtWiederholungSatz"
        Me.txtWiederholungSatz.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtWiederholungSatz, True)
        Me.txtWiederholungSatz.Size = New System.Drawing.Size(58, 20)
        Me.txtWiederholungSatz.TabIndex = 19
        Me.txtWiederholungSatz.TabStop = False
        Me.txtWiederholungSatz.Text = "0,00 %"
        Me.txtWiederholungSatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGrundhonorarGemindert
        '
        Me.txtGrundhonorarGemindert.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtGrundhonorarGemindert, "files\3 Programmteile\3.5 Abminderungen und Erhöhungen\Gemindertes Honorar.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtGrundhonorarGemindert, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtGrundhonorarGemindert.Location = New System.Drawing.Point(305, 70)
        Me.txtGrundhonorarGemindert.Name = "txtGrundhonorarGemindert"
        Me.HelpProvider1.SetShowHelp(Me.txtGrundhonorarGemindert, True)
        Me.txtGrundhonorarGemindert.Size = New System.Drawing.Size(120, 20)
        Me.txtGrundhonorarGemindert.TabIndex = 21
        Me.txtGrundhonorarGemindert.TabStop = False
        Me.txtGrundhonorarGemindert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkBesondereLeistungenNebenkostenwirksam
        '
        Me.chkBesondereLeistungenNebenkostenwirksam.AutoSize = True
        Me.HelpProvider1.SetHelpKeyword(Me.chkBesondereLeistungenNebenkostenwirksam, "files\3 Programmteile\3.6 Sonstiges\Besondere Leistungen.html")
        Me.HelpProvider1.SetHelpNavigator(Me.chkBesondereLeistungenNebenkostenwirksam, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkBesondereLeistungenNebenkostenwirksam.Location = New System.Drawing.Point(128, 25)
        Me.chkBesondereLeistungenNebenkostenwirksam.Name = "chkBesondereLeistungenNebenkostenwirksam"
        Me.HelpProvider1.SetShowHelp(Me.chkBesondereLeistungenNebenkostenwirksam, True)
        Me.chkBesondereLeistungenNebenkostenwirksam.Size = New System.Drawing.Size(129, 17)
        Me.chkBesondereLeistungenNebenkostenwirksam.TabIndex = 22
        Me.chkBesondereLeistungenNebenkostenwirksam.Text = "nebenkostenwirksam)"
        Me.chkBesondereLeistungenNebenkostenwirksam.UseVisualStyleBackColor = True
        '
        'txtBesondereLeistungen
        '
        Me.txtBesondereLeistungen.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpKeyword(Me.txtBesondereLeistungen, "files\3 Programmteile\3.6 Sonstiges\Besondere Leistungen.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBesondereLeistungen, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBesondereLeistungen.Location = New System.Drawing.Point(305, 20)
        Me.txtBesondereLeistungen.Name = "txtBesondereLeistungen"
        Me.HelpProvider1.SetShowHelp(Me.txtBesondereLeistungen, True)
        Me.txtBesondereLeistungen.Size = New System.Drawing.Size(120, 20)
        Me.txtBesondereLeistungen.TabIndex = 23
        Me.txtBesondereLeistungen.Text = "0,00 €"
        Me.txtBesondereLeistungen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtZwischensumme
        '
        Me.txtZwischensumme.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtZwischensumme, "files\3 Programmteile\3.6 Sonstiges\Zwischensumme.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtZwischensumme, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtZwischensumme.Location = New System.Drawing.Point(305, 45)
        Me.txtZwischensumme.Name = "txtZwischensumme"
        Me.HelpProvider1.SetShowHelp(Me.txtZwischensumme, True)
        Me.txtZwischensumme.Size = New System.Drawing.Size(120, 20)
        Me.txtZwischensumme.TabIndex = 24
        Me.txtZwischensumme.TabStop = False
        Me.txtZwischensumme.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNebenkosten
        '
        Me.txtNebenkosten.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtNebenkosten, "files\3 Programmteile\3.6 Sonstiges\Nebenkosten.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNebenkosten, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtNebenkosten.Location = New System.Drawing.Point(305, 70)
        Me.txtNebenkosten.Name = "txtNebenkosten"
        Me.HelpProvider1.SetShowHelp(Me.txtNebenkosten, True)
        Me.txtNebenkosten.Size = New System.Drawing.Size(120, 20)
        Me.txtNebenkosten.TabIndex = 26
        Me.txtNebenkosten.TabStop = False
        Me.txtNebenkosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNebenkostensatz
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtNebenkostensatz, "files\3 Programmteile\3.6 Sonstiges\Nebenkosten.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNebenkostensatz, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtNebenkostensatz.Location = New System.Drawing.Point(243, 70)
        Me.txtNebenkostensatz.Name = "txtNebenkostensatz"
        Me.HelpProvider1.SetShowHelp(Me.txtNebenkostensatz, True)
        Me.txtNebenkostensatz.Size = New System.Drawing.Size(58, 20)
        Me.txtNebenkostensatz.TabIndex = 25
        Me.txtNebenkostensatz.Text = "5,00 %"
        Me.txtNebenkostensatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNettohonorar
        '
        Me.txtNettohonorar.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtNettohonorar, "files\3 Programmteile\3.7 Gesamthonorar\Nettohonorar.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNettohonorar, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtNettohonorar.Location = New System.Drawing.Point(305, 20)
        Me.txtNettohonorar.Name = "txtNettohonorar"
        Me.HelpProvider1.SetShowHelp(Me.txtNettohonorar, True)
        Me.txtNettohonorar.Size = New System.Drawing.Size(120, 20)
        Me.txtNettohonorar.TabIndex = 27
        Me.txtNettohonorar.TabStop = False
        Me.txtNettohonorar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMehrwertsteuersatz
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtMehrwertsteuersatz, "files\3 Programmteile\3.7 Gesamthonorar\Mehrwertsteuer.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtMehrwertsteuersatz, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtMehrwertsteuersatz.Location = New System.Drawing.Point(243, 45)
        Me.txtMehrwertsteuersatz.Name = "txtMehrwertsteuersatz"
        Me.HelpProvider1.SetShowHelp(Me.txtMehrwertsteuersatz, True)
        Me.txtMehrwertsteuersatz.Size = New System.Drawing.Size(58, 20)
        Me.txtMehrwertsteuersatz.TabIndex = 28
        Me.txtMehrwertsteuersatz.Text = "19,00 %"
        Me.txtMehrwertsteuersatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMehrwertsteuer
        '
        Me.txtMehrwertsteuer.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtMehrwertsteuer, "files\3 Programmteile\3.7 Gesamthonorar\Mehrwertsteuer.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtMehrwertsteuer, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtMehrwertsteuer.Location = New System.Drawing.Point(305, 45)
        Me.txtMehrwertsteuer.Name = "txtMehrwertsteuer"
        Me.HelpProvider1.SetShowHelp(Me.txtMehrwertsteuer, True)
        Me.txtMehrwertsteuer.Size = New System.Drawing.Size(120, 20)
        Me.txtMehrwertsteuer.TabIndex = 29
        Me.txtMehrwertsteuer.TabStop = False
        Me.txtMehrwertsteuer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBruttohonorar
        '
        Me.txtBruttohonorar.BackColor = System.Drawing.SystemColors.Control
        Me.HelpProvider1.SetHelpKeyword(Me.txtBruttohonorar, "files\3 Programmteile\3.7 Gesamthonorar\Bruttohonorar.html")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBruttohonorar, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBruttohonorar.Location = New System.Drawing.Point(305, 70)
        Me.txtBruttohonorar.Name = "txtBruttohonorar"
        Me.HelpProvider1.SetShowHelp(Me.txtBruttohonorar, True)
        Me.txtBruttohonorar.Size = New System.Drawing.Size(120, 20)
        Me.txtBruttohonorar.TabIndex = 30
        Me.txtBruttohonorar.TabStop = False
        Me.txtBruttohonorar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HelpProvider2
        '
        Me.HelpProvider2.HelpNamespace = ""
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNeu, Me.tsbOeffnen, Me.tsbSpeichern, Me.ToolStripSeparator1, Me.tsbDrucken, Me.ToolStripButton5, Me.tsbEnhance, Me.tsbReduce, Me.ToolStripSeparator11, Me.tsbExportToWord, Me.tsbExportToExcel, Me.ToolStripSeparator2, Me.tsbProjekteigenschaften, Me.tsbWebUpdate, Me.tsbBarometer, Me.ToolStripSeparator3, Me.tsbInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(634, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 1
        '
        'tsbNeu
        '
        Me.tsbNeu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNeu.Image = My.Resources.Resources.page
        Me.tsbNeu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNeu.Name = "tsbNeu"
        Me.tsbNeu.Size = New System.Drawing.Size(23, 22)
        Me.tsbNeu.Text = "ToolStripButton1"
        Me.tsbNeu.ToolTipText = "Neue Honorarberechnung"
        '
        'tsbOeffnen
        '
        Me.tsbOeffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOeffnen.Image = My.Resources.Resources.open
        Me.tsbOeffnen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOeffnen.Name = "tsbOeffnen"
        Me.tsbOeffnen.Size = New System.Drawing.Size(23, 22)
        Me.tsbOeffnen.Text = "ToolStripButton2"
        Me.tsbOeffnen.ToolTipText = "Datei öffnen"
        '
        'tsbSpeichern
        '
        Me.tsbSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSpeichern.Image = My.Resources.Resources.save
        Me.tsbSpeichern.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSpeichern.Name = "tsbSpeichern"
        Me.tsbSpeichern.Size = New System.Drawing.Size(23, 22)
        Me.tsbSpeichern.Text = "ToolStripButton3"
        Me.tsbSpeichern.ToolTipText = "Datei speichern"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbDrucken
        '
        Me.tsbDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDrucken.Image = My.Resources.Resources.print
        Me.tsbDrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDrucken.Name = "tsbDrucken"
        Me.tsbDrucken.Size = New System.Drawing.Size(23, 22)
        Me.tsbDrucken.Text = "ToolStripButton4"
        Me.tsbDrucken.ToolTipText = "Drucken"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(6, 25)
        '
        'tsbEnhance
        '
        Me.tsbEnhance.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEnhance.Image = My.Resources.Resources.more
        Me.tsbEnhance.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEnhance.Name = "tsbEnhance"
        Me.tsbEnhance.Size = New System.Drawing.Size(23, 22)
        Me.tsbEnhance.Text = "ToolStripButton1"
        '
        'tsbReduce
        '
        Me.tsbReduce.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbReduce.Image = My.Resources.Resources.less
        Me.tsbReduce.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReduce.Name = "tsbReduce"
        Me.tsbReduce.Size = New System.Drawing.Size(23, 22)
        Me.tsbReduce.Text = "ToolStripButton2"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tsbExportToWord
        '
        Me.tsbExportToWord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExportToWord.Image = My.Resources.Resources.word
        Me.tsbExportToWord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToWord.Name = "tsbExportToWord"
        Me.tsbExportToWord.Size = New System.Drawing.Size(23, 22)
        Me.tsbExportToWord.Text = "ToolStripButton6"
        Me.tsbExportToWord.ToolTipText = "Export nach Microsoft Word"
        '
        'tsbExportToExcel
        '
        Me.tsbExportToExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExportToExcel.Image = My.Resources.Resources.excel
        Me.tsbExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToExcel.Name = "tsbExportToExcel"
        Me.tsbExportToExcel.Size = New System.Drawing.Size(23, 22)
        Me.tsbExportToExcel.Text = "ToolStripButton7"
        Me.tsbExportToExcel.ToolTipText = "Export nach Microsoft Excel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbProjekteigenschaften
        '
        Me.tsbProjekteigenschaften.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbProjekteigenschaften.Image = My.Resources.Resources.properties
        Me.tsbProjekteigenschaften.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProjekteigenschaften.Name = "tsbProjekteigenschaften"
        Me.tsbProjekteigenschaften.Size = New System.Drawing.Size(23, 22)
        Me.tsbProjekteigenschaften.Text = "ToolStripButton1"
        '
        'tsbWebUpdate
        '
        Me.tsbWebUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbWebUpdate.Image = My.Resources.Resources.update
        Me.tsbWebUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWebUpdate.Name = "tsbWebUpdate"
        Me.tsbWebUpdate.Size = New System.Drawing.Size(23, 22)
        Me.tsbWebUpdate.Text = "ToolStripButton8"
        Me.tsbWebUpdate.ToolTipText = "Web-Update"
        '
        'tsbBarometer
        '
        Me.tsbBarometer.CheckOnClick = True
        Me.tsbBarometer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBarometer.Image = My.Resources.Resources.extend
        Me.tsbBarometer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBarometer.Name = "tsbBarometer"
        Me.tsbBarometer.Size = New System.Drawing.Size(23, 22)
        Me.tsbBarometer.Text = "ToolStripButton9"
        Me.tsbBarometer.ToolTipText = "Barometer-Panel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbInfo
        '
        Me.tsbInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInfo.Image = My.Resources.Resources.info
        Me.tsbInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInfo.Name = "tsbInfo"
        Me.tsbInfo.Size = New System.Drawing.Size(23, 22)
        Me.tsbInfo.Text = "ToolStripButton10"
        Me.tsbInfo.ToolTipText = "Info"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.AnsichtToolStripMenuItem, Me.HOAIAusgabeToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.FragezeichenToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNeu, Me.mnuOeffnen, Me.ToolStripSeparator4, Me.mnuSpeichern, Me.mnuSpeichernUnter, Me.mnuProjekteigenschaften, Me.ToolStripSeparator5, Me.ExportToolStripMenuItem, Me.mnuDrucken, Me.ToolStripSeparator6, Me.mnuLastFile_05, Me.mnuLastFile_04, Me.mnuLastFile_03, Me.mnuLastFile_02, Me.mnuLastFile_01, Me.mnuLastFileSeparator, Me.mnuBeenden})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.ShowShortcutKeys = False
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "&Datei"
        '
        'mnuNeu
        '
        Me.mnuNeu.Image = My.Resources.Resources.page
        Me.mnuNeu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuNeu.Name = "mnuNeu"
        Me.mnuNeu.Size = New System.Drawing.Size(197, 22)
        Me.mnuNeu.Text = "&Neu"
        '
        'mnuOeffnen
        '
        Me.mnuOeffnen.Image = My.Resources.Resources.open
        Me.mnuOeffnen.Name = "mnuOeffnen"
        Me.mnuOeffnen.ShortcutKeyDisplayString = "Strg+O"
        Me.mnuOeffnen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOeffnen.Size = New System.Drawing.Size(197, 22)
        Me.mnuOeffnen.Text = "Ö&ffnen..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(194, 6)
        '
        'mnuSpeichern
        '
        Me.mnuSpeichern.Image = My.Resources.Resources.save
        Me.mnuSpeichern.Name = "mnuSpeichern"
        Me.mnuSpeichern.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSpeichern.Size = New System.Drawing.Size(197, 22)
        Me.mnuSpeichern.Text = "&Speichern"
        '
        'mnuSpeichernUnter
        '
        Me.mnuSpeichernUnter.Name = "mnuSpeichernUnter"
        Me.mnuSpeichernUnter.Size = New System.Drawing.Size(197, 22)
        Me.mnuSpeichernUnter.Text = "Speichern &unter ..."
        '
        'mnuProjekteigenschaften
        '
        Me.mnuProjekteigenschaften.Image = My.Resources.Resources.properties
        Me.mnuProjekteigenschaften.Name = "mnuProjekteigenschaften"
        Me.mnuProjekteigenschaften.Size = New System.Drawing.Size(197, 22)
        Me.mnuProjekteigenschaften.Text = "Projekteigenschaften ..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(194, 6)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExportWord, Me.mnuExportExcel})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ExportToolStripMenuItem.Text = "Export "
        '
        'mnuExportWord
        '
        Me.mnuExportWord.Image = My.Resources.Resources.word
        Me.mnuExportWord.Name = "mnuExportWord"
        Me.mnuExportWord.Size = New System.Drawing.Size(222, 22)
        Me.mnuExportWord.Text = "Export nach Microsoft Word"
        '
        'mnuExportExcel
        '
        Me.mnuExportExcel.Image = My.Resources.Resources.excel
        Me.mnuExportExcel.Name = "mnuExportExcel"
        Me.mnuExportExcel.Size = New System.Drawing.Size(222, 22)
        Me.mnuExportExcel.Text = "Export nach Microsoft Excel"
        '
        'mnuDrucken
        '
        Me.mnuDrucken.Image = My.Resources.Resources.print
        Me.mnuDrucken.Name = "mnuDrucken"
        Me.mnuDrucken.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuDrucken.Size = New System.Drawing.Size(197, 22)
        Me.mnuDrucken.Text = "&Drucken"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(194, 6)
        '
        'mnuLastFile_05
        '
        Me.mnuLastFile_05.Name = "mnuLastFile_05"
        Me.mnuLastFile_05.Size = New System.Drawing.Size(197, 22)
        Me.mnuLastFile_05.Text = "mnuLastFile_05"
        '
        'mnuLastFile_04
        '
        Me.mnuLastFile_04.Name = "mnuLastFile_04"
        Me.mnuLastFile_04.Size = New System.Drawing.Size(197, 22)
        Me.mnuLastFile_04.Text = "mnuLastFile_04"
        '
        'mnuLastFile_03
        '
        Me.mnuLastFile_03.Name = "mnuLastFile_03"
        Me.mnuLastFile_03.Size = New System.Drawing.Size(197, 22)
        Me.mnuLastFile_03.Text = "mnuLastFile_03"
        '
        'mnuLastFile_02
        '
        Me.mnuLastFile_02.Name = "mnuLastFile_02"
        Me.mnuLastFile_02.Size = New System.Drawing.Size(197, 22)
        Me.mnuLastFile_02.Text = "mnuLastFile_02"
        '
        'mnuLastFile_01
        '
        Me.mnuLastFile_01.Name = "mnuLastFile_01"
        Me.mnuLastFile_01.Size = New System.Drawing.Size(197, 22)
        Me.mnuLastFile_01.Text = "mnuLastFile_01"
        '
        'mnuLastFileSeparator
        '
        Me.mnuLastFileSeparator.Name = "mnuLastFileSeparator"
        Me.mnuLastFileSeparator.Size = New System.Drawing.Size(194, 6)
        Me.mnuLastFileSeparator.Visible = False
        '
        'mnuBeenden
        '
        Me.mnuBeenden.Name = "mnuBeenden"
        Me.mnuBeenden.Size = New System.Drawing.Size(197, 22)
        Me.mnuBeenden.Text = "&Beenden"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KompaktToolStripMenuItem, Me.ErweitertToolStripMenuItem, Me.ToolStripSeparator7, Me.BarometerToolStripMenuItem, Me.FixOnTopToolStripMenuItem})
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.AnsichtToolStripMenuItem.Text = "&Ansicht"
        '
        'KompaktToolStripMenuItem
        '
        Me.KompaktToolStripMenuItem.Name = "KompaktToolStripMenuItem"
        Me.KompaktToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.KompaktToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.KompaktToolStripMenuItem.Text = "&kompakt"
        '
        'ErweitertToolStripMenuItem
        '
        Me.ErweitertToolStripMenuItem.Name = "ErweitertToolStripMenuItem"
        Me.ErweitertToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ErweitertToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ErweitertToolStripMenuItem.Text = "&erweitert"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(161, 6)
        '
        'BarometerToolStripMenuItem
        '
        Me.BarometerToolStripMenuItem.CheckOnClick = True
        Me.BarometerToolStripMenuItem.Image = My.Resources.Resources.extend
        Me.BarometerToolStripMenuItem.Name = "BarometerToolStripMenuItem"
        Me.BarometerToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.BarometerToolStripMenuItem.Text = "Barometer-&Panel"
        '
        'FixOnTopToolStripMenuItem
        '
        Me.FixOnTopToolStripMenuItem.CheckOnClick = True
        Me.FixOnTopToolStripMenuItem.Name = "FixOnTopToolStripMenuItem"
        Me.FixOnTopToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.FixOnTopToolStripMenuItem.Text = "Fix On &Top"
        '
        'HOAIAusgabeToolStripMenuItem
        '
        Me.HOAIAusgabeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu2013, Me.mnu2009, Me.mnu_alte_ausgaben, Me.ToolStripSeparator8, Me.mnuTafelfortschreibung})
        Me.HOAIAusgabeToolStripMenuItem.Name = "HOAIAusgabeToolStripMenuItem"
        Me.HOAIAusgabeToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.HOAIAusgabeToolStripMenuItem.Text = "&HOAI-Ausgabe"
        '
        'mnu2013
        '
        Me.mnu2013.Checked = True
        Me.mnu2013.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnu2013.Name = "mnu2013"
        Me.mnu2013.Size = New System.Drawing.Size(180, 22)
        Me.mnu2013.Text = "201&3"
        '
        'mnu2009
        '
        Me.mnu2009.CheckOnClick = True
        Me.mnu2009.Name = "mnu2009"
        Me.mnu2009.Size = New System.Drawing.Size(180, 22)
        Me.mnu2009.Text = "200&9"
        '
        'mnu_alte_ausgaben
        '
        Me.mnu_alte_ausgaben.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu2002, Me.mnu1996, Me.mnu1991, Me.mnu1988, Me.mnu1985, Me.mnu1977, Me.mnu1971})
        Me.mnu_alte_ausgaben.Name = "mnu_alte_ausgaben"
        Me.mnu_alte_ausgaben.Size = New System.Drawing.Size(180, 22)
        Me.mnu_alte_ausgaben.Text = "ältere Ausgaben"
        '
        'mnu2002
        '
        Me.mnu2002.CheckOnClick = True
        Me.mnu2002.Name = "mnu2002"
        Me.mnu2002.Size = New System.Drawing.Size(130, 22)
        Me.mnu2002.Text = "HOAI 2002"
        '
        'mnu1996
        '
        Me.mnu1996.CheckOnClick = True
        Me.mnu1996.Name = "mnu1996"
        Me.mnu1996.Size = New System.Drawing.Size(130, 22)
        Me.mnu1996.Text = "HOAI 1996"
        '
        'mnu1991
        '
        Me.mnu1991.CheckOnClick = True
        Me.mnu1991.Name = "mnu1991"
        Me.mnu1991.Size = New System.Drawing.Size(130, 22)
        Me.mnu1991.Text = "HOAI 1991"
        '
        'mnu1988
        '
        Me.mnu1988.CheckOnClick = True
        Me.mnu1988.Enabled = False
        Me.mnu1988.Name = "mnu1988"
        Me.mnu1988.Size = New System.Drawing.Size(130, 22)
        Me.mnu1988.Text = "HOAI 1988"
        Me.mnu1988.Visible = False
        '
        'mnu1985
        '
        Me.mnu1985.CheckOnClick = True
        Me.mnu1985.Enabled = False
        Me.mnu1985.Name = "mnu1985"
        Me.mnu1985.Size = New System.Drawing.Size(130, 22)
        Me.mnu1985.Text = "HOAI 1985"
        Me.mnu1985.Visible = False
        '
        'mnu1977
        '
        Me.mnu1977.CheckOnClick = True
        Me.mnu1977.Enabled = False
        Me.mnu1977.Name = "mnu1977"
        Me.mnu1977.Size = New System.Drawing.Size(130, 22)
        Me.mnu1977.Text = "HOAI 1977"
        Me.mnu1977.Visible = False
        '
        'mnu1971
        '
        Me.mnu1971.CheckOnClick = True
        Me.mnu1971.Enabled = False
        Me.mnu1971.Name = "mnu1971"
        Me.mnu1971.Size = New System.Drawing.Size(130, 22)
        Me.mnu1971.Text = "HOAI 1971"
        Me.mnu1971.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'mnuTafelfortschreibung
        '
        Me.mnuTafelfortschreibung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLineareExtrapolation, Me.mnuRifT, Me.mnuHIV, Me.mnuAHOi, Me.mnuAHOh})
        Me.mnuTafelfortschreibung.Name = "mnuTafelfortschreibung"
        Me.mnuTafelfortschreibung.Size = New System.Drawing.Size(180, 22)
        Me.mnuTafelfortschreibung.Text = "Tafel&überschreitung"
        '
        'mnuLineareExtrapolation
        '
        Me.mnuLineareExtrapolation.Name = "mnuLineareExtrapolation"
        Me.mnuLineareExtrapolation.Size = New System.Drawing.Size(200, 22)
        Me.mnuLineareExtrapolation.Text = "&lineare Extrapolation"
        '
        'mnuRifT
        '
        Me.mnuRifT.Name = "mnuRifT"
        Me.mnuRifT.Size = New System.Drawing.Size(200, 22)
        Me.mnuRifT.Text = "&RifT"
        '
        'mnuHIV
        '
        Me.mnuHIV.Name = "mnuHIV"
        Me.mnuHIV.Size = New System.Drawing.Size(200, 22)
        Me.mnuHIV.Text = "HI&V-Kom"
        '
        'mnuAHOi
        '
        Me.mnuAHOi.Name = "mnuAHOi"
        Me.mnuAHOi.Size = New System.Drawing.Size(200, 22)
        Me.mnuAHOi.Text = "AHO - &inhomogene BW"
        '
        'mnuAHOh
        '
        Me.mnuAHOh.Name = "mnuAHOh"
        Me.mnuAHOh.Size = New System.Drawing.Size(200, 22)
        Me.mnuAHOh.Text = "AHO - &homogene BW"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEnhance, Me.mnuReduce, Me.ToolStripSeparator12, Me.mnuOptionen, Me.mnuWebUpdate})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ExtrasToolStripMenuItem.Text = "E&xtras"
        '
        'mnuEnhance
        '
        Me.mnuEnhance.Image = My.Resources.Resources.more
        Me.mnuEnhance.Name = "mnuEnhance"
        Me.mnuEnhance.Size = New System.Drawing.Size(236, 22)
        Me.mnuEnhance.Text = "NK-Stelle v.H.-Satz hinzufügen"
        '
        'mnuReduce
        '
        Me.mnuReduce.Image = My.Resources.Resources.less
        Me.mnuReduce.Name = "mnuReduce"
        Me.mnuReduce.Size = New System.Drawing.Size(236, 22)
        Me.mnuReduce.Text = "NK-Stelle v.H.-Satz löschen"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(233, 6)
        '
        'mnuOptionen
        '
        Me.mnuOptionen.Name = "mnuOptionen"
        Me.mnuOptionen.Size = New System.Drawing.Size(236, 22)
        Me.mnuOptionen.Text = "&Optionen..."
        '
        'mnuWebUpdate
        '
        Me.mnuWebUpdate.Image = My.Resources.Resources.update
        Me.mnuWebUpdate.Name = "mnuWebUpdate"
        Me.mnuWebUpdate.Size = New System.Drawing.Size(236, 22)
        Me.mnuWebUpdate.Text = "Web-&Update"
        '
        'FragezeichenToolStripMenuItem
        '
        Me.FragezeichenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHilfe, Me.mnuRegistrieren, Me.ToolStripSeparator10, Me.mnuHOAI2013, Me.HOAIToolStripMenuItem, Me.ToolStripSeparator9, Me.mnuInfo})
        Me.FragezeichenToolStripMenuItem.Name = "FragezeichenToolStripMenuItem"
        Me.FragezeichenToolStripMenuItem.Size = New System.Drawing.Size(24, 20)
        Me.FragezeichenToolStripMenuItem.Text = "&?"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHilfe.Size = New System.Drawing.Size(187, 22)
        Me.mnuHilfe.Text = "&Hilfe..."
        '
        'mnuRegistrieren
        '
        Me.mnuRegistrieren.Name = "mnuRegistrieren"
        Me.mnuRegistrieren.Size = New System.Drawing.Size(187, 22)
        Me.mnuRegistrieren.Text = "Produkt &registrieren..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(184, 6)
        '
        'mnuHOAI2013
        '
        Me.mnuHOAI2013.Image = My.Resources.Resources.book
        Me.mnuHOAI2013.Name = "mnuHOAI2013"
        Me.mnuHOAI2013.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuHOAI2013.Size = New System.Drawing.Size(187, 22)
        Me.mnuHOAI2013.Text = "H&OAI 2013"
        '
        'HOAIToolStripMenuItem
        '
        Me.HOAIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHOAI2009, Me.mnuHOAI2002})
        Me.HOAIToolStripMenuItem.Name = "HOAIToolStripMenuItem"
        Me.HOAIToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.HOAIToolStripMenuItem.Text = "HOAI"
        '
        'mnuHOAI2009
        '
        Me.mnuHOAI2009.Image = My.Resources.Resources.book
        Me.mnuHOAI2009.Name = "mnuHOAI2009"
        Me.mnuHOAI2009.Size = New System.Drawing.Size(152, 22)
        Me.mnuHOAI2009.Text = "HOAI 2009"
        '
        'mnuHOAI2002
        '
        Me.mnuHOAI2002.Image = My.Resources.Resources.book
        Me.mnuHOAI2002.Name = "mnuHOAI2002"
        Me.mnuHOAI2002.Size = New System.Drawing.Size(152, 22)
        Me.mnuHOAI2002.Text = "HOAI 2002"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(184, 6)
        '
        'mnuInfo
        '
        Me.mnuInfo.Image = My.Resources.Resources.info
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Size = New System.Drawing.Size(187, 22)
        Me.mnuInfo.Text = "Inf&o..."
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(634, 704)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbxGesamthonorar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbxSonstiges)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbxErhoehungen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbxLeistungsphasen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbxGrundhonorar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbxHonorartafel)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblzuschlag04)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblZuschlag03)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblZuschlag02)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblZuschlag01)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblDifferenz04)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblDifferenz03)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblDifferenz02)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblDifferenz01)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtBarometer)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmdReset)
        Me.SplitContainer1.Size = New System.Drawing.Size(634, 682)
        Me.SplitContainer1.SplitterDistance = 450
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 1
        '
        'gbxGesamthonorar
        '
        Me.gbxGesamthonorar.Controls.Add(Me.lblGesamthonorar)
        Me.gbxGesamthonorar.Controls.Add(Me.picGesamthonorar)
        Me.gbxGesamthonorar.Controls.Add(Me.txtBruttohonorar)
        Me.gbxGesamthonorar.Controls.Add(Me.Label14)
        Me.gbxGesamthonorar.Controls.Add(Me.txtMehrwertsteuer)
        Me.gbxGesamthonorar.Controls.Add(Me.txtMehrwertsteuersatz)
        Me.gbxGesamthonorar.Controls.Add(Me.Label13)
        Me.gbxGesamthonorar.Controls.Add(Me.txtNettohonorar)
        Me.gbxGesamthonorar.Controls.Add(Me.Label12)
        Me.gbxGesamthonorar.Location = New System.Drawing.Point(5, 580)
        Me.gbxGesamthonorar.Name = "gbxGesamthonorar"
        Me.gbxGesamthonorar.Size = New System.Drawing.Size(435, 95)
        Me.gbxGesamthonorar.TabIndex = 5
        Me.gbxGesamthonorar.TabStop = False
        Me.gbxGesamthonorar.Text = "    Gesamthonorar"
        '
        'lblGesamthonorar
        '
        Me.lblGesamthonorar.AutoSize = True
        Me.lblGesamthonorar.Location = New System.Drawing.Point(335, 0)
        Me.lblGesamthonorar.Name = "lblGesamthonorar"
        Me.lblGesamthonorar.Size = New System.Drawing.Size(89, 13)
        Me.lblGesamthonorar.TabIndex = 32
        Me.lblGesamthonorar.Text = "lblGesamthonorar"
        Me.lblGesamthonorar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGesamthonorar.Visible = False
        '
        'picGesamthonorar
        '
        Me.picGesamthonorar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGesamthonorar.Image = My.Resources.Resources.minus
        Me.picGesamthonorar.Location = New System.Drawing.Point(5, -1)
        Me.picGesamthonorar.Name = "picGesamthonorar"
        Me.picGesamthonorar.Size = New System.Drawing.Size(16, 16)
        Me.picGesamthonorar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGesamthonorar.TabIndex = 31
        Me.picGesamthonorar.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Bruttohonorar"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Mehrwertsteuer"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Nettohonorar"
        '
        'gbxSonstiges
        '
        Me.gbxSonstiges.Controls.Add(Me.lblSonstiges)
        Me.gbxSonstiges.Controls.Add(Me.picSonstiges)
        Me.gbxSonstiges.Controls.Add(Me.txtNebenkostensatz)
        Me.gbxSonstiges.Controls.Add(Me.txtNebenkosten)
        Me.gbxSonstiges.Controls.Add(Me.lblNebenkosten)
        Me.gbxSonstiges.Controls.Add(Me.txtZwischensumme)
        Me.gbxSonstiges.Controls.Add(Me.Label10)
        Me.gbxSonstiges.Controls.Add(Me.txtBesondereLeistungen)
        Me.gbxSonstiges.Controls.Add(Me.chkBesondereLeistungenNebenkostenwirksam)
        Me.gbxSonstiges.Controls.Add(Me.Label9)
        Me.gbxSonstiges.Location = New System.Drawing.Point(5, 480)
        Me.gbxSonstiges.Name = "gbxSonstiges"
        Me.gbxSonstiges.Size = New System.Drawing.Size(435, 95)
        Me.gbxSonstiges.TabIndex = 4
        Me.gbxSonstiges.TabStop = False
        Me.gbxSonstiges.Text = "    Sonstiges"
        '
        'lblSonstiges
        '
        Me.lblSonstiges.AutoSize = True
        Me.lblSonstiges.Location = New System.Drawing.Point(365, 0)
        Me.lblSonstiges.Name = "lblSonstiges"
        Me.lblSonstiges.Size = New System.Drawing.Size(63, 13)
        Me.lblSonstiges.TabIndex = 28
        Me.lblSonstiges.Text = "lblSonstiges"
        Me.lblSonstiges.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSonstiges.Visible = False
        '
        'picSonstiges
        '
        Me.picSonstiges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSonstiges.Image = My.Resources.Resources.minus
        Me.picSonstiges.Location = New System.Drawing.Point(5, -1)
        Me.picSonstiges.Name = "picSonstiges"
        Me.picSonstiges.Size = New System.Drawing.Size(16, 16)
        Me.picSonstiges.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSonstiges.TabIndex = 27
        Me.picSonstiges.TabStop = False
        '
        'lblNebenkosten
        '
        Me.lblNebenkosten.AutoSize = True
        Me.lblNebenkosten.Location = New System.Drawing.Point(10, 75)
        Me.lblNebenkosten.Name = "lblNebenkosten"
        Me.lblNebenkosten.Size = New System.Drawing.Size(149, 13)
        Me.lblNebenkosten.TabIndex = 18
        Me.lblNebenkosten.Text = "Nebenkosten auf : 0.000,00 €"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Zwischensumme"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Besondere Leistungen ("
        '
        'gbxErhoehungen
        '
        Me.gbxErhoehungen.Controls.Add(Me.lblErhoehung)
        Me.gbxErhoehungen.Controls.Add(Me.picErhoehungen)
        Me.gbxErhoehungen.Controls.Add(Me.Label8)
        Me.gbxErhoehungen.Controls.Add(Me.txtGrundhonorarGemindert)
        Me.gbxErhoehungen.Controls.Add(Me.txtWiederholungSatz)
        Me.gbxErhoehungen.Controls.Add(Me.txtUmbauSatz)
        Me.gbxErhoehungen.Controls.Add(Me.txtWiederholungHonorar)
        Me.gbxErhoehungen.Controls.Add(Me.txtUmbauHonorar)
        Me.gbxErhoehungen.Controls.Add(Me.chkWiederholungen)
        Me.gbxErhoehungen.Controls.Add(Me.chkUmbauten)
        Me.gbxErhoehungen.Location = New System.Drawing.Point(5, 380)
        Me.gbxErhoehungen.Name = "gbxErhoehungen"
        Me.gbxErhoehungen.Size = New System.Drawing.Size(435, 95)
        Me.gbxErhoehungen.TabIndex = 3
        Me.gbxErhoehungen.TabStop = False
        Me.gbxErhoehungen.Text = "    Abminderungen und Erhöhungen"
        '
        'lblErhoehung
        '
        Me.lblErhoehung.AutoSize = True
        Me.lblErhoehung.Location = New System.Drawing.Point(358, 0)
        Me.lblErhoehung.Name = "lblErhoehung"
        Me.lblErhoehung.Size = New System.Drawing.Size(69, 13)
        Me.lblErhoehung.TabIndex = 23
        Me.lblErhoehung.Text = "lblErhoehung"
        Me.lblErhoehung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblErhoehung.Visible = False
        '
        'picErhoehungen
        '
        Me.picErhoehungen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picErhoehungen.Image = My.Resources.Resources.minus
        Me.picErhoehungen.Location = New System.Drawing.Point(5, -1)
        Me.picErhoehungen.Name = "picErhoehungen"
        Me.picErhoehungen.Size = New System.Drawing.Size(16, 16)
        Me.picErhoehungen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picErhoehungen.TabIndex = 22
        Me.picErhoehungen.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(255, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Honorar"
        '
        'gbxLeistungsphasen
        '
        Me.gbxLeistungsphasen.Controls.Add(Me.lblLeistungsphasen)
        Me.gbxLeistungsphasen.Controls.Add(Me.picLeistungsphasen)
        Me.gbxLeistungsphasen.Controls.Add(Me.optLeistungsbildSub2)
        Me.gbxLeistungsphasen.Controls.Add(Me.optLeistungsbildSub1)
        Me.gbxLeistungsphasen.Controls.Add(Me.Label5)
        Me.gbxLeistungsphasen.Controls.Add(Me.txtGrundhonorarBewertet)
        Me.gbxLeistungsphasen.Controls.Add(Me.txtGesamtbewertung)
        Me.gbxLeistungsphasen.Controls.Add(Me.dgvLeistungsphasen)
        Me.gbxLeistungsphasen.Location = New System.Drawing.Point(5, 145)
        Me.gbxLeistungsphasen.Name = "gbxLeistungsphasen"
        Me.gbxLeistungsphasen.Size = New System.Drawing.Size(435, 230)
        Me.gbxLeistungsphasen.TabIndex = 2
        Me.gbxLeistungsphasen.TabStop = False
        Me.gbxLeistungsphasen.Text = "    Leistungsphasen"
        '
        'lblLeistungsphasen
        '
        Me.lblLeistungsphasen.AutoSize = True
        Me.lblLeistungsphasen.Location = New System.Drawing.Point(335, 0)
        Me.lblLeistungsphasen.Name = "lblLeistungsphasen"
        Me.lblLeistungsphasen.Size = New System.Drawing.Size(92, 13)
        Me.lblLeistungsphasen.TabIndex = 26
        Me.lblLeistungsphasen.Text = "lblLeitungsphasen"
        Me.lblLeistungsphasen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLeistungsphasen.Visible = False
        '
        'picLeistungsphasen
        '
        Me.picLeistungsphasen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLeistungsphasen.Image = My.Resources.Resources.minus
        Me.picLeistungsphasen.Location = New System.Drawing.Point(5, -1)
        Me.picLeistungsphasen.Name = "picLeistungsphasen"
        Me.picLeistungsphasen.Size = New System.Drawing.Size(16, 16)
        Me.picLeistungsphasen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLeistungsphasen.TabIndex = 16
        Me.picLeistungsphasen.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(239, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Honorar"
        '
        'gbxGrundhonorar
        '
        Me.gbxGrundhonorar.Controls.Add(Me.lblGrundhonorar)
        Me.gbxGrundhonorar.Controls.Add(Me.picGrundhonorar)
        Me.gbxGrundhonorar.Controls.Add(Me.txtGrundhonorar)
        Me.gbxGrundhonorar.Controls.Add(Me.Label4)
        Me.gbxGrundhonorar.Controls.Add(Me.txtEingangsangabe)
        Me.gbxGrundhonorar.Controls.Add(Me.txtHonorarsatz)
        Me.gbxGrundhonorar.Controls.Add(Me.cbxhonorarsatz)
        Me.gbxGrundhonorar.Controls.Add(Me.cbxHonorarzone)
        Me.gbxGrundhonorar.Controls.Add(Me.lblEingangswert)
        Me.gbxGrundhonorar.Controls.Add(Me.Label2)
        Me.gbxGrundhonorar.Controls.Add(Me.Label1)
        Me.gbxGrundhonorar.Location = New System.Drawing.Point(5, 55)
        Me.gbxGrundhonorar.Name = "gbxGrundhonorar"
        Me.gbxGrundhonorar.Size = New System.Drawing.Size(435, 85)
        Me.gbxGrundhonorar.TabIndex = 1
        Me.gbxGrundhonorar.TabStop = False
        Me.gbxGrundhonorar.Text = "    Grundhonorar"
        '
        'lblGrundhonorar
        '
        Me.lblGrundhonorar.AutoSize = True
        Me.lblGrundhonorar.Location = New System.Drawing.Point(345, 0)
        Me.lblGrundhonorar.Name = "lblGrundhonorar"
        Me.lblGrundhonorar.Size = New System.Drawing.Size(82, 13)
        Me.lblGrundhonorar.TabIndex = 11
        Me.lblGrundhonorar.Text = "lblGrundhonorar"
        Me.lblGrundhonorar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGrundhonorar.Visible = False
        '
        'picGrundhonorar
        '
        Me.picGrundhonorar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGrundhonorar.Image = My.Resources.Resources.minus
        Me.picGrundhonorar.Location = New System.Drawing.Point(5, -1)
        Me.picGrundhonorar.Name = "picGrundhonorar"
        Me.picGrundhonorar.Size = New System.Drawing.Size(16, 16)
        Me.picGrundhonorar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGrundhonorar.TabIndex = 10
        Me.picGrundhonorar.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(255, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Honorar"
        '
        'lblEingangswert
        '
        Me.lblEingangswert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEingangswert.Location = New System.Drawing.Point(290, 20)
        Me.lblEingangswert.Name = "lblEingangswert"
        Me.lblEingangswert.Size = New System.Drawing.Size(135, 13)
        Me.lblEingangswert.TabIndex = 2
        Me.lblEingangswert.Text = "n.n"
        Me.lblEingangswert.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(116, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Honorarsatz"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Honorarzone"
        '
        'gbxHonorartafel
        '
        Me.gbxHonorartafel.Controls.Add(Me.lblHonorartafel)
        Me.gbxHonorartafel.Controls.Add(Me.picHonorartafel)
        Me.gbxHonorartafel.Controls.Add(Me.txtLeistungsbild)
        Me.gbxHonorartafel.Controls.Add(Me.cbxParargraph)
        Me.gbxHonorartafel.Location = New System.Drawing.Point(5, 5)
        Me.gbxHonorartafel.Name = "gbxHonorartafel"
        Me.gbxHonorartafel.Size = New System.Drawing.Size(435, 45)
        Me.gbxHonorartafel.TabIndex = 0
        Me.gbxHonorartafel.TabStop = False
        Me.gbxHonorartafel.Text = "    Honorartafel"
        '
        'lblHonorartafel
        '
        Me.lblHonorartafel.AutoSize = True
        Me.lblHonorartafel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblHonorartafel.Location = New System.Drawing.Point(350, 0)
        Me.lblHonorartafel.Name = "lblHonorartafel"
        Me.lblHonorartafel.Size = New System.Drawing.Size(75, 13)
        Me.lblHonorartafel.TabIndex = 10
        Me.lblHonorartafel.Text = "lblHonorartafel"
        Me.lblHonorartafel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblHonorartafel.Visible = False
        '
        'picHonorartafel
        '
        Me.picHonorartafel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHonorartafel.Image = My.Resources.Resources.minus
        Me.picHonorartafel.Location = New System.Drawing.Point(5, -1)
        Me.picHonorartafel.Name = "picHonorartafel"
        Me.picHonorartafel.Size = New System.Drawing.Size(16, 16)
        Me.picHonorartafel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHonorartafel.TabIndex = 6
        Me.picHonorartafel.TabStop = False
        '
        'lblzuschlag04
        '
        Me.lblzuschlag04.AutoSize = True
        Me.lblzuschlag04.Location = New System.Drawing.Point(7, 222)
        Me.lblzuschlag04.Name = "lblzuschlag04"
        Me.lblzuschlag04.Size = New System.Drawing.Size(40, 13)
        Me.lblzuschlag04.TabIndex = 55
        Me.lblzuschlag04.Text = "10.000"
        '
        'lblZuschlag03
        '
        Me.lblZuschlag03.AutoSize = True
        Me.lblZuschlag03.Location = New System.Drawing.Point(7, 202)
        Me.lblZuschlag03.Name = "lblZuschlag03"
        Me.lblZuschlag03.Size = New System.Drawing.Size(34, 13)
        Me.lblZuschlag03.TabIndex = 54
        Me.lblZuschlag03.Text = "1.000"
        '
        'lblZuschlag02
        '
        Me.lblZuschlag02.AutoSize = True
        Me.lblZuschlag02.Location = New System.Drawing.Point(7, 182)
        Me.lblZuschlag02.Name = "lblZuschlag02"
        Me.lblZuschlag02.Size = New System.Drawing.Size(25, 13)
        Me.lblZuschlag02.TabIndex = 53
        Me.lblZuschlag02.Text = "100"
        '
        'lblZuschlag01
        '
        Me.lblZuschlag01.AutoSize = True
        Me.lblZuschlag01.Location = New System.Drawing.Point(7, 162)
        Me.lblZuschlag01.Name = "lblZuschlag01"
        Me.lblZuschlag01.Size = New System.Drawing.Size(19, 13)
        Me.lblZuschlag01.TabIndex = 52
        Me.lblZuschlag01.Text = "10"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 249)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(151, 13)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "bezogen auf das Nettohonorar"
        '
        'lblDifferenz04
        '
        Me.lblDifferenz04.AutoSize = True
        Me.lblDifferenz04.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDifferenz04.Location = New System.Drawing.Point(105, 222)
        Me.lblDifferenz04.Name = "lblDifferenz04"
        Me.lblDifferenz04.Size = New System.Drawing.Size(49, 13)
        Me.lblDifferenz04.TabIndex = 50
        Me.lblDifferenz04.Text = "10.000 €"
        Me.lblDifferenz04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDifferenz03
        '
        Me.lblDifferenz03.AutoSize = True
        Me.lblDifferenz03.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDifferenz03.Location = New System.Drawing.Point(105, 202)
        Me.lblDifferenz03.Name = "lblDifferenz03"
        Me.lblDifferenz03.Size = New System.Drawing.Size(49, 13)
        Me.lblDifferenz03.TabIndex = 49
        Me.lblDifferenz03.Text = "10.000 €"
        Me.lblDifferenz03.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDifferenz02
        '
        Me.lblDifferenz02.AutoSize = True
        Me.lblDifferenz02.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDifferenz02.Location = New System.Drawing.Point(105, 182)
        Me.lblDifferenz02.Name = "lblDifferenz02"
        Me.lblDifferenz02.Size = New System.Drawing.Size(49, 13)
        Me.lblDifferenz02.TabIndex = 48
        Me.lblDifferenz02.Text = "10.000 €"
        Me.lblDifferenz02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDifferenz01
        '
        Me.lblDifferenz01.AutoSize = True
        Me.lblDifferenz01.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDifferenz01.Location = New System.Drawing.Point(105, 162)
        Me.lblDifferenz01.Name = "lblDifferenz01"
        Me.lblDifferenz01.Size = New System.Drawing.Size(49, 13)
        Me.lblDifferenz01.TabIndex = 47
        Me.lblDifferenz01.Text = "10.000 €"
        Me.lblDifferenz01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(10, 122)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(150, 30)
        Me.TextBox1.TabIndex = 46
        Me.TextBox1.Text = "Die Erhöhung des Tafelein- gangswertes bringt bei:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.infoblase
        Me.PictureBox2.Location = New System.Drawing.Point(10, 97)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 45
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 13)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "Honorarentwicklung :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.infoblase
        Me.PictureBox1.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(151, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "bezogen auf das Nettohonorar"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(30, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Barometer :"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslFileName, Me.tsslAHOi, Me.tsslAHOh, Me.tsslRifT, Me.tsstHIVKom})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 682)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(634, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslFileName
        '
        Me.tsslFileName.AutoSize = False
        Me.tsslFileName.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslFileName.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tsslFileName.Name = "tsslFileName"
        Me.tsslFileName.Size = New System.Drawing.Size(165, 17)
        Me.tsslFileName.Text = "www.melraro.example"
        Me.tsslFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsslAHOi
        '
        Me.tsslAHOi.AutoSize = False
        Me.tsslAHOi.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslAHOi.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tsslAHOi.Image = My.Resources.Resources.checkok
        Me.tsslAHOi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsslAHOi.Name = "tsslAHOi"
        Me.tsslAHOi.Size = New System.Drawing.Size(70, 17)
        Me.tsslAHOi.Text = " AHO-i"
        Me.tsslAHOi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslAHOi.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsslAHOh
        '
        Me.tsslAHOh.AutoSize = False
        Me.tsslAHOh.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslAHOh.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tsslAHOh.Name = "tsslAHOh"
        Me.tsslAHOh.Size = New System.Drawing.Size(70, 17)
        Me.tsslAHOh.Text = " AHO-h"
        Me.tsslAHOh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslAHOh.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsslRifT
        '
        Me.tsslRifT.AutoSize = False
        Me.tsslRifT.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslRifT.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tsslRifT.Name = "tsslRifT"
        Me.tsslRifT.Size = New System.Drawing.Size(70, 17)
        Me.tsslRifT.Text = " RifT"
        Me.tsslRifT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsslRifT.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsstHIVKom
        '
        Me.tsstHIVKom.AutoSize = False
        Me.tsstHIVKom.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsstHIVKom.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.tsstHIVKom.Image = My.Resources.Resources.checkok
        Me.tsstHIVKom.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsstHIVKom.Name = "tsstHIVKom"
        Me.tsstHIVKom.Size = New System.Drawing.Size(70, 17)
        Me.tsstHIVKom.Text = " HIV-Kom"
        Me.tsstHIVKom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsstHIVKom.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.StatusStrip1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(634, 704)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(634, 753)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        '
        'HelpProvider3
        '
        Me.HelpProvider3.HelpNamespace = ""
        '
        'HelpProvider4
        '
        Me.HelpProvider4.HelpNamespace = ""
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(634, 753)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider2.SetHelpKeyword(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.HelpProvider2.SetShowHelp(Me, True)
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "HOAI-Honorarrechner 4.0, HOAI 2013"
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvLeistungsphasen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.gbxGesamthonorar.ResumeLayout(False)
        Me.gbxGesamthonorar.PerformLayout()
        CType(Me.picGesamthonorar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSonstiges.ResumeLayout(False)
        Me.gbxSonstiges.PerformLayout()
        CType(Me.picSonstiges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxErhoehungen.ResumeLayout(False)
        Me.gbxErhoehungen.PerformLayout()
        CType(Me.picErhoehungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxLeistungsphasen.ResumeLayout(False)
        Me.gbxLeistungsphasen.PerformLayout()
        CType(Me.picLeistungsphasen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGrundhonorar.ResumeLayout(False)
        Me.gbxGrundhonorar.PerformLayout()
        CType(Me.picGrundhonorar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxHonorartafel.ResumeLayout(False)
        Me.gbxHonorartafel.PerformLayout()
        CType(Me.picHonorartafel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
