' Drives the layout and content of the main calculator window. The constructor builds six
' collapsible sections in display order, and later code depends on that order: it looks sections
' up by position 0 to 5 and restacks the matching group boxes in the same sequence.
' DarstellungsFaktor and ShowFrameSummery are passed on to every section when set, and every pixel
' constant here is multiplied by that factor. AusblendenGesamt and EinblendenGesamt collapse or
' expand all sections, restack the group boxes and then size frmMain from Hoehe. ReDraw reads the
' shared Standard.MyHonorarberechnung and MyHonorartafel objects and copies their state into
' frmMain's menus, combo boxes, grid, text boxes and status bar between SuspendLayout and
' ResumeLayout.
Imports HoaiLib

''' <summary>
''' Works directly on the frmMain instance rather than on a form passed in, so frmMain must exist
''' before any layout or redraw member is called.
''' </summary>
Public Class RechnerForm
    ''' <summary>
    ''' Each section's last argument equals its position in RechnerTeilformen. ReDraw reads
    ''' Ergebnistext through Item(0) to Item(5), so adding, removing or reordering sections must
    ''' keep list order, index argument and the lbl* mapping in step.
    ''' </summary>
    Public Sub New()
        RechnerTeilformen.Add(New RechnerTeilform("Honorartafel", 20, 45, True, 0))
        RechnerTeilformen.Add(New RechnerTeilform("Grundhonorar", 20, 85, True, 1))
        RechnerTeilformen.Add(New RechnerTeilform("Leistungsphasen", 20, 230, True, 2))
        RechnerTeilformen.Add(New RechnerTeilform("Erhoehungen", 20, 95, True, 3))
        RechnerTeilformen.Add(New RechnerTeilform("Sonstiges", 20, 95, True, 4))
        RechnerTeilformen.Add(New RechnerTeilform("Gesamthonorar", 20, 95, True, 5))
    End Sub

    ''' <summary>
    ''' Holds the width unscaled; only the getter applies DarstellungsFaktor.
    ''' </summary>
    Private mBreite As Double

    Public Property Breite As Double
        Set(value As Double)
            mBreite = value
        End Set
        Get
            ' Scaled on every read, so a later change of DarstellungsFaktor changes the result
            ' without Breite being set again; for example a stored 400 with factor 1.25 reads as
            ' 500.
            Return mBreite * DarstellungsFaktor
        End Get
    End Property

    Private mDemo As Boolean

    Public Property Demo As Boolean
        Set(value As Boolean)
            mDemo = value
        End Set
        Get
            Return mDemo
        End Get
    End Property

    Private mShowFrameSummery As Boolean

    ''' <summary>
    ''' The getter returns the last value set here; it does not read the sections back, so changing
    ''' a section directly is not reflected in this property.
    ''' </summary>
    Public Property ShowFrameSummery As Boolean
        Set(value As Boolean)
            mShowFrameSummery = value
            Dim Teilform As RechnerTeilform
            ' Passes the flag on to every section so they all switch summary display together.
            For Each Teilform In RechnerTeilformen
                Teilform.ShowFrameSummery = value
            Next
        End Set
        Get
            Return mShowFrameSummery
        End Get
    End Property

    ''' <summary>
    ''' Computes the window height from the sections' states. All sections are first taken at full
    ''' height, then each adds back Hoehe_max if shown or Hoehe_min if hidden. With everything shown
    ''' the result is 785 * DarstellungsFaktor. Hiding a section with, for example, Hoehe_max 230
    ''' and Hoehe_min 45 at factor 1 gives 785 - 230 + 45 = 600.
    ''' </summary>
    Public ReadOnly Property Hoehe As Long
        Get
            ' Used only as a Case label below; Case checked is the same as Case True on a Boolean
            ' selector.
            Dim checked As Boolean = True

            Dim HoeheMax As Long
            Dim RechnerTeilform As RechnerTeilform
            For Each RechnerTeilform In RechnerTeilformen
                HoeheMax = HoeheMax + RechnerTeilform.Hoehe_max
            Next
            Dim HoeheGes As Long
            ' Starts from the scaled total height minus the sum of all maximum heights. The Double
            ' result is rounded to Long on assignment.
            HoeheGes = 785 * DarstellungsFaktor - HoeheMax

            For Each RechnerTeilform In RechnerTeilformen
                Select Case RechnerTeilform.Eingeblendet
                    Case False
                        HoeheGes = HoeheGes + RechnerTeilform.Hoehe_min
                    Case checked
                        HoeheGes = HoeheGes + RechnerTeilform.Hoehe_max
                End Select
            Next

            ' Reading this property also changes the visibility of frmMain's supplement and
            ' difference controls. Below 400 they are hidden, so callers change visibility just by
            ' asking for the height. The 400 threshold is compared with the scaled height but is
            ' not itself scaled.
            With frmMain
                If HoeheGes < 400 Then
                    .PictureBox2.Visible = False
                    .Label17.Visible = False
                    .TextBox1.Visible = False
                    .lblZuschlag01.Visible = False
                    .lblZuschlag02.Visible = False
                    .lblZuschlag03.Visible = False
                    .lblzuschlag04.Visible = False
                    .lblDifferenz01.Visible = False
                    .lblDifferenz02.Visible = False
                    .lblDifferenz03.Visible = False
                    .lblDifferenz04.Visible = False
                    .Label27.Visible = False
                Else
                    .PictureBox2.Visible = True
                    .Label17.Visible = True
                    .TextBox1.Visible = True
                    .lblZuschlag01.Visible = True
                    .lblZuschlag02.Visible = True
                    .lblZuschlag03.Visible = True
                    .lblzuschlag04.Visible = True
                    .lblDifferenz01.Visible = True
                    .lblDifferenz02.Visible = True
                    .lblDifferenz03.Visible = True
                    .lblDifferenz04.Visible = True
                    .Label27.Visible = True
                End If
            End With

            Return HoeheGes
        End Get
    End Property

    ''' <summary>
    ''' Collapses every section, then lays out the group boxes again from their new heights and
    ''' sizes the window to match.
    ''' </summary>
    Public Sub AusblendenGesamt()
        Dim RechnerTeilform As RechnerTeilform
        For Each RechnerTeilform In RechnerTeilformen
            ' Passes False as the second argument; ReDraw passes True in the same position for the
            ' same per-section call.
            RechnerTeilform.Ausblenden(RechnerTeilform.Index, False)
        Next

        With frmMain
            ' Stacks the boxes top to bottom with 5-pixel gaps. Each Top reads the previous box's
            ' current Height, so this must run after the sections have been collapsed. For
            ' example, Top 5 and Height 45 put the next box at 55.
            .gbxHonorartafel.Top = 5
            .gbxGrundhonorar.Top = .gbxHonorartafel.Top + .gbxHonorartafel.Height + 5
            .gbxLeistungsphasen.Top = .gbxGrundhonorar.Top + .gbxGrundhonorar.Height + 5
            .gbxErhoehungen.Top = .gbxLeistungsphasen.Top + .gbxLeistungsphasen.Height + 5
            .gbxSonstiges.Top = .gbxErhoehungen.Top + .gbxErhoehungen.Height + 5
            .gbxGesamthonorar.Top = .gbxSonstiges.Top + .gbxSonstiges.Height + 5
            ' Reads Hoehe through the global MyRechnerForm instance, not Me, and this read also
            ' toggles the supplement controls' visibility.
            .Height = MyRechnerForm.Hoehe
        End With
    End Sub

    ''' <summary>
    ''' Mirror of AusblendenGesamt: expands every section, then restacks the same group boxes in the
    ''' same order and resizes the window.
    ''' </summary>
    Public Sub EinblendenGesamt()
        Dim RechnerTeilform As RechnerTeilform
        For Each RechnerTeilform In RechnerTeilformen
            RechnerTeilform.Einblenden(RechnerTeilform.Index, False)
        Next

        With frmMain
            .gbxHonorartafel.Top = 5
            .gbxGrundhonorar.Top = .gbxHonorartafel.Top + .gbxHonorartafel.Height + 5
            .gbxLeistungsphasen.Top = .gbxGrundhonorar.Top + .gbxGrundhonorar.Height + 5
            .gbxErhoehungen.Top = .gbxLeistungsphasen.Top + .gbxLeistungsphasen.Height + 5
            .gbxSonstiges.Top = .gbxErhoehungen.Top + .gbxErhoehungen.Height + 5
            .gbxGesamthonorar.Top = .gbxSonstiges.Top + .gbxSonstiges.Height + 5
            ' Must come after the restacking above, because Hoehe's result decides which bottom
            ' controls stay visible.
            .Height = MyRechnerForm.Hoehe
        End With
    End Sub

    ''' <summary>
    ''' Opens the right-hand barometer panel and widens the window to make room. Menu and toolbar
    ''' check marks are kept in sync so either control reflects the state.
    ''' </summary>
    Public Sub BarometerShow()
        frmMain.SplitContainer1.Panel2Collapsed = False

        ' BarometerHide uses 455 instead of 635, so the barometer panel accounts for 180 scaled
        ' pixels of width.
        frmMain.Width = 635 * DarstellungsFaktor
        frmMain.BarometerToolStripMenuItem.Checked = True
        frmMain.tsbBarometer.Checked = True
    End Sub

    Public Sub BarometerHide()
        frmMain.SplitContainer1.Panel2Collapsed = True

        frmMain.Width = 455 * DarstellungsFaktor
        frmMain.BarometerToolStripMenuItem.Checked = False
        frmMain.tsbBarometer.Checked = False
    End Sub

    Private mDarstellungsFaktor As Double
    ''' <summary>
    ''' The backing field starts at 0 until assigned. All scaled sizes and positions in this class
    ''' therefore come out as 0-based values until a factor is set.
    ''' </summary>
    Public Property DarstellungsFaktor As Double
        Get
            Return mDarstellungsFaktor
        End Get
        Set(value As Double)
            mDarstellungsFaktor = value
            ' Every section receives the same factor so their own sizes scale consistently with
            ' the positions computed here.
            For Each TeilForm In RechnerTeilformen
                TeilForm.DarstellungsFaktor = value
            Next
        End Set
    End Property


    ''' <summary>
    ''' Public so other code can reach the sections, but positions 0 to 5 are fixed by the
    ''' constructor and used by index in ReDraw.
    ''' </summary>
    Public RechnerTeilformen As New System.Collections.Generic.List(Of RechnerTeilform)
    ''' <summary>
    ''' Copies the full calculation state into frmMain. With LoadFromFile True the paragraph and
    ''' zone combo boxes are first rebuilt from the loaded data. Without it, their existing items
    ''' are reused and only selections and values are refreshed.
    ''' </summary>
    Public Sub ReDraw(Optional ByVal LoadFromFile As Boolean = False)

        Dim checked As Boolean = True

        With frmMain

            ' Paired with ResumeLayout at the end so the many property changes below do not
            ' trigger a relayout each time.
            .SuspendLayout()

            Dim RechnerTeilform As RechnerTeilform
            For Each RechnerTeilform In RechnerTeilformen
                ' Reapplies each section's current shown or hidden state, passing True where the
                ' bulk show and hide methods pass False.
                Select Case RechnerTeilform.Eingeblendet
                    Case False
                        RechnerTeilform.Ausblenden(RechnerTeilform.Index, True)
                    Case checked
                        RechnerTeilform.Einblenden(RechnerTeilform.Index, True)
                End Select
            Next

            ' Chooses the tooltip text from the project number and description. Both empty gives
            ' the plain caption, only a description gives "Projekt: " plus that description, and
            ' otherwise the number and a " / " separator are always included. For example, number
            ' 12 with no description gives "Projekt: 12 / ".
            If Standard.MyHonorarberechnung.Projektnummer = "" And Standard.MyHonorarberechnung.Projektbezeichnung = "" Then
                frmMain.tsbProjekteigenschaften.ToolTipText = "Projekteigenschaften"
            ElseIf Standard.MyHonorarberechnung.Projektnummer = "" Then
                frmMain.tsbProjekteigenschaften.ToolTipText = _
                    "Projekt: " & _
                    Standard.MyHonorarberechnung.Projektbezeichnung
            Else
                frmMain.tsbProjekteigenschaften.ToolTipText = _
                "Projekt: " & _
                Standard.MyHonorarberechnung.Projektnummer & " / " & _
                Standard.MyHonorarberechnung.Projektbezeichnung
            End If


            ' Values 0 to 8 check exactly one of the nine edition menu items and set the window
            ' title to match. Any other value leaves the menus, title and Wiederholungen caption
            ' as they were. Only value 8 uses the "Lph. 1-6" caption; every other case uses "Lph.
            ' 1-7".
            Select Case Standard.MyHonorarberechnung.AusgabeGewaehlt
                Case 8 'HOAI 2013
                    .mnu2013.Checked = True
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 2013"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-6)"
                Case 7 'HOAI 2009
                    .mnu2013.Checked = False
                    .mnu2009.Checked = True
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 2009"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 6 'HOAI 2002
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = True
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 2002"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 5 'HOAI 1996
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = True
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 1996"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 4 'HOAI 1991
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = True
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 1991"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 3 'HOAI 1988
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = True
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 1988"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 2 'HOAI 1985
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = True
                    .mnu1977.Checked = False
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 1985"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 1 'HOAI 1977
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = True
                    .mnu1971.Checked = False
                    .Text = Application.ProductName & ", HOAI 1977"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"
                Case 0 'HOAI 1971
                    .mnu2013.Checked = False
                    .mnu2009.Checked = False
                    .mnu2002.Checked = False
                    .mnu1996.Checked = False
                    .mnu1991.Checked = False
                    .mnu1988.Checked = False
                    .mnu1985.Checked = False
                    .mnu1977.Checked = False
                    .mnu1971.Checked = True
                    .Text = Application.ProductName & ", HOAI 1971"
                    .chkWiederholungen.Text = "Wiederholungen (Lph. 1-7)"

            End Select

            ' AllowAHO decides whether the two AHO menu items exist for the user at all. Whether
            ' they are enabled is decided further down from the current table.
            .mnuAHOi.Visible = MyHonorarberechnung.AllowAHO
            .mnuAHOh.Visible = MyHonorarberechnung.AllowAHO

            ' Assumes RecentFiles holds at least five entries, since Item(0) to Item(4) are read
            ' directly. The access keys run in reverse, so entry 0 is labelled &5 and entry 4 is
            ' labelled &1.
            .mnuLastFile_01.Text = "&5 " & Standard.MyHonorarberechnung.RecentFiles.Item(0).MRU_FileLocation
            .mnuLastFile_02.Text = "&4 " & Standard.MyHonorarberechnung.RecentFiles.Item(1).MRU_FileLocation
            .mnuLastFile_03.Text = "&3 " & Standard.MyHonorarberechnung.RecentFiles.Item(2).MRU_FileLocation
            .mnuLastFile_04.Text = "&2 " & Standard.MyHonorarberechnung.RecentFiles.Item(3).MRU_FileLocation
            .mnuLastFile_05.Text = "&1 " & Standard.MyHonorarberechnung.RecentFiles.Item(4).MRU_FileLocation
            ' An empty location hides its menu item, so unused slots do not appear as blank
            ' entries.
            If Standard.MyHonorarberechnung.RecentFiles.Item(0).MRU_FileLocation = "" Then
                .mnuLastFile_01.Visible = False
            Else
                .mnuLastFile_01.Visible = True
            End If
            If Standard.MyHonorarberechnung.RecentFiles.Item(1).MRU_FileLocation = "" Then
                .mnuLastFile_02.Visible = False
            Else
                .mnuLastFile_02.Visible = True
            End If
            If Standard.MyHonorarberechnung.RecentFiles.Item(2).MRU_FileLocation = "" Then
                .mnuLastFile_03.Visible = False
            Else
                .mnuLastFile_03.Visible = True
            End If
            If Standard.MyHonorarberechnung.RecentFiles.Item(3).MRU_FileLocation = "" Then
                .mnuLastFile_04.Visible = False
            Else
                .mnuLastFile_04.Visible = True
            End If
            If Standard.MyHonorarberechnung.RecentFiles.Item(4).MRU_FileLocation = "" Then
                .mnuLastFile_05.Visible = False
            Else
                .mnuLastFile_05.Visible = True
            End If
            ' The separator is hidden only when all five slots are empty; one filled slot keeps it
            ' visible.
            If _
            Standard.MyHonorarberechnung.RecentFiles.Item(0).MRU_FileLocation = "" And _
            Standard.MyHonorarberechnung.RecentFiles.Item(1).MRU_FileLocation = "" And _
            Standard.MyHonorarberechnung.RecentFiles.Item(2).MRU_FileLocation = "" And _
            Standard.MyHonorarberechnung.RecentFiles.Item(3).MRU_FileLocation = "" And _
            Standard.MyHonorarberechnung.RecentFiles.Item(4).MRU_FileLocation = "" Then
                .mnuLastFileSeparator.Visible = False
            Else
                .mnuLastFileSeparator.Visible = True
            End If


            ' Extrapolation menus are usable only when the table's range is exceeded. Linear
            ' extrapolation is then always enabled, while the other methods depend on the flags of
            ' the current table.
            If Standard.MyHonorartafel.HOAIUeberschritten Then
                .mnuLineareExtrapolation.Enabled = True
                .mnuRifT.Enabled = Standard.MyHonorartafel.RifT
                .mnuHIV.Enabled = Standard.MyHonorartafel.HIV
                .mnuAHOi.Enabled = Standard.MyHonorartafel.AHO
                .mnuAHOh.Enabled = Standard.MyHonorartafel.AHO

                ' Maps the stored method to one checked item: 1 linear, 2 RifT, 3 AHOi, 4 AHOh, 5
                ' HIV. Any other value leaves all check marks unchanged.
                Select Case Standard.MyHonorartafel.FortschreibungGewaehlt
                    Case 1
                        .mnuLineareExtrapolation.Checked = True
                        .mnuRifT.Checked = False
                        .mnuHIV.Checked = False
                        .mnuAHOi.Checked = False
                        .mnuAHOh.Checked = False
                    Case 2
                        .mnuLineareExtrapolation.Checked = False
                        .mnuRifT.Checked = True
                        .mnuHIV.Checked = False
                        .mnuAHOi.Checked = False
                        .mnuAHOh.Checked = False
                    Case 3
                        .mnuLineareExtrapolation.Checked = False
                        .mnuRifT.Checked = False
                        .mnuHIV.Checked = False
                        .mnuAHOi.Checked = True
                        .mnuAHOh.Checked = False
                    Case 4
                        .mnuLineareExtrapolation.Checked = False
                        .mnuRifT.Checked = False
                        .mnuHIV.Checked = False
                        .mnuAHOi.Checked = False
                        .mnuAHOh.Checked = True
                    Case 5
                        .mnuLineareExtrapolation.Checked = False
                        .mnuRifT.Checked = False
                        .mnuHIV.Checked = True
                        .mnuAHOi.Checked = False
                        .mnuAHOh.Checked = False
                End Select
            Else
                ' Outside the exceeded case every method is both disabled and unchecked, so no
                ' stale selection remains visible.
                .mnuLineareExtrapolation.Enabled = False
                .mnuRifT.Enabled = False
                .mnuHIV.Enabled = False
                .mnuAHOi.Enabled = False
                .mnuAHOh.Enabled = False

                .mnuLineareExtrapolation.Checked = False
                .mnuRifT.Checked = False
                .mnuHIV.Checked = False
                .mnuAHOi.Checked = False
                .mnuAHOh.Checked = False
            End If

            ' NKvH 0 allows only Enhance, 2 allows only Reduce, and 1 allows both. Toolbar button
            ' and menu item are always set together; other values leave them unchanged.
            Select Case Standard.MyHonorarberechnung.NKvH
                Case 0
                    .tsbEnhance.Enabled = True
                    .mnuEnhance.Enabled = True
                    .tsbReduce.Enabled = False
                    .mnuReduce.Enabled = False
                Case 1
                    .tsbEnhance.Enabled = True
                    .mnuEnhance.Enabled = True
                    .tsbReduce.Enabled = True
                    .mnuReduce.Enabled = True
                Case 2
                    .tsbEnhance.Enabled = False
                    .mnuEnhance.Enabled = False
                    .tsbReduce.Enabled = True
                    .mnuReduce.Enabled = True

            End Select

            If LoadFromFile Then
                ' Honorartafel bestimmen
                .cbxParargraph.Items.Clear()

                Dim Honorartafel As HoaiLib.Honorartafel

                ' Paragraphen in Panel eintragen
                For Each Honorartafel In MyHonorarberechnung.Honorartafeln
                    .cbxParargraph.Items.Add(Honorartafel.Paragraph)
                Next

                ' Requires at least one table and at least one Honorarsatz item; an empty list
                ' would make index 0 out of range.
                .cbxParargraph.SelectedIndex = 0
                .cbxhonorarsatz.SelectedIndex = 0

                ' Honorarzonen bestimmen
                .cbxHonorarzone.Items.Clear()

                Dim Honorarzone As HoaiLib.Honorarzone

                ' Honorarzonen in Panel eintragen
                For Each Honorarzone In MyHonorartafel.Zonen
                    .cbxHonorarzone.Items.Add(Honorarzone.Zone)
                Next
            End If

            ' TafelCurrent must be a valid combo index. The Leistungsbild lookup then relies on
            ' the combo order matching Honorartafeln.
            .cbxParargraph.SelectedIndex = Standard.MyHonorarberechnung.TafelCurrent
            .txtLeistungsbild.Text = MyHonorarberechnung.Honorartafeln(.cbxParargraph.SelectedIndex).Leistungsbild

            .cbxHonorarzone.SelectedIndex = MyHonorartafel.Zone

            ' Only Honorarsatz index 7 makes the rate box editable and focusable. Every other
            ' index shows the box read-only with the Control background.
            .cbxhonorarsatz.SelectedIndex = MyHonorartafel.HonorarsatzIndex
            Select Case .cbxhonorarsatz.SelectedIndex
                Case 7
                    .txtHonorarsatz.ReadOnly = False
                    .txtHonorarsatz.TabStop = True
                    .txtHonorarsatz.BackColor = SystemColors.Window
                Case Else
                    .txtHonorarsatz.ReadOnly = True
                    .txtHonorarsatz.TabStop = False
                    .txtHonorarsatz.BackColor = SystemColors.Control
            End Select
            ' Honorarsatz is stored as a fraction and multiplied by 100 here, so 0.25 shows as
            ' 25.00 % (separators follow the current culture).
            .txtHonorarsatz.Text = Format(MyHonorartafel.Honorarsatz * 100, "#,##0.00") & " %"

            .lblEingangswert.Text = MyHonorartafel.Eingangswert
            .txtEingangsangabe.Text = Format(MyHonorartafel.Eingangsangabe, "#,##0.00") & MyHonorartafel.Eingangseinheit
            .txtGrundhonorar.Text = Format(MyHonorartafel.Grundhonorar, "#,##0.00") & MyHonorartafel.Waehrung

            ' LeistungsphasenListe
            Dim i As Int16
            ' The grid is assumed to have at least nine rows. Phases present in the table fill
            ' rows in order; the remaining rows are blanked and made read-only, so a table with 6
            ' phases leaves rows 6 to 8 empty.
            For i = 0 To 8
                If MyHonorartafel.Leistungsphasen.Count > i Then
                    .dgvLeistungsphasen(0, i).Value = i + 1
                    .dgvLeistungsphasen(1, i).Value = MyHonorartafel.Leistungsphasen(i).Bezeichnung
                    .dgvLeistungsphasen(2, i).Value = Format(MyHonorartafel.Leistungsphasen(i).Bewertung, vhFormat())
                    .dgvLeistungsphasen(3, i).Value = "von"
                    .dgvLeistungsphasen(4, i).Value = Format(MyHonorartafel.Leistungsphasen(i).BewertungMax, vhFormat())
                    ' The phase fee is the rating percentage applied to the base fee; for example,
                    ' a rating of 25 with a base fee of 10,000.00 shows 2,500.00.
                    .dgvLeistungsphasen(5, i).Value = Format(MyHonorartafel.Leistungsphasen(i).Bewertung / 100 * MyHonorartafel.Grundhonorar, "#,##0.00") & MyHonorartafel.Waehrung
                    .dgvLeistungsphasen.Rows(i).ReadOnly = False
                Else
                    .dgvLeistungsphasen(0, i).Value = ""
                    .dgvLeistungsphasen(1, i).Value = ""
                    .dgvLeistungsphasen(2, i).Value = ""
                    .dgvLeistungsphasen(3, i).Value = ""
                    .dgvLeistungsphasen(4, i).Value = ""
                    .dgvLeistungsphasen(5, i).Value = ""
                    .dgvLeistungsphasen.Rows(i).ReadOnly = True
                End If
            Next

            ' False selects the first sub-option and True the second, so exactly one of the radio
            ' buttons is checked.
            Select Case MyHonorartafel.LeistungsbildSub
                Case False
                    .optLeistungsbildSub1.Checked = True
                Case True
                    .optLeistungsbildSub2.Checked = True
            End Select

            .txtGesamtbewertung.Text = Format(MyHonorartafel.LeistungsphasenGesamtbewertung, vhFormat())

            .txtGrundhonorarBewertet.Text = Format(MyHonorartafel.GrundhonorarBewertet, "#,###0.00") & MyHonorartafel.Waehrung

            ' Whether the two sub-options appear depends on the edition and the current table.
            ' Edition 8 shows them only for table 7, edition 7 only for tables 2, 3, 6 and 17, and
            ' editions below 7 only for tables 0, 5, 6 and 18. Values above 8 leave their
            ' visibility unchanged.
            Select Case Standard.MyHonorarberechnung.AusgabeGewaehlt
                Case 8
                    Select Case Standard.MyHonorarberechnung.TafelCurrent
                        Case 7
                            .optLeistungsbildSub1.Visible = True
                            .optLeistungsbildSub2.Visible = True
                            .optLeistungsbildSub1.Text = MyHonorartafel.LeistungsbildSub1
                            .optLeistungsbildSub2.Text = MyHonorartafel.LeistungsbildSub2
                        Case Else
                            .optLeistungsbildSub1.Visible = False
                            .optLeistungsbildSub2.Visible = False
                    End Select
                Case 7
                    Select Case Standard.MyHonorarberechnung.TafelCurrent
                        Case 2, 3, 6, 17
                            .optLeistungsbildSub1.Visible = True
                            .optLeistungsbildSub2.Visible = True
                            .optLeistungsbildSub1.Text = MyHonorartafel.LeistungsbildSub1
                            .optLeistungsbildSub2.Text = MyHonorartafel.LeistungsbildSub2
                        Case Else
                            .optLeistungsbildSub1.Visible = False
                            .optLeistungsbildSub2.Visible = False
                    End Select
                Case Is < 7
                    Select Case Standard.MyHonorarberechnung.TafelCurrent
                        Case 0, 5, 6, 18
                            .optLeistungsbildSub1.Visible = True
                            .optLeistungsbildSub2.Visible = True
                            .optLeistungsbildSub1.Text = MyHonorartafel.LeistungsbildSub1
                            .optLeistungsbildSub2.Text = MyHonorartafel.LeistungsbildSub2
                        Case Else
                            .optLeistungsbildSub1.Visible = False
                            .optLeistungsbildSub2.Visible = False
                    End Select
            End Select

            ' The check boxes are set first because the read-only handling below reads their new
            ' Checked state.
            .chkUmbauten.Checked = MyHonorartafel.Umbau
            .chkWiederholungen.Checked = MyHonorartafel.Wiederholungen

            Select Case .chkUmbauten.Checked
                Case False
                    .txtUmbauSatz.ReadOnly = True
                    .txtUmbauSatz.BackColor = SystemColors.Control
                    .txtUmbauSatz.TabStop = False
                Case True
                    .txtUmbauSatz.ReadOnly = False
                    .txtUmbauSatz.BackColor = SystemColors.Window
                    .txtUmbauSatz.TabStop = True
            End Select
            ' Unlike the Honorarsatz field, this format string contains %, which multiplies by 100
            ' itself; for example, a stored 0.2 shows as 20.00 %.
            .txtUmbauSatz.Text = Format(MyHonorartafel.UmbauUser, "#,##0.00 %")
            .txtUmbauHonorar.Text = Format(MyHonorartafel.UmbauHonorar, "#,##0.00") & MyHonorartafel.Waehrung

            Select Case .chkWiederholungen.Checked
                Case False
                    .txtWiederholungSatz.ReadOnly = True
                    .txtWiederholungSatz.BackColor = SystemColors.Control
                    .txtWiederholungSatz.TabStop = False
                Case True
                    .txtWiederholungSatz.ReadOnly = False
                    .txtWiederholungSatz.BackColor = SystemColors.Window
                    .txtWiederholungSatz.TabStop = True
            End Select
            .txtWiederholungSatz.Text = _
                Format(MyHonorartafel.WiederholungUser, "#,##0.00 %")
            .txtWiederholungHonorar.Text = _
                Format(MyHonorartafel.WiederholungHonorar, "#,##0.00") & MyHonorartafel.Waehrung

            .txtGrundhonorarGemindert.Text = Format(MyHonorartafel.GrundhonorarGemindert, "#,##0.00") & MyHonorartafel.Waehrung

            .txtZwischensumme.Text = Format(MyHonorarberechnung.Zwischensumme, "#,##0.00") & MyHonorartafel.Waehrung

            .chkBesondereLeistungenNebenkostenwirksam.Checked = MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam

            .txtBesondereLeistungen.Text = Format(MyHonorarberechnung.BesondereLeistungen, "#,##0.00") & MyHonorartafel.Waehrung

            ' When side costs are charged on proof, rate and amount are hidden, though their text
            ' is still written below. Otherwise the label shows the base amount: Zwischensumme if
            ' special services count toward side costs, else the reduced base fee.
            If MyHonorarberechnung.NKaufNachweis = True Then
                .lblNebenkosten.Text = "Nebenkosten auf Nachweis"
                .txtNebenkostensatz.Visible = False
                .txtNebenkosten.Visible = False
            Else
                .txtNebenkostensatz.Visible = True
                .txtNebenkosten.Visible = True

                Select Case MyHonorarberechnung.BesondereLeistungenNebenkostenwirksam
                    Case False
                        .lblNebenkosten.Text = "Nebenkosten auf : " & Format(MyHonorartafel.GrundhonorarGemindert, "#,##0.00") & MyHonorartafel.Waehrung
                    Case True
                        .lblNebenkosten.Text = "Nebenkosten auf : " & Format(MyHonorarberechnung.Zwischensumme, "#,##0.00") & MyHonorartafel.Waehrung
                End Select
            End If

            .txtNebenkostensatz.Text = Format(MyHonorarberechnung.Nebenkostensatz, "#,##0.00 %")

            .txtNebenkosten.Text = Format(MyHonorarberechnung.Nebenkosten, "#,##0.00") & MyHonorartafel.Waehrung

            .txtZwischensumme.Text = Format(MyHonorarberechnung.Zwischensumme, "#,##0.00") & MyHonorartafel.Waehrung

            .txtNettohonorar.Text = Format(MyHonorarberechnung.Nettohonorar, "#,##0.00") & MyHonorartafel.Waehrung

            .txtMehrwertsteuersatz.Text = Format(MyHonorarberechnung.Mehrwertsteuersatz, "#,##0.00 %")

            .txtMehrwertsteuer.Text = Format(MyHonorarberechnung.Mehrwertsteuer, "#,##0.00") & MyHonorartafel.Waehrung

            .txtBruttohonorar.Text = Format(MyHonorarberechnung.Bruttohonorar, "#,##0.00") & MyHonorartafel.Waehrung

            ' Each summary label takes its text from the section at the same list position, which
            ' depends on the constructor's order.
            .lblHonorartafel.Text = RechnerTeilformen.Item(0).Ergebnistext
            .lblGrundhonorar.Text = RechnerTeilformen.Item(1).Ergebnistext
            .lblLeistungsphasen.Text = RechnerTeilformen.Item(2).Ergebnistext
            .lblErhoehung.Text = RechnerTeilformen.Item(3).Ergebnistext
            .lblSonstiges.Text = RechnerTeilformen.Item(4).Ergebnistext
            .lblGesamthonorar.Text = RechnerTeilformen.Item(5).Ergebnistext

            ' Right-aligns each label so its right edge sits at 428 * DarstellungsFaktor; for
            ' example, at factor 1 a label 80 wide gets Left 348.
            .lblHonorartafel.Left = 428 * DarstellungsFaktor - .lblHonorartafel.Width
            .lblGrundhonorar.Left = 428 * DarstellungsFaktor - .lblGrundhonorar.Width
            .lblLeistungsphasen.Left = 428 * DarstellungsFaktor - .lblLeistungsphasen.Width
            .lblErhoehung.Left = 428 * DarstellungsFaktor - .lblErhoehung.Width
            .lblSonstiges.Left = 428 * DarstellungsFaktor - .lblSonstiges.Width
            .lblGesamthonorar.Left = 428 * DarstellungsFaktor - .lblGesamthonorar.Width

            ' With no file name a fixed placeholder text is shown. Otherwise only the part after
            ' the last backslash is shown: "C:\p\x.dat" has length 10 and its last backslash at 5,
            ' so the last 5 characters "x.dat" remain. A name without a backslash is shown in
            ' full, since InStrRev returns 0.
            If Standard.MyHonorarberechnung.UserFileName = "" Then
                .tsslFileName.Text = "www.fee-software.example"
                .tsslFileName.ToolTipText = "www.fee-software.example"
            Else
                .tsslFileName.Text = Microsoft.VisualBasic.Right(Standard.MyHonorarberechnung.UserFileName,Microsoft.VisualBasic.Len(Standard.MyHonorarberechnung.UserFileName) - Microsoft.VisualBasic.InStrRev(Standard.MyHonorarberechnung.UserFileName, "\"))
                .tsslFileName.ToolTipText = Standard.MyHonorarberechnung.UserFileName
            End If

            ' The AHO status labels take up width. The file name label gets 295 scaled pixels when
            ' they are hidden and 165 when they are shown.
            If Standard.MyHonorarberechnung.AllowAHO = False Then
                .tsslAHOi.Visible = False
                .tsslAHOh.Visible = False

                .tsslFileName.Width = 295 * DarstellungsFaktor

            Else
                .tsslAHOi.Visible = True
                .tsslAHOh.Visible = True

                .tsslFileName.Width = 165 * DarstellungsFaktor

                If Standard.MyHonorartafel.AHO = True Then
                    .tsslAHOi.Enabled = True
                    .tsslAHOh.Enabled = True
                Else
                    .tsslAHOi.Enabled = False
                    .tsslAHOh.Enabled = False
                End If
            End If

            ' These status labels are enabled from the current table's flags, independent of
            ' whether the range is exceeded.
            If Standard.MyHonorartafel.RifT = True Then
                .tsslRifT.Enabled = True
            Else
                .tsslRifT.Enabled = False
            End If

            If Standard.MyHonorartafel.HIV = True Then
                .tsstHIVKom.Enabled = True
            Else
                .tsstHIVKom.Enabled = False
            End If

            ' Puts the check image on the status label of the chosen method: 2 RifT, 3 AHOi, 4
            ' AHOh, 5 HIV. Linear extrapolation (1) and any other value clear all four images.
            Select Case Standard.MyHonorartafel.FortschreibungGewaehlt
                Case 2
                    .tsslAHOi.Image = Nothing
                    .tsslAHOh.Image = Nothing
                    .tsslRifT.Image = My.Resources.Resources.checkok
                    .tsstHIVKom.Image = Nothing
                Case 3
                    .tsslAHOi.Image = My.Resources.Resources.checkok
                    .tsslAHOh.Image = Nothing
                    .tsslRifT.Image = Nothing
                    .tsstHIVKom.Image = Nothing
                Case 4
                    .tsslAHOi.Image = Nothing
                    .tsslAHOh.Image = My.Resources.Resources.checkok
                    .tsslRifT.Image = Nothing
                    .tsstHIVKom.Image = Nothing
                Case 5
                    .tsslAHOi.Image = Nothing
                    .tsslAHOh.Image = Nothing
                    .tsslRifT.Image = Nothing
                    .tsstHIVKom.Image = My.Resources.Resources.checkok
                Case Else
                    .tsslAHOi.Image = Nothing
                    .tsslAHOh.Image = Nothing
                    .tsslRifT.Image = Nothing
                    .tsstHIVKom.Image = Nothing
            End Select

            .txtBarometer.Text = Format(MyHonorarberechnung.BarometerDifferenzWert, "#,##0.00") & MyHonorartafel.Waehrung

            ' Only a negative difference turns the barometer text red; zero and positive values
            ' show green.
            If MyHonorarberechnung.BarometerDifferenzWert < 0 Then
                .txtBarometer.ForeColor = Drawing.Color.Red
            Else
                .txtBarometer.ForeColor = Drawing.Color.Green
            End If

            ' The supplement amounts are formatted with the table's input unit and right-aligned
            ' at 90 scaled pixels. The difference texts below are assigned unformatted and
            ' right-aligned at 160.
            .lblZuschlag01.Text = Format(MyHonorarberechnung.Zuschlag_01, "#,##0.00") & MyHonorartafel.Eingangseinheit & " ..."
            .lblZuschlag02.Text = Format(MyHonorarberechnung.Zuschlag_02, "#,##0.00") & MyHonorartafel.Eingangseinheit & " ..."
            .lblZuschlag03.Text = Format(MyHonorarberechnung.Zuschlag_03, "#,##0.00") & MyHonorartafel.Eingangseinheit & " ..."
            .lblzuschlag04.Text = Format(MyHonorarberechnung.Zuschlag_04, "#,##0.00") & MyHonorartafel.Eingangseinheit & " ..."

            .lblZuschlag01.Left = 90 * DarstellungsFaktor - .lblZuschlag01.Width
            .lblZuschlag02.Left = 90 * DarstellungsFaktor - .lblZuschlag02.Width
            .lblZuschlag03.Left = 90 * DarstellungsFaktor - .lblZuschlag03.Width
            .lblzuschlag04.Left = 90 * DarstellungsFaktor - .lblzuschlag04.Width

            .lblDifferenz01.Text = MyHonorarberechnung.DifferenzHonorar_01
            .lblDifferenz02.Text = MyHonorarberechnung.DifferenzHonorar_02
            .lblDifferenz03.Text = MyHonorarberechnung.DifferenzHonorar_03
            .lblDifferenz04.Text = MyHonorarberechnung.DifferenzHonorar_04

            .lblDifferenz01.Left = 160 * DarstellungsFaktor - .lblDifferenz01.Width
            .lblDifferenz02.Left = 160 * DarstellungsFaktor - .lblDifferenz02.Width
            .lblDifferenz03.Left = 160 * DarstellungsFaktor - .lblDifferenz03.Width
            .lblDifferenz04.Left = 160 * DarstellungsFaktor - .lblDifferenz04.Width

            ' Ends the suspended layout block opened at the start, so the queued position and size
            ' changes are applied at once.
            .ResumeLayout()

        End With
    End Sub
End Class
