Public Class Honorartafel
    Private mAllowAHO As Boolean
    Private mEuroStattDM As Boolean
    Private mInterPolAufNull As Boolean
    Private mLeistungsbild As String
    Private mLeistungsbildSub As Boolean
    Private mLeistungsbildSub1 As String
    Private mLeistungsbildSub2 As String
    Private mLeistungsphasen As New List(Of Leistungsphase)
    Private mHonorarzeilen1991 As New List(Of Honorarzeile)
    Private mHonorarzeilen1996 As New List(Of Honorarzeile)
    Private mHonorarzeilen2002 As New List(Of Honorarzeile)
    Private mHonorarzeilenRifT As New List(Of Honorarzeile)
    Private mHonorarzeilenAHOi As New List(Of Honorarzeile)
    Private mHonorarzeilenAHOh As New List(Of Honorarzeile)
    Private mHonorarzeilenHIVKom As New List(Of Honorarzeile)
    Private mHonorarzeilen2009 As New List(Of Honorarzeile)
    Private mHonorarzeilen2009RifT As New List(Of Honorarzeile)
    Private mHonorarzeilen2009AHOi As New List(Of Honorarzeile)
    Private mHonorarzeilen2009AHOh As New List(Of Honorarzeile)
    Private mHonorarzeilen2009HIVKom As New List(Of Honorarzeile)
    Private mHonorarzeilen2013 As New List(Of Honorarzeile)
    Private mHonorarzeilen2013RifT As New List(Of Honorarzeile)
    Private mHonorarzeilen2013AHO As New List(Of Honorarzeile)
    Private mHonorarzeilen2013AHOi As New List(Of Honorarzeile)
    Private mHonorarzeilen2013AHOh As New List(Of Honorarzeile)
    Private mHonorarzeilen2013HIVKom As New List(Of Honorarzeile)
    Private mHonorarsatz As Double
    Private mHonorarsatzIndex As Short
    Private mEingangswert As String
    Private mEingangseinheit As String
    Private mTafelindex As Short
    Private mAusgabeGewaehlt As Short
    Private mFortschreibungGewaehlt As Short
    Private mEingangsangabe As Double
    Private mNKvH As Integer
    Private mUmbau As Boolean
    Private mUmbauUser As Double
    Private mWiederholungen As Boolean
    Private mWiederholungUser As Double
    Private mShowMessages As Boolean
    Private mParagraph As String
    Private mZone As Short
    Private mZonen As New List(Of Honorarzone)
    Private mDataChanged As Boolean

    ''' <summary>
    ''' The constructor stores only the descriptive texts and defaults. The tables, phases, edition
    ''' and zone are filled in afterwards, and the input stays 0, so Grundhonorar returns 0 until an
    ''' input is set.
    ''' </summary>
    Sub New(ByVal kParagraph As String, ByVal kLeistungsbild As String, ByVal kEingangswert As String, ByVal kEingangseinheit As String, Optional ByVal kLeistungsbildSub1 As String = "", Optional ByVal kLeistungsbildSub2 As String = "", Optional ByVal xAllowAHO As Boolean = True)
        'Konstruktor
        Me.Paragraph = kParagraph
        Me.Leistungsbild = kLeistungsbild
        Me.LeistungsbildSub1 = kLeistungsbildSub1
        Me.LeistungsbildSub2 = kLeistungsbildSub2
        Me.Eingangswert = kEingangswert
        Me.Eingangseinheit = kEingangseinheit
        Me.Umbau = False
        Me.Wiederholungen = False
        ' Set last so that it applies to the phase list as it exists at this point.
        Me.ShowMessages = True
    End Sub

    Property Paragraph() As String
        Get
            Return mParagraph
        End Get
        Set(ByVal value As String)
            mParagraph = value
        End Set
    End Property

    Public Property Zonen() As List(Of Honorarzone)
        Get
            Return mZonen
        End Get
        Set(ByVal value As List(Of Honorarzone))
            mZonen = value
        End Set
    End Property

    Public Property Leistungsbild() As String
        Get
            Return mLeistungsbild
        End Get
        Set(ByVal value As String)
            mLeistungsbild = value
        End Set
    End Property

    ''' <summary>
    ''' Switches between two phase layouts for certain edition and table combinations. It rewrites
    ''' the phase names and both Bewertung and BewertungMax, which overwrites any weights the user
    ''' has entered.
    ''' </summary>
    Public Property LeistungsbildSub() As Boolean
        Get
            Return mLeistungsbildSub
        End Get
        Set(ByVal value As Boolean)
            Dim keine As Boolean = True
            ' The early exit matters because the branches below add and remove phases. Re-applying
            ' the same value must not change the list again.
            If value = mLeistungsbildSub Then Exit Property 'Änderung?
            mLeistungsbildSub = value
            ' Runs on the current AusgabeGewaehlt and Tafelindex, so both must be set and the
            ' phase list loaded before this flag is toggled. Other combinations only store the
            ' flag.
            Select Case Me.AusgabeGewaehlt
                Case 8, 9
                    If Tafelindex = 8 Then
                        ' keine holds True, so `Case keine` is the True branch. In every complete
                        ' branch the weights add up to 100, for example 2+7+15+3+25+10+4+32+2.
                        Select Case mLeistungsbildSub
                            Case False
                                ' Items 0 to 8 are addressed directly, so the list must hold at
                                ' least nine phases here. Fewer phases throw
                                ' ArgumentOutOfRangeException.
                                Leistungsphasen.Item(0).BewertungMax = 2
                                Leistungsphasen.Item(1).BewertungMax = 7
                                Leistungsphasen.Item(2).BewertungMax = 15
                                Leistungsphasen.Item(3).BewertungMax = 3
                                Leistungsphasen.Item(4).BewertungMax = 25
                                Leistungsphasen.Item(5).BewertungMax = 10
                                Leistungsphasen.Item(6).BewertungMax = 4
                                Leistungsphasen.Item(7).BewertungMax = 32
                                Leistungsphasen.Item(8).BewertungMax = 2
                                Leistungsphasen.Item(0).Bewertung = 2
                                Leistungsphasen.Item(1).Bewertung = 7
                                Leistungsphasen.Item(2).Bewertung = 15
                                Leistungsphasen.Item(3).Bewertung = 3
                                Leistungsphasen.Item(4).Bewertung = 25
                                Leistungsphasen.Item(5).Bewertung = 10
                                Leistungsphasen.Item(6).Bewertung = 4
                                Leistungsphasen.Item(7).Bewertung = 32
                                Leistungsphasen.Item(8).Bewertung = 2
                            Case keine
                                Leistungsphasen.Item(0).BewertungMax = 2
                                Leistungsphasen.Item(1).BewertungMax = 7
                                Leistungsphasen.Item(2).BewertungMax = 15
                                Leistungsphasen.Item(3).BewertungMax = 2
                                Leistungsphasen.Item(4).BewertungMax = 30
                                Leistungsphasen.Item(5).BewertungMax = 7
                                Leistungsphasen.Item(6).BewertungMax = 3
                                Leistungsphasen.Item(7).BewertungMax = 32
                                Leistungsphasen.Item(8).BewertungMax = 2
                                Leistungsphasen.Item(0).Bewertung = 2
                                Leistungsphasen.Item(1).Bewertung = 7
                                Leistungsphasen.Item(2).Bewertung = 15
                                Leistungsphasen.Item(3).Bewertung = 2
                                Leistungsphasen.Item(4).Bewertung = 30
                                Leistungsphasen.Item(5).Bewertung = 7
                                Leistungsphasen.Item(6).Bewertung = 3
                                Leistungsphasen.Item(7).Bewertung = 32
                                Leistungsphasen.Item(8).Bewertung = 2
                        End Select
                    End If
                Case 7
                    If Tafelindex = 3 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung (...)"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln der Planungsgrundlagen"
                                Leistungsphasen.Item(2).Bezeichnung = "Vorläufige Planfassung (Vorentwurf)"
                                Leistungsphasen.Item(3).Bezeichnung = "Entwurf"
                                ' Only the fifth phase is removed. The remaining four weights (3,
                                ' 37, 50 and 10) add up to 100.
                                If Leistungsphasen.Count > 4 Then Leistungsphasen.Remove(Leistungsphasen.Item(4))
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 37
                                Leistungsphasen.Item(2).BewertungMax = 50
                                Leistungsphasen.Item(3).BewertungMax = 10
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 37
                                Leistungsphasen.Item(2).Bewertung = 50
                                Leistungsphasen.Item(3).Bewertung = 10
                            Case keine
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung (...)"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln und Bewerten der Planungsgrundlagen"
                                Leistungsphasen.Item(2).Bezeichnung = "Ermitteln und Bewerten des Eingriffs"
                                Leistungsphasen.Item(3).Bezeichnung = "Vorläufige Planfassung"
                                ' The fifth phase is added only when missing, so toggling back and
                                ' forth keeps at most five phases. Its weights of 10 and 10 are
                                ' set again right below.
                                If Leistungsphasen.Count < 5 Then Leistungsphasen.Add(New Leistungsphase("Endgültige Planfassung", 10, 10))
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 22
                                Leistungsphasen.Item(2).BewertungMax = 25
                                Leistungsphasen.Item(3).BewertungMax = 40
                                Leistungsphasen.Item(4).BewertungMax = 10
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 22
                                Leistungsphasen.Item(2).Bewertung = 25
                                Leistungsphasen.Item(3).Bewertung = 40
                                Leistungsphasen.Item(4).Bewertung = 10
                        End Select
                    End If
                    If Tafelindex = 4 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung (...)"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln der Planungsgrundlage"
                                Leistungsphasen.Item(2).Bezeichnung = "Vorläufige Planfassung (Vorentwurf)"
                                Leistungsphasen.Item(3).Bezeichnung = "Entwurf"
                                If Leistungsphasen.Count > 4 Then Leistungsphasen.Remove(Leistungsphasen.Item(4))
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 37
                                Leistungsphasen.Item(2).BewertungMax = 50
                                Leistungsphasen.Item(3).BewertungMax = 10
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 37
                                Leistungsphasen.Item(2).Bewertung = 50
                                Leistungsphasen.Item(3).Bewertung = 10
                            Case keine
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung (...)"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln und Bewerten der Planungsgrundlagen"
                                Leistungsphasen.Item(2).Bezeichnung = "Ermitteln und Bewerten des Eingriffs"
                                Leistungsphasen.Item(3).Bezeichnung = "Vorläufige Planfassung"
                                If Leistungsphasen.Count < 5 Then Leistungsphasen.Add(New Leistungsphase("Endgültige Planfassung", 10, 10))
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 22
                                Leistungsphasen.Item(2).BewertungMax = 25
                                Leistungsphasen.Item(3).BewertungMax = 40
                                Leistungsphasen.Item(4).BewertungMax = 10
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 22
                                Leistungsphasen.Item(2).Bewertung = 25
                                Leistungsphasen.Item(3).Bewertung = 40
                                Leistungsphasen.Item(4).Bewertung = 10
                        End Select
                    End If
                    If Tafelindex = 7 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 7
                                Leistungsphasen.Item(2).BewertungMax = 11
                                Leistungsphasen.Item(3).BewertungMax = 6
                                Leistungsphasen.Item(4).BewertungMax = 25
                                Leistungsphasen.Item(5).BewertungMax = 10
                                Leistungsphasen.Item(6).BewertungMax = 4
                                Leistungsphasen.Item(7).BewertungMax = 31
                                Leistungsphasen.Item(8).BewertungMax = 3
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 7
                                Leistungsphasen.Item(2).Bewertung = 11
                                Leistungsphasen.Item(3).Bewertung = 6
                                Leistungsphasen.Item(4).Bewertung = 25
                                Leistungsphasen.Item(5).Bewertung = 10
                                Leistungsphasen.Item(6).Bewertung = 4
                                Leistungsphasen.Item(7).Bewertung = 31
                                Leistungsphasen.Item(8).Bewertung = 3
                            Case keine
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 7
                                Leistungsphasen.Item(2).BewertungMax = 14
                                Leistungsphasen.Item(3).BewertungMax = 2
                                Leistungsphasen.Item(4).BewertungMax = 30
                                Leistungsphasen.Item(5).BewertungMax = 7
                                Leistungsphasen.Item(6).BewertungMax = 3
                                Leistungsphasen.Item(7).BewertungMax = 31
                                Leistungsphasen.Item(8).BewertungMax = 3
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 7
                                Leistungsphasen.Item(2).Bewertung = 14
                                Leistungsphasen.Item(3).Bewertung = 2
                                Leistungsphasen.Item(4).Bewertung = 30
                                Leistungsphasen.Item(5).Bewertung = 7
                                Leistungsphasen.Item(6).Bewertung = 3
                                Leistungsphasen.Item(7).Bewertung = 31
                                Leistungsphasen.Item(8).Bewertung = 3
                        End Select
                    End If
                    If Tafelindex = 18 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).Bezeichnung = "Grundlagenermittlung"
                                Leistungsphasen.Item(1).Bezeichnung = "Geodätisches Festpunktfeld"
                                Leistungsphasen.Item(2).Bezeichnung = "Vermessungstechnische Lage- und Höhenpläne"
                                Leistungsphasen.Item(3).Bezeichnung = "Absteckungsunterlagen"
                                ' The added phases bring 5 and 10 to the four rewritten weights
                                ' (3, 15, 52 and 15), giving 100. When six phases already exist,
                                ' the last two keep whatever values they hold.
                                If Leistungsphasen.Count < 6 Then
                                    Leistungsphasen.Add(New Leistungsphase("Absteckung für Entwurf", 5, 5))
                                    Leistungsphasen.Add(New Leistungsphase("Geländeschnitte", 10, 10))
                                End If
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 15
                                Leistungsphasen.Item(2).BewertungMax = 52
                                Leistungsphasen.Item(3).BewertungMax = 15
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 15
                                Leistungsphasen.Item(2).Bewertung = 52
                                Leistungsphasen.Item(3).Bewertung = 15
                            Case keine
                                Leistungsphasen.Item(0).Bezeichnung = "Baugeometrische Beratung"
                                Leistungsphasen.Item(1).Bezeichnung = "Absteckung für die Bauausführung"
                                Leistungsphasen.Item(2).Bezeichnung = "Bauausführungsvermessung"
                                Leistungsphasen.Item(3).Bezeichnung = "Vermessungstechn. Überwachung der Bauausf."
                                ' Index 4 is removed twice because the list shifts after the first
                                ' removal. This drops the fifth and sixth phases and leaves four
                                ' weights that add up to 100 (2, 14, 66 and 18).
                                If Leistungsphasen.Count > 4 Then
                                    Leistungsphasen.Remove(Leistungsphasen.Item(4))
                                    Leistungsphasen.Remove(Leistungsphasen.Item(4))
                                End If
                                Leistungsphasen.Item(0).BewertungMax = 2
                                Leistungsphasen.Item(1).BewertungMax = 14
                                Leistungsphasen.Item(2).BewertungMax = 66
                                Leistungsphasen.Item(3).BewertungMax = 18
                                Leistungsphasen.Item(0).Bewertung = 2
                                Leistungsphasen.Item(1).Bewertung = 14
                                Leistungsphasen.Item(2).Bewertung = 66
                                Leistungsphasen.Item(3).Bewertung = 18
                        End Select
                    End If
                Case 4, 5, 6
                    If Tafelindex = 1 Then
                        Select Case mLeistungsbildSub
                            Case False
                                ' Only phases 2 to 6 are rewritten. Both variants add up to 56
                                ' there (11+6+25+10+4 and 14+2+30+7+3), so the total over all
                                ' phases does not change.
                                Leistungsphasen.Item(2).BewertungMax = 11
                                Leistungsphasen.Item(3).BewertungMax = 6
                                Leistungsphasen.Item(4).BewertungMax = 25
                                Leistungsphasen.Item(5).BewertungMax = 10
                                Leistungsphasen.Item(6).BewertungMax = 4
                                Leistungsphasen.Item(2).Bewertung = 11
                                Leistungsphasen.Item(3).Bewertung = 6
                                Leistungsphasen.Item(4).Bewertung = 25
                                Leistungsphasen.Item(5).Bewertung = 10
                                Leistungsphasen.Item(6).Bewertung = 4
                            Case keine
                                Leistungsphasen.Item(2).BewertungMax = 14
                                Leistungsphasen.Item(3).BewertungMax = 2
                                Leistungsphasen.Item(4).BewertungMax = 30
                                Leistungsphasen.Item(5).BewertungMax = 7
                                Leistungsphasen.Item(6).BewertungMax = 3
                                Leistungsphasen.Item(2).Bewertung = 14
                                Leistungsphasen.Item(3).Bewertung = 2
                                Leistungsphasen.Item(4).Bewertung = 30
                                Leistungsphasen.Item(5).Bewertung = 7
                                Leistungsphasen.Item(6).Bewertung = 3
                        End Select
                    End If
                    If Tafelindex = 6 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln der Planungsvorgaben"
                                Leistungsphasen.Item(2).Bezeichnung = "Vorläufige Planfassung (Vorentwurf)"
                                Leistungsphasen.Item(3).Bezeichnung = "Entwurf"
                                Leistungsphasen.Item(4).Bezeichnung = "Genehmigungsfähige Planfassung"
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 37
                                Leistungsphasen.Item(2).BewertungMax = 50
                                Leistungsphasen.Item(3).BewertungMax = 10
                                ' The fifth phase stays in the list with weight 0, so both
                                ' variants keep five phases and a total of 100.
                                Leistungsphasen.Item(4).BewertungMax = 0
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 37
                                Leistungsphasen.Item(2).Bewertung = 50
                                Leistungsphasen.Item(3).Bewertung = 10
                                Leistungsphasen.Item(4).Bewertung = 0
                            Case keine
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln und Bewerten der Planungsgrundlagen"
                                Leistungsphasen.Item(2).Bezeichnung = "Ermitteln und Bewerten des Eingriffs"
                                Leistungsphasen.Item(3).Bezeichnung = "Vorläufige Planfassung"
                                Leistungsphasen.Item(4).Bezeichnung = "Endgültige Planfassung"
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 22
                                Leistungsphasen.Item(2).BewertungMax = 25
                                Leistungsphasen.Item(3).BewertungMax = 40
                                Leistungsphasen.Item(4).BewertungMax = 10
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 22
                                Leistungsphasen.Item(2).Bewertung = 25
                                Leistungsphasen.Item(3).Bewertung = 40
                                Leistungsphasen.Item(4).Bewertung = 10
                        End Select
                    End If
                    If Tafelindex = 7 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln der Planungsvorgaben"
                                Leistungsphasen.Item(2).Bezeichnung = "Vorentwurf"
                                Leistungsphasen.Item(3).Bezeichnung = "Entwurf"
                                Leistungsphasen.Item(4).Bezeichnung = "Planfassung für die Anzeige oder Genehmigung"
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 20
                                Leistungsphasen.Item(2).BewertungMax = 40
                                Leistungsphasen.Item(3).BewertungMax = 30
                                Leistungsphasen.Item(4).BewertungMax = 7
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 20
                                Leistungsphasen.Item(2).Bewertung = 40
                                Leistungsphasen.Item(3).Bewertung = 30
                                Leistungsphasen.Item(4).Bewertung = 7
                            Case keine
                                Leistungsphasen.Item(0).Bezeichnung = "Klären der Aufgabenstellung"
                                Leistungsphasen.Item(1).Bezeichnung = "Ermitteln und Bewerten der Planungsgrundlagen"
                                Leistungsphasen.Item(2).Bezeichnung = "Ermitteln und Bewerten des Eingriffs"
                                Leistungsphasen.Item(3).Bezeichnung = "Vorläufige Planfassung"
                                Leistungsphasen.Item(4).Bezeichnung = "Endgültige Planfassung"
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 22
                                Leistungsphasen.Item(2).BewertungMax = 25
                                Leistungsphasen.Item(3).BewertungMax = 40
                                Leistungsphasen.Item(4).BewertungMax = 10
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 22
                                Leistungsphasen.Item(2).Bewertung = 25
                                Leistungsphasen.Item(3).Bewertung = 40
                                Leistungsphasen.Item(4).Bewertung = 10
                        End Select
                    End If
                    If Tafelindex = 19 Then
                        Select Case mLeistungsbildSub
                            Case False
                                Leistungsphasen.Item(0).Bezeichnung = "Grundlagenermittlung"
                                Leistungsphasen.Item(1).Bezeichnung = "Geodätisches Festpunktfeld"
                                Leistungsphasen.Item(2).Bezeichnung = "Vermessungstechnische Lage- und Höhenpläne"
                                Leistungsphasen.Item(3).Bezeichnung = "Absteckungsunterlagen"
                                If Leistungsphasen.Count < 6 Then
                                    Leistungsphasen.Add(New Leistungsphase("Absteckung für Entwurf", 5, 5))
                                    Leistungsphasen.Add(New Leistungsphase("Geländeschnitte", 10, 10))
                                End If
                                Leistungsphasen.Item(0).BewertungMax = 3
                                Leistungsphasen.Item(1).BewertungMax = 15
                                Leistungsphasen.Item(2).BewertungMax = 52
                                Leistungsphasen.Item(3).BewertungMax = 15
                                Leistungsphasen.Item(0).Bewertung = 3
                                Leistungsphasen.Item(1).Bewertung = 15
                                Leistungsphasen.Item(2).Bewertung = 52
                                Leistungsphasen.Item(3).Bewertung = 15
                            Case keine
                                Leistungsphasen.Item(0).Bezeichnung = "Baugeometrische Beratung"
                                Leistungsphasen.Item(1).Bezeichnung = "Absteckung für die Bauausführung"
                                Leistungsphasen.Item(2).Bezeichnung = "Bauausführungsvermessung"
                                Leistungsphasen.Item(3).Bezeichnung = "Vermessungstechn. Überwachung der Bauausf."
                                If Leistungsphasen.Count > 4 Then
                                    Leistungsphasen.Remove(Leistungsphasen.Item(4))
                                    Leistungsphasen.Remove(Leistungsphasen.Item(4))
                                End If
                                Leistungsphasen.Item(0).BewertungMax = 2
                                Leistungsphasen.Item(1).BewertungMax = 14
                                Leistungsphasen.Item(2).BewertungMax = 66
                                Leistungsphasen.Item(3).BewertungMax = 18
                                Leistungsphasen.Item(0).Bewertung = 2
                                Leistungsphasen.Item(1).Bewertung = 14
                                Leistungsphasen.Item(2).Bewertung = 66
                                Leistungsphasen.Item(3).Bewertung = 18
                        End Select
                    End If
            End Select
            ' Marks this instance and all phases as changed.
            DataChanged = True
        End Set
    End Property

    Public Property LeistungsbildSub1() As String
        Get
            Return mLeistungsbildSub1
        End Get
        Set(ByVal value As String)
            mLeistungsbildSub1 = value
        End Set
    End Property

    Public Property LeistungsbildSub2() As String
        Get
            Return mLeistungsbildSub2
        End Get
        Set(ByVal value As String)
            mLeistungsbildSub2 = value
        End Set
    End Property

    Public Property Leistungsphasen() As List(Of Leistungsphase)
        Get
            Return mLeistungsphasen
        End Get
        Set(ByVal value As List(Of Leistungsphase))
            mLeistungsphasen = value
        End Set
    End Property

    ''' <summary>
    ''' Same sum as Gesamtbewertung, which reads the field directly.
    ''' </summary>
    Public ReadOnly Property LeistungsphasenGesamtbewertung() As Double
        Get
            Dim w As Double = 0
            For Each Leistungsphase As Leistungsphase In Me.Leistungsphasen
                w += Leistungsphase.Bewertung
            Next
            LeistungsphasenGesamtbewertung = w
        End Get
    End Property

    Public Property Honorarzeilen2013() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2013
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2013 = value
        End Set
    End Property

    Public Property Honorarzeilen2013RifT() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2013RifT
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2013RifT = value
        End Set
    End Property

    Public Property Honorarzeilen2013AHO() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2013AHO
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2013AHO = value
        End Set
    End Property

    Public Property Honorarzeilen2013AHOi() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2013AHOi
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2013AHOi = value
        End Set
    End Property

    Public Property Honorarzeilen2013AHOh() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2013AHOh
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2013AHOh = value
        End Set
    End Property

    Public Property Honorarzeilen2013HIVKom() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2013HIVKom
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2013HIVKom = value
        End Set
    End Property

    Public Property Honorarzeilen2009() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2009
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2009 = value
        End Set
    End Property

    Public Property Honorarzeilen2009RifT() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2009RifT
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2009RifT = value
        End Set
    End Property

    Public Property Honorarzeilen2009AHOi() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2009AHOi
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2009AHOi = value
        End Set
    End Property

    Public Property Honorarzeilen2009AHOh() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2009AHOh
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2009AHOh = value
        End Set
    End Property

    Public Property Honorarzeilen2009HIVKom() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2009HIVKom
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2009HIVKom = value
        End Set
    End Property

    Public Property Honorarzeilen2002() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen2002
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen2002 = value
        End Set
    End Property

    Public Property Honorarzeilen1996() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen1996
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen1996 = value
        End Set
    End Property

    Public Property Honorarzeilen1991() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilen1991
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilen1991 = value
        End Set
    End Property

    Public Property HonorarzeilenRifT() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilenRifT
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilenRifT = value
        End Set
    End Property

    Public Property HonorarzeilenAHOi() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilenAHOi
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilenAHOi = value
        End Set
    End Property

    Public Property HonorarzeilenAHOh() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilenAHOh
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilenAHOh = value
        End Set
    End Property

    Public Property HonorarzeilenHIVKom() As List(Of Honorarzeile)
        Get
            Return mHonorarzeilenHIVKom
        End Get
        Set(ByVal value As List(Of Honorarzeile))
            mHonorarzeilenHIVKom = value
        End Set
    End Property

    ''' <summary>
    ''' Fee rate as a fraction of the range from minimum to maximum fee: 0 is the minimum and 1 is
    ''' the maximum. Values above 1 are clamped to 1 after a message.
    ''' </summary>
    Public Property Honorarsatz() As Double
        Get
            Return mHonorarsatz
        End Get
        Set(ByVal value As Double)
            If value > 1 Then
                MsgBox("Der Höchstsatz entspricht 100 %", MsgBoxStyle.Critical, "HOAI-Honorarrechner")
                value = 1
            End If
            mHonorarsatz = value
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Maps a list position to a fee rate and stores the position even when it is not mapped.
    ''' Example: index 3 gives 0.5, so the base fee lies in the middle between minimum and maximum.
    ''' </summary>
    Public Property HonorarsatzIndex() As Short
        Get
            Return mHonorarsatzIndex
        End Get
        Set(ByVal value As Short)
            mHonorarsatzIndex = value
            Select Case value
                Case 0
                    Me.Honorarsatz = 0
                Case 1
                    Me.Honorarsatz = 0.25
                Case 2
                    ' Thirds are given as four-digit decimals. With a 3000 spread, 0.3333 yields
                    ' 999.90 rather than 1000.
                    Me.Honorarsatz = 0.3333
                Case 3
                    Me.Honorarsatz = 1 / 2
                Case 4
                    Me.Honorarsatz = 0.6666
                Case 5
                    Me.Honorarsatz = 3 / 4
                Case 6
                    Me.Honorarsatz = 1
                ' Index 7 gives the same rate as index 0. Values above 7 leave Honorarsatz
                ' unchanged.
                Case 7
                    Me.Honorarsatz = 0
            End Select
            DataChanged = True
        End Set
    End Property

    Public Property Eingangswert() As String
        Get
            Eingangswert = mEingangswert
        End Get
        Set(ByVal value As String)
            mEingangswert = value
        End Set
    End Property

    ''' <summary>
    ''' The stored unit "Waehrung" is resolved at read time, so the displayed unit follows the
    ''' current edition and the EuroStattDM setting.
    ''' </summary>
    Public Property Eingangseinheit() As String
        Get
            Select Case mEingangseinheit
                Case "Waehrung"
                    Eingangseinheit = Me.Waehrung
                Case Else
                    Eingangseinheit = mEingangseinheit
            End Select
        End Get
        Set(ByVal value As String)
            mEingangseinheit = value
        End Set
    End Property

    ''' <summary>
    ''' Base fee between the zone minimum and maximum, weighted by Honorarsatz. Example: minimum
    ''' 14000, maximum 16500 and Honorarsatz 0.5 give 14000 + 2500 * 0.5 = 15250.
    ''' </summary>
    Public ReadOnly Property Grundhonorar() As Double
        Get
            ' A zero input returns 0 without touching the tables, so a freshly constructed
            ' instance gives 0 even before any rows are loaded.
            If mEingangsangabe = 0 Then
                Grundhonorar = 0
            Else
                ' For 1991 and 1996 the interpolated value is in DM. With Euro display it is
                ' divided by 1.95583, so 19558.30 DM becomes 10000 Euro.
                Grundhonorar = Me.HonorarMindestsatz + (Me.HonorarHoechstsatz - Me.HonorarMindestsatz) * Me.Honorarsatz
                'DM bei HOAI 1991 und 1996
                If mAusgabeGewaehlt < 6 And Me.EuroStattDM = True Then Grundhonorar = Grundhonorar / 1.95583
            End If
        End Get
    End Property

    ''' <summary>
    ''' Number of decimals for the phase weights. Changing it rounds every current Bewertung in
    ''' place, so lost digits do not come back when more decimals are chosen later.
    ''' </summary>
    Public Property NKvH() As Integer
        Get
            Return mNKvH
        End Get
        Set(ByVal value As Integer)
            mNKvH = value
            'Bewertungen korrigieren:
            For Each Leistungsphase As Leistungsphase In Leistungsphasen
                ' Math.Round accepts only 0 to 15 digits and throws ArgumentOutOfRangeException
                ' outside that range. It rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4
                ' with 0 digits.
                Leistungsphase.Bewertung = Math.Round(Leistungsphase.Bewertung, mNKvH)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Sum of all phase weights in percent. 100 means all phases are included in full.
    ''' </summary>
    Public ReadOnly Property Gesamtbewertung() As Double
        Get
            Gesamtbewertung = 0
            For Each Leistungsphase As Leistungsphase In Me.mLeistungsphasen
                Gesamtbewertung = Gesamtbewertung + Leistungsphase.Bewertung
            Next
        End Get
    End Property

    ''' <summary>
    ''' The phase weights are percentages. Example: a total of 27 and a base fee of 15250 give
    ''' 4117.50, rounded to cents.
    ''' </summary>
    Public ReadOnly Property GrundhonorarBewertet() As Double
        Get
            GrundhonorarBewertet = Math.Round((Me.Gesamtbewertung / 100) * Me.Grundhonorar, 2)
        End Get
    End Property

    ''' <summary>
    ''' Minimum fee of the selected zone: a linear interpolation in column Zone between row
    ''' ObererZeilenIndex and the next row. Formula: (U - O) / (Ue - Oe) * (x - Oe) + O. Example
    ''' with rows (100000 -&gt; 10000) and (200000 -&gt; 18000) and x = 150000: 8000 / 100000 *
    ''' 50000 + 10000 = 14000.
    ''' </summary>
    Public ReadOnly Property HonorarMindestsatz() As Double
        Get
            Dim tafelWert As Double
            Select Case mAusgabeGewaehlt
                Case 9, 8, 7
                    ' Two adjacent rows with the same Spalte0 make the divisor zero. Double
                    ' division then yields Infinity or NaN instead of throwing.
                    tafelWert = _
                    ((Me.UntererTafelwert(Me.Zone) - Me.ObererTafelwert(Me.Zone)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                    * (Me.Eingangsangabe - Me.ObererEingangswert) _
                    + Me.ObererTafelwert(Me.Zone)
                Case 6
                    ' For Tafelindex 3 in editions 2002 and earlier, every zone except 0 reads one
                    ' column further right. Zone 1 therefore uses Spalte3 for the minimum and
                    ' Spalte4 for the maximum, while zone 0 keeps Spalte1 and Spalte2.
                    If Me.Tafelindex = 3 And Me.Zone <> 0 Then
                        tafelWert = ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                         * (Me.Eingangsangabe - Me.ObererEingangswert) _
                         + Me.ObererTafelwert(Me.Zone + 1)
                    Else
                        tafelWert = ((Me.UntererTafelwert(Me.Zone) - Me.ObererTafelwert(Me.Zone)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                         * (Me.Eingangsangabe - Me.ObererEingangswert) _
                         + Me.ObererTafelwert(Me.Zone)
                    End If
                ' Editions 1991 and 1996 hold DM rows. With Euro display the input is converted to
                ' DM first, so the interpolated fee comes out in DM and Grundhonorar divides it
                ' back to Euro.
                Case Is < 6    'HOAI 1991/1996
                    If Me.EuroStattDM = True Then
                        If Me.Tafelindex = 3 And Me.Zone <> 0 Then
                            tafelWert = ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.EingangsAngabeWaehrung - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone + 1)
                        Else
                            tafelWert = ((Me.UntererTafelwert(Me.Zone) - Me.ObererTafelwert(Me.Zone)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.EingangsAngabeWaehrung - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone)
                        End If
                    Else
                        If Me.Tafelindex = 3 And Me.Zone <> 0 Then
                            tafelWert = ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.Eingangsangabe - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone + 1)
                        Else
                            tafelWert = ((Me.UntererTafelwert(Me.Zone) - Me.ObererTafelwert(Me.Zone)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.Eingangsangabe - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone)
                        End If
                    End If
            End Select
            ' A zone outside the shown column range makes the tafel-value properties fall through
            ' without a Return, so the fee value becomes 0.
            Return tafelWert
        End Get
    End Property

    ''' <summary>
    ''' Input as used for the table lookup. For 1991 and 1996 with Euro display, and Tafelindex
    ''' below 4 or above 10, the Euro input is turned into DM with the fixed rate of 1.95583.
    ''' Example: 50000 Euro become 97791.50 DM. All other cases return the stored input unchanged.
    ''' </summary>
    Private ReadOnly Property EingangsAngabeWaehrung() As Double
        Get
            ' keine holds True, so the second Case below matches EuroStattDM = True.
            Dim keine As Boolean = True
            Select Case mAusgabeGewaehlt
                Case 5, 4
                    Select Case Me.EuroStattDM
                        Case False
                            Return Me.Eingangsangabe
                        Case keine
                            ' These are the same table indices that AusgabeGewaehlt converts when
                            ' it sets the start value. Other indices take the input as it is.
                            If Me.Tafelindex < 4 Or Me.Tafelindex > 10 Then
                                Return Me.Eingangsangabe * 1.95583
                            Else
                                Return Me.Eingangsangabe
                            End If
                    End Select
                Case Else
                    Return Me.Eingangsangabe
            End Select
        End Get
    End Property

    'höhere Zone
    Public ReadOnly Property HonorarHoechstsatz() As Double
        Get
            ' Maximum fee of the selected zone: the same interpolation as HonorarMindestsatz, one
            ' column to the right. Zone must stay at most 4, or 3 for the shifted Tafelindex 3, so
            ' that Zone + 1 or Zone + 2 still reaches a column. Example with rows (100000 ->
            ' 12000) and (200000 -> 21000) and x = 150000: 9000 / 100000 * 50000 + 12000 = 16500.
            Dim tafelWert As Double
            Select Case mAusgabeGewaehlt
                Case 9, 8, 7
                    tafelWert = _
                    ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                    * (Me.Eingangsangabe - Me.ObererEingangswert) _
                    + Me.ObererTafelwert(Me.Zone + 1)
                Case 6
                    ' Same shift as in HonorarMindestsatz: for Tafelindex 3 with a zone other than
                    ' 0, the maximum comes from Zone + 2.
                    If Me.Tafelindex = 3 And Me.Zone <> 0 Then
                        tafelWert = ((Me.UntererTafelwert(Me.Zone + 2) - Me.ObererTafelwert(Me.Zone + 2)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                         * (Me.Eingangsangabe - Me.ObererEingangswert) _
                         + Me.ObererTafelwert(Me.Zone + 2)
                    Else
                        tafelWert = ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                         * (Me.Eingangsangabe - Me.ObererEingangswert) _
                         + Me.ObererTafelwert(Me.Zone + 1)
                    End If
                Case Is < 6    'HOAI 1991/1996
                    If Me.EuroStattDM = True Then
                        If Me.Tafelindex = 3 And Me.Zone <> 0 Then
                            tafelWert = ((Me.UntererTafelwert(Me.Zone + 2) - Me.ObererTafelwert(Me.Zone + 2)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.EingangsAngabeWaehrung - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone + 2)
                        Else
                            tafelWert = ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.EingangsAngabeWaehrung - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone + 1)
                        End If
                    Else
                        If Me.Tafelindex = 3 And Me.Zone <> 0 Then
                            tafelWert = ((Me.UntererTafelwert(Me.Zone + 2) - Me.ObererTafelwert(Me.Zone + 2)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.Eingangsangabe - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone + 2)
                        Else
                            tafelWert = ((Me.UntererTafelwert(Me.Zone + 1) - Me.ObererTafelwert(Me.Zone + 1)) / (Me.UntererEingangswert - Me.ObererEingangswert)) _
                            * (Me.Eingangsangabe - Me.ObererEingangswert) _
                            + Me.ObererTafelwert(Me.Zone + 1)
                        End If
                    End If
            End Select
            Return tafelWert
        End Get
    End Property

    ''' <summary>
    ''' The backing field is Short, so values outside the Short range throw OverflowException on
    ''' assignment.
    ''' </summary>
    Public Property Tafelindex() As Integer
        Get
            Return mTafelindex
        End Get
        Set(ByVal value As Integer)
            mTafelindex = value
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Zone selects the minimum column and Zone + 1 the maximum column, so it has to leave room for
    ''' the column to its right.
    ''' </summary>
    Public Property Zone() As Short
        Get
            Return mZone
        End Get
        Set(ByVal value As Short)
            mZone = value
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Default property, so an instance can be indexed directly with a zone. It returns the fee
    ''' column of the row after ObererZeilenIndex. ZoneX 0 to 5 maps to Spalte1 to Spalte6, and any
    ''' other ZoneX returns 0.
    ''' </summary>
    Default Public ReadOnly Property UntererTafelwert(ByVal ZoneX As Short) As Double
        Get
            Dim ja As Boolean = True
            Select Case mAusgabeGewaehlt
                Case 9, 8 'HOAI 2013
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'HOAI 2013
                            ' Below the first row with InterPolAufNull, the upper segment end is
                            ' row 0 itself, while ObererTafelwert and ObererEingangswert return 0.
                            ' The segment then runs from (0/0) to the first row. Example with a
                            ' first row of (25000 -> 3000) and x = 10000: 3000 / 25000 * 10000 =
                            ' 1200.
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2013(0).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2013(0).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2013(0).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2013(0).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2013(0).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2013(0).Spalte6
                                End Select
                            Else 'Mittlerer Bereich
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte6
                                End Select
                            End If

                        Case 2
                            'RifT
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte6
                            End Select

                        ' When the homogeneous 2013 AHO list is empty, the inhomogeneous list is
                        ' read and its Return leaves the property. Otherwise control falls through
                        ' to the homogeneous AHO list below.
                        Case 3 'AHO (inhom. Bewertung Tafel 1)
                            If Me.AHOisIorH = True Then
                                'inhomogene Bewertung
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte6
                                End Select
                            End If
                            'homogene Bewertung
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte6
                            End Select

                        Case 4
                            'AHO homogen
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte6
                            End Select

                        Case 5
                            'HIV-Kom
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte6
                            End Select
                    End Select

                Case 7 'HOAI 2009
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'HOAI 2009
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2009(0).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2009(0).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2009(0).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2009(0).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2009(0).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2009(0).Spalte6
                                End Select
                            Else 'Mittlerer Bereich
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte6
                                End Select
                            End If

                        Case 2
                            'RifT
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte6
                            End Select

                        Case 3
                            'AHO inhomogen
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte6
                            End Select

                        Case 4
                            'AHO homogen
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte6
                            End Select

                        Case 5
                            'HIV-Kom
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte6
                            End Select
                    End Select

                ' Value 0 is the default and 1 is linear extrapolation. Both read the main table,
                ' so above the table they extrapolate along the last two rows.
                Case 6 ' HOAI 2002
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1
                            'Default-Auswahl - bedeutet: lineare Fortschreibung unten
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2002(0).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2002(0).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2002(0).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2002(0).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2002(0).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2002(0).Spalte6
                                End Select
                            Else 'Mittlerer Bereich
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte6
                                End Select
                            End If
                        Case 2
                            'RifT
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte6
                            End Select
                        Case 3
                            'AHO
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte6
                            End Select
                        Case 4
                            'AHO
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte6
                            End Select
                        Case 5
                            'HIV-Kom
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte6
                            End Select
                    End Select

                ' Editions 1996 and 1991 have no continuation tables, so FortschreibungGewaehlt is
                ' ignored here.
                Case 5 'HOAI 1996

                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                        Select Case ZoneX
                            Case 0
                                Return Me.Honorarzeilen1996(0).Spalte1
                            Case 1
                                Return Me.Honorarzeilen1996(0).Spalte2
                            Case 2
                                Return Me.Honorarzeilen1996(0).Spalte3
                            Case 3
                                Return Me.Honorarzeilen1996(0).Spalte4
                            Case 4
                                Return Me.Honorarzeilen1996(0).Spalte5
                            Case 5
                                Return Me.Honorarzeilen1996(0).Spalte6
                        End Select
                    Else 'Mittlerer Bereich
                        Select Case ZoneX
                            Case 0
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte1
                            Case 1
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte2
                            Case 2
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte3
                            Case 3
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte4
                            Case 4
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte5
                            Case 5
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte6
                        End Select
                    End If

                Case 4 'HOAI 1991

                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                        Select Case ZoneX
                            Case 0
                                Return Me.Honorarzeilen1991(0).Spalte1
                            Case 1
                                Return Me.Honorarzeilen1991(0).Spalte2
                            Case 2
                                Return Me.Honorarzeilen1991(0).Spalte3
                            Case 3
                                Return Me.Honorarzeilen1991(0).Spalte4
                            Case 4
                                Return Me.Honorarzeilen1991(0).Spalte5
                            Case 5
                                Return Me.Honorarzeilen1991(0).Spalte6
                        End Select
                    Else 'Mittlerer Bereich
                        Select Case ZoneX
                            Case 0
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte1
                            Case 1
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte2
                            Case 2
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte3
                            Case 3
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte4
                            Case 4
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte5
                            Case 5
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte6
                        End Select
                    End If
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Selects the edition: 4 is 1991, 5 is 1996, 6 is 2002, 7 is 2009, and 8 and 9 are 2013.
    ''' Setting it resets the input to the first row of that edition's main table, so Tafelindex and
    ''' the row lists must be filled first.
    ''' </summary>
    Public Property AusgabeGewaehlt() As Short
        Get
            Return mAusgabeGewaehlt
        End Get
        Set(ByVal value As Short)
            mAusgabeGewaehlt = value
            Select Case value
                Case 9
                    ' An empty row list makes Item(0) throw ArgumentOutOfRangeException. An
                    ' edition outside 4 to 9 leaves the input as it was.
                    Me.Eingangsangabe = Honorarzeilen2013(0).Spalte0
                Case 8
                    Me.Eingangsangabe = Honorarzeilen2013(0).Spalte0
                Case 7
                    Me.Eingangsangabe = Honorarzeilen2009(0).Spalte0
                Case 6
                    Me.Eingangsangabe = Honorarzeilen2002(0).Spalte0
                Case 5
                    Me.Eingangsangabe = Honorarzeilen1996(0).Spalte0
                Case 4
                    Me.Eingangsangabe = Honorarzeilen1991(0).Spalte0
            End Select
            ' The start value comes from a DM row. With Euro display it is converted to Euro for
            ' the same Tafelindex range that EingangsAngabeWaehrung converts back, so the lookup
            ' lands exactly on the first row again.
            If value < 6 Then
                'HOAi 1991/1996
                If EuroStattDM = True Then
                    If Me.Tafelindex < 4 Or Me.Tafelindex > 10 Then
                        Me.Eingangsangabe = Me.Eingangsangabe / 1.95583
                    End If
                End If
            End If
            DataChanged = True
        End Set
    End Property

    Public Property FortschreibungGewaehlt() As Short
        Get
            Return mFortschreibungGewaehlt
        End Get
        Set(ByVal value As Short)
            mFortschreibungGewaehlt = value
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Returns the index of the table row the interpolation starts from. This is the last row whose
    ''' Spalte0 is less than or equal to the input, and the next row (index + 1) is the other end of
    ''' the segment. Rows must be sorted ascending by Spalte0 and each list needs at least two rows,
    ''' or index + 1 falls outside the list. Example with rows 100, 200 and 300: an input of 250
    ''' gives 1, an input of exactly 200 gives 1, and an input of 50 gives 0.
    ''' </summary>
    Public ReadOnly Property ObererZeilenIndex() As Short
        Get
            Dim ja As Boolean = True
            Dim wert As Short = 0
            Dim Honorarzeile As HoaiLib.Honorarzeile
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    Select Case Me.FortschreibungGewaehlt
                        Case 0, 1 'HOAI 2013
                            ' At or above the last row the result is fixed at Count - 2. The last
                            ' segment then spans the final two rows, and the linear formula
                            ' extrapolates along it. Example with rows 100, 200 and 300: an input
                            ' of 400 gives 1, so rows 200 and 300 are used.
                            If Me.Eingangsangabe >= Me.Honorarzeilen2013(Me.Honorarzeilen2013.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2013.Count - 2
                            Else
                                ' The loop never leaves wert below 0. An input below the first row
                                ' exits on the first row, so wert stays 0 and rows 0 and 1 form
                                ' the segment. That segment extrapolates backwards unless the zero
                                ' anchor applies.
                                For Each Honorarzeile In Me.Honorarzeilen2013
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        ' When two rows share the same Spalte0, the later one wins
                                        ' because the loop keeps overwriting wert until a larger
                                        ' row is found.
                                        wert = Me.Honorarzeilen2013.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        ' Each continuation choice looks the index up in its own list. The index
                        ' only fits the list that the tafel-value and input-value properties read
                        ' for the same FortschreibungGewaehlt.
                        Case 2
                            'RifT
                            If Me.Eingangsangabe >= Me.Honorarzeilen2013RifT(Me.Honorarzeilen2013RifT.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2013RifT.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2013RifT
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2013RifT.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 3
                            ' Must pick the same list as UntererTafelwert, ObererTafelwert and the
                            ' two Eingangswert properties: AHOi when the homogeneous 2013 AHO list
                            ' is empty, otherwise the AHO list.
                            If Me.AHOisIorH = True Then
                                'inhomogene AHO
                                If Me.Eingangsangabe >= Me.Honorarzeilen2013AHOi(Me.Honorarzeilen2013AHOi.Count - 1).Spalte0 Then
                                    wert = Me.Honorarzeilen2013AHOi.Count - 2
                                Else
                                    For Each Honorarzeile In Me.Honorarzeilen2013AHOi
                                        If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                            Exit For
                                        Else
                                            wert = Me.Honorarzeilen2013AHOi.IndexOf(Honorarzeile)
                                        End If
                                    Next
                                End If
                            Else
                                'homogene AHO
                                If Me.Eingangsangabe >= Me.Honorarzeilen2013AHO(Me.Honorarzeilen2013AHO.Count - 1).Spalte0 Then
                                    wert = Me.Honorarzeilen2013AHO.Count - 2
                                Else
                                    For Each Honorarzeile In Me.Honorarzeilen2013AHO
                                        If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                            Exit For
                                        Else
                                            wert = Me.Honorarzeilen2013AHO.IndexOf(Honorarzeile)
                                        End If
                                    Next
                                End If
                            End If
                        Case 4
                            'AHO Objektplanung homogen
                            If Me.Eingangsangabe >= Me.Honorarzeilen2013AHOh(Me.Honorarzeilen2013AHOh.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2013AHOh.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2013AHOh
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2013AHOh.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 5
                            'HIV-Kom
                            If Me.Eingangsangabe >= Me.Honorarzeilen2013HIVKom(Me.Honorarzeilen2013HIVKom.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2013HIVKom.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2013HIVKom
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2013HIVKom.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                    End Select

                Case 7 'HOAI 2009
                    Select Case Me.FortschreibungGewaehlt
                        Case 0, 1 'HOAI 2009
                            If Me.Eingangsangabe >= Me.Honorarzeilen2009(Me.Honorarzeilen2009.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2009.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2009
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2009.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 2
                            'RifT
                            If Me.Eingangsangabe >= Me.Honorarzeilen2009RifT(Me.Honorarzeilen2009RifT.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2009RifT.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2009RifT
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2009RifT.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 3
                            'AHO Objektplanung inhomogen
                            If Me.Eingangsangabe >= Me.Honorarzeilen2009AHOi(Me.Honorarzeilen2009AHOi.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2009AHOi.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2009AHOi
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2009AHOi.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 4
                            'AHO Objektplanung homogen
                            If Me.Eingangsangabe >= Me.Honorarzeilen2009AHOh(Me.Honorarzeilen2009AHOh.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2009AHOh.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2009AHOh
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2009AHOh.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 5
                            'HIV-Kom
                            If Me.Eingangsangabe >= Me.Honorarzeilen2009HIVKom(Me.Honorarzeilen2009HIVKom.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2009HIVKom.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2009HIVKom
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2009HIVKom.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                    End Select

                Case 6 ' HOAI 2002
                    Select Case Me.FortschreibungGewaehlt
                        Case 0, 1
                            'Default-Auswahl - bedeutet: lineare Fortschreibung unten
                            If Me.Eingangsangabe >= Me.Honorarzeilen2002(Me.Honorarzeilen2002.Count - 1).Spalte0 Then
                                wert = Me.Honorarzeilen2002.Count - 2
                            Else
                                For Each Honorarzeile In Me.Honorarzeilen2002
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.Honorarzeilen2002.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 2
                            'RifT
                            If Me.Eingangsangabe >= Me.HonorarzeilenRifT(Me.HonorarzeilenRifT.Count - 1).Spalte0 Then
                                wert = Me.HonorarzeilenRifT.Count - 2
                            Else
                                For Each Honorarzeile In Me.HonorarzeilenRifT
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.HonorarzeilenRifT.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 3
                            'AHO
                            If Me.Eingangsangabe >= Me.HonorarzeilenAHOi(Me.HonorarzeilenAHOi.Count - 1).Spalte0 Then
                                wert = Me.HonorarzeilenAHOi.Count - 2
                            Else
                                For Each Honorarzeile In Me.HonorarzeilenAHOi
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.HonorarzeilenAHOi.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 4
                            'AHO
                            If Me.Eingangsangabe >= Me.HonorarzeilenAHOh(Me.HonorarzeilenAHOh.Count - 1).Spalte0 Then
                                wert = Me.HonorarzeilenAHOh.Count - 2
                            Else
                                For Each Honorarzeile In Me.HonorarzeilenAHOh
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.HonorarzeilenAHOh.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                        Case 5
                            'HIV-Kom
                            If Me.Eingangsangabe >= Me.HonorarzeilenHIVKom(Me.HonorarzeilenHIVKom.Count - 1).Spalte0 Then
                                wert = Me.HonorarzeilenHIVKom.Count - 2
                            Else
                                For Each Honorarzeile In Me.HonorarzeilenHIVKom
                                    If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                        Exit For
                                    Else
                                        wert = Me.HonorarzeilenHIVKom.IndexOf(Honorarzeile)
                                    End If
                                Next
                            End If
                    End Select

                Case 5 'HOAI 1996
                    ' For DM tables the lookup runs on EingangsAngabeWaehrung. A Euro input is
                    ' compared against the DM row values, not against the stored Euro amount.
                    If mAusgabeGewaehlt < 6 And EuroStattDM = True Then
                        If Me.EingangsAngabeWaehrung >= Me.Honorarzeilen1996(Me.Honorarzeilen1996.Count - 1).Spalte0 Then
                            wert = Me.Honorarzeilen1996.Count - 2
                        Else
                            For Each Honorarzeile In Me.Honorarzeilen1996
                                If Honorarzeile.Spalte0 > Me.EingangsAngabeWaehrung Then
                                    Exit For
                                Else
                                    wert = Me.Honorarzeilen1996.IndexOf(Honorarzeile)
                                End If
                            Next
                        End If
                    Else
                        If Me.Eingangsangabe >= Me.Honorarzeilen1996(Me.Honorarzeilen1996.Count - 1).Spalte0 Then
                            wert = Me.Honorarzeilen1996.Count - 2
                        Else
                            For Each Honorarzeile In Me.Honorarzeilen1996
                                If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                    Exit For
                                Else
                                    wert = Me.Honorarzeilen1996.IndexOf(Honorarzeile)
                                End If
                            Next
                        End If
                    End If
                Case 4 'HOAI 1991
                    If mAusgabeGewaehlt < 6 And EuroStattDM = True Then
                        If Me.EingangsAngabeWaehrung >= Me.Honorarzeilen1991(Me.Honorarzeilen1991.Count - 1).Spalte0 Then
                            wert = Me.Honorarzeilen1991.Count - 2
                        Else
                            For Each Honorarzeile In Me.Honorarzeilen1991
                                If Honorarzeile.Spalte0 > Me.EingangsAngabeWaehrung Then
                                    Exit For
                                Else
                                    wert = Me.Honorarzeilen1991.IndexOf(Honorarzeile)
                                End If
                            Next
                        End If
                    Else
                        If Me.Eingangsangabe >= Me.Honorarzeilen1991(Me.Honorarzeilen1991.Count - 1).Spalte0 Then
                            wert = Me.Honorarzeilen1991.Count - 2
                        Else
                            For Each Honorarzeile In Me.Honorarzeilen1991
                                If Honorarzeile.Spalte0 > Me.Eingangsangabe Then
                                    Exit For
                                Else
                                    wert = Me.Honorarzeilen1991.IndexOf(Honorarzeile)
                                End If
                            Next
                        End If
                    End If
            End Select
            ObererZeilenIndex = wert
        End Get
    End Property

    Public Property Eingangsangabe() As Double
        Get
            Return mEingangsangabe
        End Get
        Set(ByVal value As Double)
            ' The value is stored before anything else. HOAIUnterschritten and HOAIUeberschritten
            ' below read the stored input, so checking them before this assignment would test the
            ' previous value.
            mEingangsangabe = value
            ' With messages switched off the raw value is kept as given. There is no clamping, no
            ' dialog, and the previous extrapolation choice stays as it was.
            If ShowMessages <> True Then Exit Property
            Dim meldung As String
            ' Picks the prompt wording to match the lower-range mode. With InterPolAufNull the
            ' table properties interpolate between (0/0) and the first row. Without it they
            ' extrapolate backwards along the first two rows.
            If mInterPolAufNull = True Then
                meldung = "Der niedrigste Tafelwert ist unterschritten!" & Chr(13) & "Sie haben folgende Möglichkeiten: " & Chr(13) & _
                Chr(13) & "- Klicken Sie 'OK' um zwischen 0 und dem ersten Tafelwert zu interpolieren" & Chr(13) & _
                Chr(13) & "- Klicken Sie 'Abbrechen' um den niedrigsten Tafelwert zu verwenden."
            Else
                meldung = "Der niedrigste Tafelwert ist unterschritten!" & Chr(13) & "Sie haben folgende Möglichkeiten: " & Chr(13) & _
                Chr(13) & "- Klicken Sie 'OK' um über die ersten zwei Tafelwerte rückwärts zu extrapolieren" & Chr(13) & _
                Chr(13) & "- Klicken Sie 'Abbrechen' um den niedrigsten Tafelwert zu verwenden."
            End If
            ' Every new input starts from the default continuation (0, linear). An earlier RifT,
            ' AHO or HIV-Kom choice therefore never carries over to a value that lies inside the
            ' table.
            Me.FortschreibungGewaehlt = 0
            Select Case mAusgabeGewaehlt
                Case 9, 8
                    ' The below-table check runs first and leaves the setter, so an input can
                    ' never trigger both the lower prompt and the continuation dialog.
                    If Me.HOAIUnterschritten = True Then
                        If Me.ShowMessages = False Then Exit Property
                        ' OK keeps the value below the table. Cancel clamps it to the first row's
                        ' Spalte0, which then counts as inside the table because the check is a
                        ' strict less-than.
                        Select Case MsgBox(meldung, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner")
                            Case MsgBoxResult.Ok
                                mEingangsangabe = value
                            Case MsgBoxResult.Cancel
                                mEingangsangabe = Honorarzeilen2013(0).Spalte0
                        End Select
                        Exit Property
                    End If
                Case 7
                    If Me.HOAIUnterschritten = True Then
                        If Me.ShowMessages = False Then Exit Property
                        Select Case MsgBox(meldung, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner")
                            Case MsgBoxResult.Ok
                                mEingangsangabe = value
                            Case MsgBoxResult.Cancel
                                mEingangsangabe = Honorarzeilen2009(0).Spalte0
                        End Select
                        Exit Property
                    End If
                Case 6
                    If Me.HOAIUnterschritten = True Then
                        If Me.ShowMessages = False Then Exit Property
                        Select Case MsgBox(meldung, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner")
                            Case MsgBoxResult.Ok
                                mEingangsangabe = value
                            Case MsgBoxResult.Cancel
                                mEingangsangabe = Honorarzeilen2002(0).Spalte0
                        End Select
                        Exit Property
                    End If
                Case 5
                    If Me.HOAIUnterschritten = True Then
                        If Me.ShowMessages = False Then Exit Property
                        Select Case MsgBox(meldung, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner")
                            Case MsgBoxResult.Ok
                                mEingangsangabe = value
                            Case MsgBoxResult.Cancel
                                ' The 1996 and 1991 rows hold DM values. When the display is in
                                ' Euro, the clamped value is converted back with the fixed rate of
                                ' 1.95583 DM per Euro so that the stored input stays in Euro.
                                If EuroStattDM = True Then
                                    mEingangsangabe = Honorarzeilen1996(0).Spalte0 / 1.95583
                                Else
                                    mEingangsangabe = Honorarzeilen1996(0).Spalte0
                                End If
                        End Select
                        Exit Property
                    End If
                Case 4
                    If Me.HOAIUnterschritten = True Then
                        If Me.ShowMessages = False Then Exit Property
                        Select Case MsgBox(meldung, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner")
                            Case MsgBoxResult.Ok
                                mEingangsangabe = value
                            Case MsgBoxResult.Cancel
                                If EuroStattDM = True Then
                                    mEingangsangabe = Honorarzeilen1991(0).Spalte0 / 1.95583
                                Else
                                    mEingangsangabe = Honorarzeilen1991(0).Spalte0
                                End If
                        End Select
                        Exit Property
                    End If
            End Select
            ' Reached only when the input is not below the table. A value equal to the last row's
            ' Spalte0 does not count as exceeded.
            If Me.HOAIUeberschritten = True Then
                ' The dialog receives which continuation tables exist and whether the input also
                ' exceeds them, taken from the AHO, RifT and HIV properties and their
                ' Ueberschritten counterparts.
                Dim FrmFortschreibungen As New FrmFortschreibungen(Me.AllowAHO, Me.FortschreibungGewaehlt, Me.AHOisIorH, Me.AHO, Me.RifT, Me.HIV, Me.AHOUeberschritten, Me.RifTUeberschritten, Me.HIVUeberschritten)
                FrmFortschreibungen.ShowDialog()
                ' ShowDialog is modal, so the result and the option buttons are read only after
                ' the dialog closes.
                Select Case FrmFortschreibungen.DialogResult
                    Case System.Windows.Forms.DialogResult.Cancel
                        'Anzeige auf letzte maximale Zeile stellen
                        Me.FortschreibungGewaehlt = 0
                        If mAusgabeGewaehlt = 9 Then mEingangsangabe = Honorarzeilen2013(Honorarzeilen2013.Count - 1).Spalte0
                        If mAusgabeGewaehlt = 8 Then mEingangsangabe = Honorarzeilen2013(Honorarzeilen2013.Count - 1).Spalte0
                        If mAusgabeGewaehlt = 7 Then mEingangsangabe = Honorarzeilen2009(Honorarzeilen2009.Count - 1).Spalte0
                        If mAusgabeGewaehlt = 6 Then mEingangsangabe = Honorarzeilen2002(Honorarzeilen2002.Count - 1).Spalte0
                        If mAusgabeGewaehlt = 5 Then
                            If EuroStattDM = True Then
                                mEingangsangabe = Honorarzeilen1996(Honorarzeilen1996.Count - 1).Spalte0 / 1.95583
                            Else
                                mEingangsangabe = Honorarzeilen1996(Honorarzeilen1996.Count - 1).Spalte0
                            End If
                        End If
                        If mAusgabeGewaehlt = 4 Then
                            If EuroStattDM = True Then
                                mEingangsangabe = Honorarzeilen1991(Honorarzeilen1991.Count - 1).Spalte0 / 1.95583
                            Else
                                mEingangsangabe = Honorarzeilen1991(Honorarzeilen1991.Count - 1).Spalte0
                            End If
                        End If
                    Case Else
                        'Setzen der gewählten Fortschreibung
                        If FrmFortschreibungen.optLinear.Checked = True Then Me.FortschreibungGewaehlt = 1
                        If FrmFortschreibungen.optRIFT.Checked = True Then Me.FortschreibungGewaehlt = 2
                        If FrmFortschreibungen.optAHOi.Checked = True Then Me.FortschreibungGewaehlt = 3
                        If FrmFortschreibungen.optAHOh.Checked = True Then Me.FortschreibungGewaehlt = 4
                        If FrmFortschreibungen.optHIVKom.Checked = True Then Me.FortschreibungGewaehlt = 5
                End Select
                FrmFortschreibungen.Dispose()
            End If
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Lower end of the interpolation segment: the row at ObererZeilenIndex itself. Together with
    ''' UntererTafelwert it brackets the input.
    ''' </summary>
    Public ReadOnly Property ObererTafelwert(ByVal ZoneX As Short) As Double
        Get
            Dim ja As Boolean = True
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'HOAI 2013
                            ' Zero anchor for the lower range. Returning 0 here and 0 from
                            ' ObererEingangswert places the segment start at (0/0).
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                                Return 0
                            Else 'Mittlerer Bereich
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte6
                                End Select
                            End If
                        Case 2
                            'RifT
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 3
                            'AHO
                            If Me.AHOisIorH = True Then
                                'inhomogene Bewertung
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte6
                                End Select
                            End If
                            'homogene Bewertung
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 4
                            'AHO homogen
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 5
                            'HIV-Kom
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte6
                            End Select
                    End Select

                Case 7 ' HOAI 2009
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'HOAI 2009
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                                Return 0
                            Else 'Mittlerer Bereich
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte6
                                End Select
                            End If
                        Case 2
                            'RifT
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 3
                            'AHO
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 4
                            'AHO
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 5
                            'HIV-Kom
                            Select Case ZoneX
                                Case 0
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte6
                            End Select
                    End Select

                Case 6 'HOAI 2002
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'Default-Auswahl - bedeutet: lineare Fortschreibung unten
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                                Return 0
                            Else 'Mittlerer Bereich
                                Select Case ZoneX
                                    Case 0
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte1
                                    Case 1
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte2
                                    Case 2
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte3
                                    Case 3
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte4
                                    Case 4
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte5
                                    Case 5
                                        Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte6
                                End Select
                            End If
                        Case 2
                            'RifT
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 3
                            'AHO
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 4
                            'AHO
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte6
                            End Select
                        Case 5
                            'HIV-Kom
                            Select Case ZoneX
                                Case 0
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte1
                                Case 1
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte2
                                Case 2
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte3
                                Case 3
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte4
                                Case 4
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte5
                                Case 5
                                    Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte6
                            End Select
                    End Select

                Case 5 'HOAI 1996
                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                        Return 0
                    Else 'Mittlerer Bereich
                        Select Case ZoneX
                            Case 0
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte1
                            Case 1
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte2
                            Case 2
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte3
                            Case 3
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte4
                            Case 4
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte5
                            Case 5
                                Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte6
                        End Select
                    End If
                Case 4 'HOAI 1991
                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        'Unterer Bereich - linear interpolieren bis Minimumpunkt (0/0)
                        Return 0
                    Else 'Mittlerer Bereich
                        Select Case ZoneX
                            Case 0
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte1
                            Case 1
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte2
                            Case 2
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte3
                            Case 3
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte4
                            Case 4
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte5
                            Case 5
                                Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte6
                        End Select
                    End If
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Input value of the segment's upper row. It must come from the same list and the same branch
    ''' as UntererTafelwert, or the slope mixes rows from different tables.
    ''' </summary>
    Public ReadOnly Property UntererEingangswert() As Double
        Get
            Dim ja As Boolean = True
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'HOAI 2013
                            ' In the zero-anchor case this is the first row's input value, which
                            ' pairs with the 0 returned by ObererEingangswert.
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                Return Me.Honorarzeilen2013(0).Spalte0
                            Else
                                Return Me.Honorarzeilen2013(Me.ObererZeilenIndex + 1).Spalte0
                            End If
                        Case 2
                            'RifT
                            Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex + 1).Spalte0
                        Case 3
                            If Me.AHOisIorH = True Then
                                If Me.AHOisIorH = ja Then
                                    'inhomogene Bewertung
                                    Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex + 1).Spalte0
                                End If
                            Else
                                Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex + 1).Spalte0
                            End If
                        Case 4
                            'AHO OP homogen
                            Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex + 1).Spalte0
                        Case 5
                            'HIV-Kom
                            Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex + 1).Spalte0
                    End Select

                Case 7 ' HOAI 2009
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1 'HOAI 2009
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                Return Me.Honorarzeilen2009(0).Spalte0
                            Else
                                Return Me.Honorarzeilen2009(Me.ObererZeilenIndex + 1).Spalte0
                            End If
                        Case 2
                            'RifT
                            Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex + 1).Spalte0
                        Case 3
                            'AHO OP
                            Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex + 1).Spalte0
                        Case 4
                            'AHO OP
                            Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex + 1).Spalte0
                        Case 5
                            'HIV-Kom
                            Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex + 1).Spalte0
                    End Select

                Case 6 'HOAI 2002
                    Select Case mFortschreibungGewaehlt
                        Case 0, 1
                            'Default-Auswahl - bedeutet: lineare Fortschreibung unten
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                Return Me.Honorarzeilen2002(0).Spalte0
                            Else
                                Return Me.Honorarzeilen2002(Me.ObererZeilenIndex + 1).Spalte0
                            End If
                        Case 2
                            'RifT
                            Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex + 1).Spalte0
                        Case 3
                            'AHO
                            Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex + 1).Spalte0
                        Case 4
                            'AHO
                            Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex + 1).Spalte0
                        Case 5
                            'HIV-Kom
                            Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex + 1).Spalte0
                    End Select

                Case 5 'HOAI 1996
                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        Return Me.Honorarzeilen1996(0).Spalte0
                    Else
                        Return Me.Honorarzeilen1996(Me.ObererZeilenIndex + 1).Spalte0
                    End If
                Case 4 'HOAI 1991
                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        Return Me.Honorarzeilen1991(0).Spalte0
                    Else
                        Return Me.Honorarzeilen1991(Me.ObererZeilenIndex + 1).Spalte0
                    End If
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Input value of the segment's lower row. It returns 0 only for the zero anchor.
    ''' </summary>
    Public ReadOnly Property ObererEingangswert() As Double
        Get
            Dim ja As Boolean = True
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    Select Case mFortschreibungGewaehlt
                        ' The zero anchor applies to value 0 only. Value 1 always returns the row
                        ' value, while UntererTafelwert and UntererEingangswert use the anchor for
                        ' both 0 and 1.
                        Case 0 'HOAI 2013
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                Return 0
                            Else
                                Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte0
                            End If
                        Case 1
                            Return Me.Honorarzeilen2013(Me.ObererZeilenIndex).Spalte0
                        Case 2
                            'RifT
                            Return Me.Honorarzeilen2013RifT(Me.ObererZeilenIndex).Spalte0
                        Case 3
                            If Me.AHOisIorH = True Then
                                If Me.AHOisIorH = ja Then
                                    'inhomogene Bewertung
                                    Return Me.Honorarzeilen2013AHOi(Me.ObererZeilenIndex).Spalte0
                                End If
                            Else
                                Return Me.Honorarzeilen2013AHO(Me.ObererZeilenIndex).Spalte0
                            End If
                        Case 4
                            'AHO OP homogen
                            Return Me.Honorarzeilen2013AHOh(Me.ObererZeilenIndex).Spalte0
                        Case 5
                            'HIV-Kom
                            Return Me.Honorarzeilen2013HIVKom(Me.ObererZeilenIndex).Spalte0
                    End Select

                Case 7 ' HOAI 2009
                    Select Case mFortschreibungGewaehlt
                        Case 0 'HOAI 2009
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                Return 0
                            Else
                                Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte0
                            End If
                        Case 1
                            Return Me.Honorarzeilen2009(Me.ObererZeilenIndex).Spalte0
                        Case 2
                            'RifT
                            Return Me.Honorarzeilen2009RifT(Me.ObererZeilenIndex).Spalte0
                        Case 3
                            'AHO OP
                            Return Me.Honorarzeilen2009AHOi(Me.ObererZeilenIndex).Spalte0
                        Case 4
                            'AHO OP
                            Return Me.Honorarzeilen2009AHOh(Me.ObererZeilenIndex).Spalte0
                        Case 5
                            'HIV-Kom
                            Return Me.Honorarzeilen2009HIVKom(Me.ObererZeilenIndex).Spalte0
                    End Select

                Case 6 ' HOAI 2002
                    Select Case mFortschreibungGewaehlt
                        Case 0
                            'Default-Auswahl - bedeutet: lineare Fortschreibung unten
                            If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                                Return 0
                            Else
                                Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte0
                            End If
                        Case 1
                            Return Me.Honorarzeilen2002(Me.ObererZeilenIndex).Spalte0
                        Case 2
                            'RifT
                            Return Me.HonorarzeilenRifT(Me.ObererZeilenIndex).Spalte0
                        Case 3
                            'AHO
                            Return Me.HonorarzeilenAHOi(Me.ObererZeilenIndex).Spalte0
                        Case 4
                            'AHO
                            Return Me.HonorarzeilenAHOh(Me.ObererZeilenIndex).Spalte0
                        Case 5
                            'HIV-Kom
                            Return Me.HonorarzeilenHIVKom(Me.ObererZeilenIndex).Spalte0
                    End Select

                Case 5 'HOAI 1996
                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        Return 0
                    Else
                        Return Me.Honorarzeilen1996(Me.ObererZeilenIndex).Spalte0
                    End If

                Case 4 'HOAI 1991
                    If Me.HOAIUnterschritten = True And mInterPolAufNull = True Then
                        Return 0
                    Else
                        Return Me.Honorarzeilen1991(Me.ObererZeilenIndex).Spalte0
                    End If
            End Select
        End Get
    End Property

    Public Property Umbau() As Boolean
        Get
            Return mUmbau
        End Get
        Set(ByVal value As Boolean)
            mUmbau = value
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Renovation surcharge as a fraction, for example 0.33 for 33 %. The range check and prompts
    ''' run only when Umbau and ShowMessages are both on. Otherwise any value is stored unchecked.
    ''' </summary>
    Public Property UmbauUser() As Double
        Get
            Return mUmbauUser
        End Get
        Set(ByVal value As Double)
            Dim meldungA As String = "Ihre Angabe ist größer als nach HOAI vorgesehen!"
            Dim meldungI As String = "Ihre Angabe ist kleiner als nach HOAI vorgesehen!"
            'Kontrolle
            If Me.Umbau = True And Me.ShowMessages = True Then
                ' The value is stored first, so OK in either prompt keeps it and only Cancel
                ' replaces it with the limit.
                mUmbauUser = value
                If value > Me.UmbausatzMax Then
                    Select Case (MsgBox(meldungA, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner"))
                        Case MsgBoxResult.Ok
                            mUmbauUser = value
                        Case MsgBoxResult.Cancel
                            mUmbauUser = Me.UmbausatzMax
                    End Select
                End If
                ' Both limits are checked one after the other, each with its own prompt.
                If value < Me.UmbausatzMin Then
                    Select Case (MsgBox(meldungI, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "HOAI-Honorarrechner"))
                        Case MsgBoxResult.Ok
                            mUmbauUser = value
                        Case MsgBoxResult.Cancel
                            mUmbauUser = Me.UmbausatzMin
                    End Select
                End If
            Else
                mUmbauUser = value
            End If
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Returns Object because it has no As clause, and callers compare the result late-bound. For
    ''' 2009 and 2013 the minimum is 0, so only negative values trigger the lower prompt.
    ''' </summary>
    Public ReadOnly Property UmbausatzMin()
        Get
            Select Case mAusgabeGewaehlt
                Case 9, 8, 7 'HOAI 2013, 2009
                    Return 0
                Case Else 'HOAI 2002,1996,1991
                    Select Case Tafelindex
                        Case 1 'Objektplanung Geb.
                            ' Reads the sub-layout flag, so changing LeistungsbildSub also moves
                            ' this limit.
                            Select Case Me.LeistungsbildSub
                                Case True
                                    Return 1 / 4
                                Case False
                                    Return 1 / 5
                            End Select
                        Case 11, 12, 13, 14
                            Return 1 / 5
                        Case Else
                            Return 0
                    End Select
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Returns Object because it has no As clause. Its limits depend on the edition, the table and
    ''' the sub-layout flag.
    ''' </summary>
    Public ReadOnly Property UmbausatzMax()
        Get
            Select Case mAusgabeGewaehlt
                Case 7 'HOAI 2009
                    Return 0.8
                Case 9, 8 'HOAI 2013
                    Select Case Tafelindex
                        Case 8
                            If Me.LeistungsbildSub = True Then
                                Return 0.5
                            Else
                                Return 0.33
                            End If
                        Case 10, 11
                            Return 0.33
                        Case 12, 13
                            Return 0.5
                        Case Else
                            ' Tables without a listed limit return 100, so only values above 100
                            ' trigger the upper prompt.
                            Return 100
                    End Select
                Case Else 'HOAI 2002, 1996, 1991
                    Select Case Tafelindex
                        Case 1
                            If Me.LeistungsbildSub = True Then
                                Return 0.5
                            Else
                                Return 0.33
                            End If
                        Case 11, 12
                            Return 0.33
                        Case 13, 14
                            Return 0.5
                        Case Else
                            Return 100
                    End Select
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Uses UmbauUser whether or not Umbau is set. Example: 4117.50 * 0.33 = 1358.775, which is not
    ''' rounded.
    ''' </summary>
    Public ReadOnly Property UmbauHonorar() As Double
        Get
            Return Me.GrundhonorarBewertet * Me.UmbauUser
        End Get
    End Property

    ''' <summary>
    ''' Only warns: the flag is stored either way, and the message appears for tables where this
    ''' code treats a repetition reduction as not provided.
    ''' </summary>
    Public Property Wiederholungen() As Boolean
        Get
            Return mWiederholungen
        End Get
        Set(ByVal value As Boolean)
            mWiederholungen = value
            Dim meldung As String
            Select Case mAusgabeGewaehlt
                Case 7 ' HOAI 2009
                    If value = True Then
                        Select Case Me.Tafelindex
                            Case 1, 2, 3, 4, 5, 6
                                meldung = "Abminderungen bei Wiederholungen sind gem. § 11(4) HOAI 2009 für Flächenplanungen nicht vorgesehen."
                                MsgBox(meldung, MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
                        End Select
                    End If
                Case 9, 8 ' HOAI 2013
                    If value = True Then
                        Select Case Me.Tafelindex
                            ' For 2013 only tables 8, 10, 11 and 12 pass without a warning.
                            Case Is < 8, 9, Is > 12
                                meldung = "Abminderungen bei Wiederholungen sind gem. § 11(3) HOAI 2013 nicht vorgesehen."
                                MsgBox(meldung, MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
                        End Select
                    End If
            End Select
            DataChanged = True
        End Set
    End Property

    Public Property WiederholungUser() As Double
        Get
            Return mWiederholungUser
        End Get
        Set(ByVal value As Double)
            mWiederholungUser = value
            DataChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Reductions are negative fractions between -0.5 and 0, so adding WiederholungHonorar lowers
    ''' the fee.
    ''' </summary>
    Public ReadOnly Property WiederholungSatzMin()
        Get
            Return -1 / 2
        End Get
    End Property

    Public ReadOnly Property WiederholungSatzMax()
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Reduction for repetitions, taken per phase from the unrounded Grundhonorar. 2013 counts the
    ''' first six phases and the older editions count the first seven. Example: a base fee of 15250,
    ''' weights 65 and -0.5 give 15250 * 65 * -0.5 / 100 = -4956.25.
    ''' </summary>
    Public ReadOnly Property WiederholungHonorar() As Double
        Get
            Dim w As Double
            Select Case mAusgabeGewaehlt
                Case 9, 8 'HOAI 2013
                    For i As Integer = 0 To mLeistungsphasen.Count - 1
                        ' With fewer phases than the cut-off, the loop simply ends at Count. An
                        ' empty list returns 0.
                        If i = 6 Then Exit For
                        w = w + (Me.Grundhonorar * mLeistungsphasen(i).Bewertung * Me.WiederholungUser / 100)
                    Next
                Case Else 'HOAI 2009, 2002, 1996, 1991
                    For i As Integer = 0 To mLeistungsphasen.Count - 1
                        If i = 7 Then Exit For
                        w = w + (Me.Grundhonorar * mLeistungsphasen(i).Bewertung * Me.WiederholungUser / 100)
                    Next
            End Select
            Return w
        End Get
    End Property

    Public ReadOnly Property Erhoehung() As Double
        Get
            Return Me.UmbauHonorar + Me.WiederholungHonorar
        End Get
    End Property

    ''' <summary>
    ''' Adds the negative repetition amount, so this is the reduced total despite the plus signs.
    ''' Erhoehung adds the same two parts without the base fee.
    ''' </summary>
    Public ReadOnly Property GrundhonorarGemindert() As Double
        Get
            Return Me.GrundhonorarBewertet + Me.UmbauHonorar + Me.WiederholungHonorar
        End Get
    End Property

    ''' <summary>
    ''' The leading space lets the suffix be appended directly to a formatted number. Editions from
    ''' 2002 on are always Euro.
    ''' </summary>
    Public ReadOnly Property Waehrung() As String
        Get
            If mAusgabeGewaehlt >= 6 Then
                Waehrung = " €"
            Else
                If Me.EuroStattDM = True Then
                    Waehrung = " €"
                Else
                    Waehrung = " DM"
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' -1 is a sentinel meaning "use the current input in table currency". An explicit -1 therefore
    ''' cannot be tested. Below means strictly less than the first row's Spalte0.
    ''' </summary>
    Public ReadOnly Property HOAIUnterschritten(Optional ByVal EingangsangabeX As Double = -1) As Boolean
        Get
            Dim nein As Boolean = False
            Dim ja As Boolean = True
            If EingangsangabeX = -1 Then
                EingangsangabeX = Me.EingangsAngabeWaehrung
            End If
            ' A stored input of 0 always counts as inside the table, even when a different value
            ' is passed in. This keeps the dialogs and the zero anchor away from an empty input.
            If Me.Eingangsangabe = 0 Then Return False
            ' An edition outside 4 to 9 falls through and returns False.
            Select Case mAusgabeGewaehlt
                Case 9, 8   ' HOAI 2013
                    If EingangsangabeX < Honorarzeilen2013(0).Spalte0 Then Return ja
                    Return nein
                Case 7 ' HOAi 2009
                    If EingangsangabeX < Honorarzeilen2009(0).Spalte0 Then Return ja
                    Return nein
                Case 6 ' HOAi 2002
                    If EingangsangabeX < Honorarzeilen2002(0).Spalte0 Then Return ja
                    Return nein
                Case 5  ' HOAi 1996
                    If EingangsangabeX < Honorarzeilen1996(0).Spalte0 Then Return ja
                    Return nein
                Case 4  ' HOAi 1991
                    If EingangsangabeX < Honorarzeilen1991(0).Spalte0 Then Return ja Else Return nein
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Above means strictly greater than the last row's Spalte0. A value equal to the last row is
    ''' interpolated normally.
    ''' </summary>
    Public ReadOnly Property HOAIUeberschritten(Optional ByVal EingangsangabeX As Double = -1) As Boolean
        Get
            Dim nein As Boolean = False
            Dim ja As Boolean = True
            If EingangsangabeX = -1 Then
                EingangsangabeX = Me.EingangsAngabeWaehrung
            End If
            If Me.Eingangsangabe = 0 Then Return False
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    If EingangsangabeX > Honorarzeilen2013(Me.Honorarzeilen2013.Count - 1).Spalte0 Then Return ja
                    Return nein
                Case 7    ' HOAI 2009
                    If EingangsangabeX > Honorarzeilen2009(Me.Honorarzeilen2009.Count - 1).Spalte0 Then Return ja
                    Return nein
                Case 6
                    If EingangsangabeX > Honorarzeilen2002(Me.Honorarzeilen2002.Count - 1).Spalte0 Then Return ja
                    Return nein
                Case 5
                    If EingangsangabeX > Honorarzeilen1996(Me.Honorarzeilen1996.Count - 1).Spalte0 Then Return ja
                    Return nein
                Case 4
                    If EingangsangabeX > Honorarzeilen1991(Me.Honorarzeilen1991.Count - 1).Spalte0 Then Return ja Else Return nein
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Compares the stored input without currency conversion, which matches because continuation
    ''' tables exist only for 2002 and later. When AHO is not available the property returns False.
    ''' </summary>
    Public ReadOnly Property AHOUeberschritten() As Boolean
        Get
            Dim nein As Boolean = False
            Dim ja As Boolean = True

            ' Fall = Honorarzeilen.Count ist ungleich 1, dann ist AHO verfügbar
            If Me.AHO = False Then Exit Property

            Select Case mAusgabeGewaehlt
                Case 9, 8 'HOAI 2013
                    ' AHO = True guarantees that at least one of the two 2013 lists has rows.
                    ' Using the homogeneous list when it is not empty matches AHOisIorH.
                    If Me.Honorarzeilen2013AHO.Count > 0 Then
                        If Me.Eingangsangabe > Me.Honorarzeilen2013AHO(Me.Honorarzeilen2013AHO.Count - 1).Spalte0 Then
                            Return ja
                        Else
                            Return nein
                        End If
                    Else
                        If Me.Eingangsangabe > Me.Honorarzeilen2013AHOi(Me.Honorarzeilen2013AHOi.Count - 1).Spalte0 Then
                            Return ja
                        Else
                            Return nein
                        End If
                    End If
                Case 7 'HOAI 2009
                    If Me.Eingangsangabe > Me.Honorarzeilen2009AHOi(Me.Honorarzeilen2009AHOi.Count - 1).Spalte0 Then
                        Return ja
                    Else
                        Return nein
                    End If
                Case 6
                    If Me.Eingangsangabe > Me.HonorarzeilenAHOi(Me.HonorarzeilenAHOi.Count - 1).Spalte0 Then
                        Return ja
                    Else
                        Return nein
                    End If
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Returns False when no HIV-Kom list is available, otherwise whether the input lies beyond its
    ''' last row.
    ''' </summary>
    Public ReadOnly Property HIVUeberschritten() As Boolean
        Get
            Dim nein As Boolean = False
            Dim ja As Boolean = True

            'Fall = Honorarzeilen.Count > 1 dann ist die HIV verfügbar!
            If Me.HIV = False Then Exit Property

            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    If Me.Eingangsangabe > Me.Honorarzeilen2013HIVKom(Me.Honorarzeilen2013HIVKom.Count - 1).Spalte0 Then Return ja Else Return nein
                Case 7
                    If Me.Eingangsangabe > Me.Honorarzeilen2009HIVKom(Me.Honorarzeilen2009HIVKom.Count - 1).Spalte0 Then Return ja Else Return nein
                Case 6
                    If Me.Eingangsangabe > Me.HonorarzeilenHIVKom(Me.HonorarzeilenHIVKom.Count - 1).Spalte0 Then Return ja Else Return nein
            End Select
        End Get
    End Property

    Public ReadOnly Property RifTUeberschritten() As Boolean
        Get
            Dim nein As Boolean = False
            Dim ja As Boolean = True
            If Me.RifT = False Then Exit Property
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    If Me.Eingangsangabe > Me.Honorarzeilen2013RifT(Me.Honorarzeilen2013RifT.Count - 1).Spalte0 Then Return ja Else Return nein
                Case 7
                    If Me.Eingangsangabe > Me.Honorarzeilen2009RifT(Me.Honorarzeilen2009RifT.Count - 1).Spalte0 Then Return ja Else Return nein
                Case 6
                    If Me.Eingangsangabe > Me.HonorarzeilenRifT(Me.HonorarzeilenRifT.Count - 1).Spalte0 Then Return ja Else Return nein
            End Select
        End Get
    End Property

    ''' <summary>
    ''' A continuation table counts as available when its list for the current edition has rows.
    ''' Editions 1991 and 1996 never have one.
    ''' </summary>
    Public ReadOnly Property AHO() As Boolean
        Get
            ' Fall = Honorarzeilen.Count ist ungleich 1, dann ist AHO verfügbar
            Select Case mAusgabeGewaehlt
                Case 9
                    If Me.Honorarzeilen2013AHOi.Count > 0 Or Honorarzeilen2013AHO.Count > 0 Then Return True Else Return False
                Case 8
                    If Me.Honorarzeilen2013AHOi.Count > 0 Or Honorarzeilen2013AHO.Count > 0 Then Return True Else Return False
                Case 7
                    If Me.Honorarzeilen2009AHOi.Count > 0 Then Return True Else Return False
                Case 6
                    If Me.HonorarzeilenAHOi.Count > 0 Then Return True Else Return False
                Case Else
                    Return False
            End Select


        End Get

    End Property

    ''' <summary>
    ''' True means inhomogeneous. For 2013 this holds only while the homogeneous AHO list is empty,
    ''' and every older edition reports True.
    ''' </summary>
    Public ReadOnly Property AHOisIorH() As Boolean
        Get
            Select Case mAusgabeGewaehlt
                Case 9, 8 ' HOAI 2013
                    If Me.Honorarzeilen2013AHO.Count > 0 Then
                        Return False ' AHO ist homogen!
                    Else
                        Return True 'AHO ist inhomogen!
                    End If
                Case Else
                    Return True 'AHO ist inhomogen!
            End Select


        End Get

    End Property

    Public ReadOnly Property HIV() As Boolean
        Get
            Select Case mAusgabeGewaehlt
                Case 9
                    If Me.Honorarzeilen2013HIVKom.Count > 0 Then Return True Else Return False
                Case 8
                    If Me.Honorarzeilen2013HIVKom.Count > 0 Then Return True Else Return False
                Case 7
                    If Me.Honorarzeilen2009HIVKom.Count > 0 Then Return True Else Return False
                Case 6
                    If Me.HonorarzeilenHIVKom.Count > 0 Then Return True Else Return False
                Case Else
                    Return False
            End Select

        End Get

    End Property

    ''' <summary>
    ''' RifT is available when the edition's RifT list has rows. Editions 1991 and 1996 always
    ''' return False.
    ''' </summary>
    Public ReadOnly Property RifT() As Boolean
        Get
            Select Case mAusgabeGewaehlt
                Case 9
                    If Me.Honorarzeilen2013RifT.Count > 0 Then Return True Else Return False
                Case 8
                    If Me.Honorarzeilen2013RifT.Count > 0 Then Return True Else Return False
                Case 7
                    If Me.Honorarzeilen2009RifT.Count > 0 Then Return True Else Return False
                Case 6
                    If Me.HonorarzeilenRifT.Count > 0 Then Return True Else Return False
                Case Else
                    Return False
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Labels for FortschreibungGewaehlt: 0 and 1 both mean linear extrapolation, 2 is RifT, 3 and
    ''' 4 are AHO, and 5 is HIV-Kom. Unknown values give an empty string.
    ''' </summary>
    Public ReadOnly Property Fortschreibungsbezeichnung() As String
        Get
            Select Case mFortschreibungGewaehlt
                Case 5
                    Return "fortgeschriebene Tafel nach HIV-Kom"
                Case 4
                    Return "fortgeschriebene Tafel nach AHO (homogene BW)"
                Case 3
                    If Me.AHOisIorH = True Then
                        Return "fortgeschriebene Tafel nach AHO (inhomogene BW)"
                    Else
                        Return "fortgeschriebene Tafel nach AHO"
                    End If
                Case 2
                    Return "fortgeschriebene Tafel nach RifT"
                Case 1
                    Return "lineare Extrapolation"
                Case 0
                    Return "lineare Extrapolation"
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public Property AllowAHO() As Boolean
        Get
            Return mAllowAHO
        End Get
        Set(ByVal value As Boolean)
            mAllowAHO = value
        End Set
    End Property

    ''' <summary>
    ''' Passed on to the phases present at the time of the call. Phases added later by
    ''' LeistungsbildSub keep their own setting.
    ''' </summary>
    Public Property ShowMessages() As Boolean
        Get
            Return mShowMessages
        End Get
        Set(ByVal value As Boolean)
            mShowMessages = value
            For Each Leistungsphase As Leistungsphase In Leistungsphasen
                Leistungsphase.ShowMessages = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Switches 1991 and 1996 between DM and Euro by converting the stored input. Later editions
    ''' are always in Euro, and for them only the currency suffix follows this flag.
    ''' </summary>
    Public Property EuroStattDM() As Boolean
        Get
            Return mEuroStattDM
        End Get
        Set(ByVal value As Boolean)
            Dim ja As Boolean = True
            Dim nein As Boolean = False
            ' The early exit keeps repeated assignments of the same value from converting the
            ' input a second time. Without it, each call would multiply or divide by 1.95583
            ' again.
            If value = mEuroStattDM Then Exit Property
            ' The flag is stored before the conversion. The Eingangsangabe setter it triggers
            ' therefore checks the table bounds already in the new currency.
            mEuroStattDM = value
            If mAusgabeGewaehlt < 6 Then
                Select Case value
                    Case nein 'DM 
                        ' The conversion goes through the Eingangsangabe setter, so it can show
                        ' the below-table prompt or the continuation dialog. Example: 10000 Euro
                        ' become 19558.30 DM.
                        If Me.Tafelindex < 4 Or Me.Tafelindex > 10 Then Me.Eingangsangabe = Me.Eingangsangabe * 1.95583
                    Case ja 'Euro
                        If Me.Tafelindex < 4 Or Me.Tafelindex > 10 Then Me.Eingangsangabe = Me.Eingangsangabe / 1.95583
                End Select
            End If
            DataChanged = True
        End Set
    End Property

    Public Property InterPolAufNull() As Boolean
        Get
            Return mInterPolAufNull
        End Get
        Set(ByVal value As Boolean)
            mInterPolAufNull = value
        End Set
    End Property

    ''' <summary>
    ''' The change flag is sticky. Once any phase reports a change, the class flag becomes True and
    ''' stays so until it is set explicitly.
    ''' </summary>
    Public Property DataChanged() As Boolean
        Get
            If mDataChanged = False Then
                For Each Leistungsphase As Leistungsphase In Leistungsphasen
                    If Leistungsphase.DataChanged = True Then
                        mDataChanged = True
                        Exit For
                    End If
                Next
            End If
            Return mDataChanged
        End Get
        Set(ByVal value As Boolean)
            ' Setting the flag also sets it on every phase, so assigning False clears the whole
            ' tree.
            mDataChanged = value
            For Each Leistungsphase As Leistungsphase In Leistungsphasen
                Leistungsphase.DataChanged = value
            Next
        End Set
    End Property

End Class
