' Holds the state of one collapsible section of the fee calculator on frmMain and switches that
' section between a collapsed summary line and its expanded input view. The instance's Index (0 to
' 5) picks the section's group box, summary label, toggle picture and input controls, and
' Ergebnistext builds the summary from the shared MyHonorartafel and MyHonorarberechnung objects.
' Ausblenden and Einblenden set the group box to the scaled Hoehe_min or Hoehe_max. They can also
' restack all six group boxes and resize the form. DarstellungsFaktor has to be set before either
' is called, because it scales every height and label position.
Option Explicit On
Imports System.Data.OleDb

Public Class RechnerTeilform

    Private mBezeichnung As String
    Private mEingeblendet As Boolean
    ''' <summary>
    ''' Unscaled heights as passed to the constructor; callers get them through Hoehe_min and
    ''' Hoehe_max, which multiply by the display factor.
    ''' </summary>
    Private mHoehe_min As Long
    Private mHoehe_max As Long
    Private mIndex As Integer
    Private mShowFrameSummery As Boolean
    ''' <summary>
    ''' Not set by the constructor, so it stays 0 until assigned, and both height getters return 0
    ''' in the meantime.
    ''' </summary>
    Private mDarstellungsfaktor As Double


    ''' <summary>
    ''' kIndex decides which frmMain controls Ergebnistext describes. Ausblenden and Einblenden take
    ''' their own index argument, so the two only match if callers pass this same value.
    ''' </summary>
    Sub New(ByVal kBezeichnung As String, ByVal kHoehe_min As Long, ByVal kHoehe_max As Long, ByVal kEingeblendet As Boolean, ByVal kIndex As Short)
        Me.Bezeichnung = kBezeichnung
        Me.Hoehe_min = kHoehe_min
        Me.Hoehe_max = kHoehe_max
        Me.Eingeblendet = kEingeblendet
        Me.Index = kIndex
    End Sub

    Public Property Bezeichnung() As String
        Get
            Bezeichnung = mBezeichnung
        End Get
        Set(ByVal value As String)
            mBezeichnung = value
        End Set
    End Property

    Public Property Eingeblendet() As Boolean
        Get
            Eingeblendet = mEingeblendet
        End Get
        Set(ByVal value As Boolean)
            mEingeblendet = value
        End Set
    End Property

    Public Property Hoehe_min() As Long
        Get
            ' Long times Double gives a Double, which is rounded back to Long on return: 30 with
            ' factor 1.25 gives 37.5, returned as 38.
            Hoehe_min = mHoehe_min * DarstellungsFaktor
        End Get
        Set(ByVal value As Long)
            mHoehe_min = value
        End Set
    End Property

    Public Property Hoehe_max() As Long
        Get
            Hoehe_max = mHoehe_max * DarstellungsFaktor
        End Get
        Set(ByVal Value As Long)
            mHoehe_max = Value
        End Set
    End Property

    Public Property Index() As Short
        Get
            Index = mIndex
        End Get
        Set(ByVal Value As Short)
            mIndex = Value
        End Set
    End Property

    Public Property ShowFrameSummery() As Boolean
        Get
            ShowFrameSummery = mShowFrameSummery
        End Get
        Set(ByVal Value As Boolean)
            mShowFrameSummery = Value
        End Set
    End Property

    Public ReadOnly Property Ergebnistext() As String
        Get
            ' Reads the object's own Index property, not the argument given to Ausblenden or
            ' Einblenden.
            Select Case Index
                Case 0 'Honorartafel
                    Ergebnistext = MyHonorartafel.Paragraph & ": " & MyHonorartafel.Leistungsbild
                Case 1 'Grundhonorar
                    ' Reads the zone straight from frmMain's combo box, while the rate and fee
                    ' come from MyHonorartafel; rate is formatted as a percentage with two
                    ' decimals.
                    Ergebnistext = "HZ: " & frmMain.cbxHonorarzone.Text & "; Satz: " & Format(MyHonorartafel.Honorarsatz, "#,##0.00 %") & "; Honorar = " & Format(MyHonorartafel.Grundhonorar, "#,##0.00") & MyHonorartafel.Waehrung
                Case 2 'Leistungsphasen
                    Ergebnistext = MyHonorartafel.LeistungsphasenGesamtbewertung & " v.H.; " & Format(MyHonorartafel.GrundhonorarBewertet, "#,##0.00") & MyHonorartafel.Waehrung
                Case 3 'Erhöhungen
                    Ergebnistext = Format(MyHonorartafel.Erhoehung, "#,##0.00") & MyHonorartafel.Waehrung
                Case 4 'Sonstiges
                    ' Special services and incidental costs are summed before formatting, so the
                    ' section shows one combined amount.
                    Ergebnistext = Format(MyHonorarberechnung.BesondereLeistungen + MyHonorarberechnung.Nebenkosten, "#,##0.00") & MyHonorartafel.Waehrung
                Case 5 'Gesamthonorar
                    Ergebnistext = "netto : " & Format(MyHonorarberechnung.Nettohonorar, "#,##0.00") & MyHonorartafel.Waehrung
                ' An index outside 0 to 5 yields an empty summary.
                Case Else
                    Ergebnistext = ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Returns 1 when the section is expanded and 0 when it is collapsed.
    ''' </summary>
    Public ReadOnly Property Zustand() As Integer

        Get

            Select Case Eingeblendet
                Case True
                    Zustand = 1
                Case False
                    Zustand = 0
            End Select

        End Get

    End Property

    Public Property DarstellungsFaktor() As Double
        Get
            DarstellungsFaktor = mDarstellungsfaktor
        End Get
        Set(ByVal Value As Double)
            mDarstellungsfaktor = Value
        End Set
    End Property

    ''' <summary>
    ''' Collapses one section. The Index parameter hides the Index property inside this method, so
    ''' the Select below follows the argument, while Ergebnistext still follows the property.
    ''' </summary>
    Public Sub Ausblenden(ByVal Index As Long, Optional ByVal DoRisize As Boolean = True)

        ' Set first, so Zustand already reports collapsed while the controls are updated.
        Eingeblendet = False

        With frmMain
            Select Case Index
                Case 0
                    ' Text is assigned before Left is computed, so the width used below is the
                    ' label's width for the new text, as far as the label sizes itself to its
                    ' text.
                    .lblHonorartafel.Text = Ergebnistext
                    ' Right-aligns the summary so its right edge sits at 428 scaled by the display
                    ' factor: at factor 1.0 a 120-wide label gets Left 308.
                    .lblHonorartafel.Left = 428 * DarstellungsFaktor - .lblHonorartafel.Width
                    ' The summary appears only when ShowFrameSummery is True; otherwise the
                    ' collapsed box shows just its header.
                    .lblHonorartafel.Visible = ShowFrameSummery
                    .cbxParargraph.Enabled = False
                    .txtLeistungsbild.Enabled = False
                    .picHonorartafel.Image = My.Resources.plus
                    .gbxHonorartafel.Height = Hoehe_min
                Case 1
                    .lblGrundhonorar.Text = Ergebnistext
                    .lblGrundhonorar.Left = 428 * DarstellungsFaktor - .lblGrundhonorar.Width
                    .lblGrundhonorar.Visible = ShowFrameSummery
                    .cbxHonorarzone.Enabled = False
                    .cbxhonorarsatz.Enabled = False
                    .txtHonorarsatz.Enabled = False
                    .txtEingangsangabe.Enabled = False
                    .txtGrundhonorar.Enabled = False
                    .picGrundhonorar.Image = My.Resources.plus
                    .gbxGrundhonorar.Height = Hoehe_min
                Case 2
                    .lblLeistungsphasen.Text = Ergebnistext
                    .lblLeistungsphasen.Left = 428 * DarstellungsFaktor - .lblLeistungsphasen.Width
                    .lblLeistungsphasen.Visible = ShowFrameSummery
                    .dgvLeistungsphasen.Enabled = False
                    .optLeistungsbildSub1.Enabled = False
                    .optLeistungsbildSub2.Enabled = False
                    .txtGesamtbewertung.Enabled = False
                    .txtGrundhonorarBewertet.Enabled = False
                    .picLeistungsphasen.Image = My.Resources.plus
                    .gbxLeistungsphasen.Height = Hoehe_min
                Case 3
                    .lblErhoehung.Text = Ergebnistext
                    .lblErhoehung.Left = 428 * DarstellungsFaktor - .lblErhoehung.Width
                    .lblErhoehung.Visible = ShowFrameSummery
                    .chkUmbauten.Enabled = False
                    ' Both check boxes are also removed from the tab order, so keyboard focus
                    ' skips the collapsed section; Einblenden restores TabStop.
                    .chkUmbauten.TabStop = False
                    .chkWiederholungen.Enabled = False
                    .chkWiederholungen.TabStop = False
                    .txtUmbauSatz.Enabled = False
                    .txtWiederholungSatz.Enabled = False
                    .txtUmbauHonorar.Enabled = False
                    .txtWiederholungHonorar.Enabled = False
                    .picErhoehungen.Image = My.Resources.plus
                    .gbxErhoehungen.Height = Hoehe_min
                Case 4
                    .lblSonstiges.Text = Ergebnistext
                    .lblSonstiges.Left = 428 * DarstellungsFaktor - .lblSonstiges.Width
                    .lblSonstiges.Visible = ShowFrameSummery
                    .chkBesondereLeistungenNebenkostenwirksam.Enabled = False
                    .txtBesondereLeistungen.Enabled = False
                    .txtZwischensumme.Enabled = False
                    .txtNebenkostensatz.Enabled = False
                    .txtNebenkosten.Enabled = False
                    .picSonstiges.Image = My.Resources.plus
                    .gbxSonstiges.Height = Hoehe_min
                Case 5
                    .lblGesamthonorar.Text = Ergebnistext
                    .lblGesamthonorar.Left = 428 * DarstellungsFaktor - .lblGesamthonorar.Width
                    .lblGesamthonorar.Visible = ShowFrameSummery
                    .txtNettohonorar.Enabled = False
                    .txtMehrwertsteuersatz.Enabled = False
                    .txtMehrwertsteuer.Enabled = False
                    .txtBruttohonorar.Enabled = False
                    .picGesamthonorar.Image = My.Resources.plus
                    .gbxGesamthonorar.Height = Hoehe_min
            End Select

            ' Restacks the boxes top to bottom with 5-pixel gaps, each Top following the previous
            ' box's Top plus Height. Heights 20 and 200 for the first two boxes put
            ' Leistungsphasen at 5+20+5+200+5 = 235. Callers that change several sections in a row
            ' can pass False and let only the last call restack.
            If DoRisize Then
                .gbxHonorartafel.Top = 5
                .gbxGrundhonorar.Top = .gbxHonorartafel.Top + .gbxHonorartafel.Height + 5
                .gbxLeistungsphasen.Top = .gbxGrundhonorar.Top + .gbxGrundhonorar.Height + 5
                .gbxErhoehungen.Top = .gbxLeistungsphasen.Top + .gbxLeistungsphasen.Height + 5
                .gbxSonstiges.Top = .gbxErhoehungen.Top + .gbxErhoehungen.Height + 5
                .gbxGesamthonorar.Top = .gbxSonstiges.Top + .gbxSonstiges.Height + 5
                ' The form height comes from MyRechnerForm after the boxes are placed, so it
                ' reflects the new heights only if Hoehe is computed from them.
                .Height = MyRechnerForm.Hoehe
            End If
        End With

    End Sub

    ''' <summary>
    ''' Expands one section; mirrors Ausblenden, with the same split between the Index argument and
    ''' the Index property.
    ''' </summary>
    Public Sub Einblenden(ByVal Index As Long, Optional ByVal DoRisize As Boolean = True)

        Eingeblendet = True

        With frmMain
            Select Case Index
                Case 0
                    ' The summary label is hidden while expanded. Its text is not refreshed here;
                    ' the next Ausblenden rewrites it.
                    .lblHonorartafel.Visible = False
                    .cbxParargraph.Enabled = True
                    .txtLeistungsbild.Enabled = True
                    .picHonorartafel.Image = My.Resources.minus
                    ' The expanded height is the display-factor-scaled Hoehe_max, so a zero factor
                    ' also collapses the box visually.
                    .gbxHonorartafel.Height = Hoehe_max
                Case 1
                    .lblGrundhonorar.Visible = False
                    .cbxHonorarzone.Enabled = True
                    .cbxhonorarsatz.Enabled = True
                    .txtHonorarsatz.Enabled = True
                    .txtEingangsangabe.Enabled = True
                    .txtGrundhonorar.Enabled = True
                    .picGrundhonorar.Image = My.Resources.minus
                    .gbxGrundhonorar.Height = Hoehe_max
                Case 2
                    .lblLeistungsphasen.Visible = False
                    .dgvLeistungsphasen.Enabled = True
                    .optLeistungsbildSub1.Enabled = True
                    .optLeistungsbildSub2.Enabled = True
                    .txtGesamtbewertung.Enabled = True
                    .txtGrundhonorarBewertet.Enabled = True
                    .picLeistungsphasen.Image = My.Resources.minus
                    .gbxLeistungsphasen.Height = Hoehe_max
                Case 3
                    .lblErhoehung.Visible = False
                    .chkUmbauten.Enabled = True
                    .chkUmbauten.TabStop = True
                    .chkWiederholungen.Enabled = True
                    .chkWiederholungen.TabStop = True
                    .txtUmbauSatz.Enabled = True
                    .txtWiederholungSatz.Enabled = True
                    .txtUmbauHonorar.Enabled = True
                    .txtWiederholungHonorar.Enabled = True
                    .picErhoehungen.Image = My.Resources.minus
                    .gbxErhoehungen.Height = Hoehe_max
                Case 4
                    .lblSonstiges.Visible = False
                    .chkBesondereLeistungenNebenkostenwirksam.Enabled = True
                    .txtBesondereLeistungen.Enabled = True
                    .txtZwischensumme.Enabled = True
                    .txtNebenkostensatz.Enabled = True
                    .txtNebenkosten.Enabled = True
                    .picSonstiges.Image = My.Resources.minus
                    .gbxSonstiges.Height = Hoehe_max
                Case 5
                    .lblGesamthonorar.Visible = False
                    .txtNettohonorar.Enabled = True
                    .txtMehrwertsteuersatz.Enabled = True
                    .txtMehrwertsteuer.Enabled = True
                    .txtBruttohonorar.Enabled = True
                    .picGesamthonorar.Image = My.Resources.minus
                    .gbxGesamthonorar.Height = Hoehe_max
            End Select

            ' Same restacking as in Ausblenden; it must run after the height change so the boxes
            ' below move by the new height.
            If DoRisize Then
                .gbxHonorartafel.Top = 5
                .gbxGrundhonorar.Top = .gbxHonorartafel.Top + .gbxHonorartafel.Height + 5
                .gbxLeistungsphasen.Top = .gbxGrundhonorar.Top + .gbxGrundhonorar.Height + 5
                .gbxErhoehungen.Top = .gbxLeistungsphasen.Top + .gbxLeistungsphasen.Height + 5
                .gbxSonstiges.Top = .gbxErhoehungen.Top + .gbxErhoehungen.Height + 5
                .gbxGesamthonorar.Top = .gbxSonstiges.Top + .gbxSonstiges.Height + 5
                .Height = MyRechnerForm.Hoehe
            End If
        End With

    End Sub

End Class
