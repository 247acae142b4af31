' Holds the project-level state of a fee calculation: project data, a list of fee tables with an
' index to the current one, special-service amount, surcharge and tax rates, and print/page
' settings. The read-only totals build on each other: Zwischensumme from the current table's
' reduced base fee plus BesondereLeistungen, then Nebenkosten, Nettohonorar, Mehrwertsteuer and
' Bruttohonorar. Several setters (AusgabeGewaehlt, NKvH, AllowAHO, ShowMessages, EuroStattDM,
' InterPolAufNull) copy their value into every table in Honorartafeln so tables and this object
' agree. Many setters also raise DataChanged. The constructor picks a loader by edition number, so
' tables exist before TafelCurrent is used to index them.
Partial Public Class Honorarberechnung

    Private mDebugProtokoll As Boolean 'ob das debug-protokoll in ein File geschrieben wird
    Private mProjektnummer As String
    Private mProjektbezeichnung As String
    Private mBesondereLeistungen As Double 'Summe netto
    Private mBesondereLeistungenNebenkostenwirksam As Boolean
    Private mHonorartafeln As New List(Of Honorartafel)
    ''' <summary>
    ''' Index into mHonorartafeln; Zwischensumme and Nebenkosten read the table at this position, so
    ''' it must lie within the list's range whenever those totals are read.
    ''' </summary>
    Private mTafelCurrent As Int16
    Private mAusgabeGewaehlt As Int16
    ''' <summary>
    ''' Kept as Double but exposed through NKvH as Integer, so only whole values ever reach it.
    ''' </summary>
    Private mNKvH As Double
    Private mNebenkostensatz As Double
    Private mNKaufNachweis As Boolean
    Private mMehrwertsteuersatz As Double
    Private mBarometerStartWert As Double
    Private mAllowAHO As Boolean
    Private mUserFileName As String
    Private mShowMessages As Boolean
    Private mLoadingInProgress As Boolean
    Private mPageBorderTop As Double
    Private mPageBorderLeft As Double
    Private mHelpFile As String
    Private mEuroStattDM As Boolean
    Private mInterPolAufNull As Boolean
    Private mSaveToFileCanceld As Boolean
    Private mDataChanged As Boolean
    Private mPrintProjektangaben As Boolean
    Private mPrintDate As Boolean
    Private mPrintRechenweg As Boolean
    Private mExportProjektangaben As Boolean
    Private mExportDate As Boolean
    Private mExportRechenwegToWord As Boolean
    Private mExportRechenwegToExcel As Boolean
    Private mZellbezug As Boolean

    ''' <summary>
    ''' The constructor appends five RecentFile entries to this list after the edition loader has
    ''' run.
    ''' </summary>
    Private mRecentFiles As New List(Of RecentFile)

    Public Property DebugProtokoll As Boolean
        Get
            Return mDebugProtokoll
        End Get
        Set(value As Boolean)
            mDebugProtokoll = value
        End Set
    End Property

    Public Property SaveToFileCanceld As Boolean
        Get
            Return mSaveToFileCanceld
        End Get
        Set(value As Boolean)
            mSaveToFileCanceld = value
            ' Marks the data as changed on every assignment, including False.
            DataChanged = True
        End Set
    End Property

    Public Property HelpFile As String
        Get
            Return mHelpFile
        End Get
        Set(value As String)
            mHelpFile = value
        End Set
    End Property

    ''' <summary>
    ''' kAusgabe chooses the loader: 9 (the default) calls Load_2021, 8 calls Load_2013, 7 calls
    ''' Load_2009, and any other value, e.g. 6 or 0, falls through to Load_2002.
    ''' </summary>
    Public Sub New(Optional ByVal kAusgabe As Integer = 9)

        '*** Ausfuehrliche Beschreibung: siehe Updates.pdf Kap. 10.8 !! ***

        '*** Honorarberechnung (1) - Aufruf aus LoadingDialog (VB.Net 1 der beiden Einstiegspunkte f. hoailib) ***

        Select Case kAusgabe
            Case 9
                Load_2021()
            Case 8
                Load_2013()
            Case 7
                Load_2009()
            Case Else
                Load_2002()
        End Select

        ' Five new RecentFile objects are created and added in order.
        Dim aRecentFile01 As New RecentFile
        Dim aRecentFile02 As New RecentFile
        Dim aRecentFile03 As New RecentFile
        Dim aRecentFile04 As New RecentFile
        Dim aRecentFile05 As New RecentFile

        mRecentFiles.Add(aRecentFile01)
        mRecentFiles.Add(aRecentFile02)
        mRecentFiles.Add(aRecentFile03)
        mRecentFiles.Add(aRecentFile04)
        mRecentFiles.Add(aRecentFile05)

    End Sub

    Public Property LoadingInProgress As Boolean
        Get
            Return mLoadingInProgress
        End Get
        Set(value As Boolean)
            mLoadingInProgress = value
        End Set
    End Property

    Public Property Projektnummer As String
        Get
            ' Nothing is returned as an empty string, so callers can concatenate or compare
            ' without a null check; the same holds for Projektbezeichnung.
            If mProjektnummer Is Nothing Then
                Return ""
            Else
                Return mProjektnummer
            End If
        End Get
        Set(value As String)
            mProjektnummer = value
        End Set
    End Property

    Public Property Projektbezeichnung As String
        Get
            If mProjektbezeichnung Is Nothing Then
                Return ""
            Else
                Return mProjektbezeichnung
            End If
        End Get
        Set(value As String)
            mProjektbezeichnung = value
        End Set
    End Property

    Public Property BesondereLeistungen As Double
        Get
            Return mBesondereLeistungen
        End Get
        Set(value As Double)
            mBesondereLeistungen = value
            DataChanged = True
        End Set
    End Property

    Public Property Honorartafeln As List(Of Honorartafel)
        Get
            Return mHonorartafeln
        End Get
        Set(value As List(Of Honorartafel))
            mHonorartafeln = value
        End Set
    End Property

    Public Property TafelCurrent As Int16
        Get
            Return mTafelCurrent
        End Get
        Set(value As Int16)
            ' No range check here; an index outside Honorartafeln only fails later when a total
            ' indexes the list.
            mTafelCurrent = value
            DataChanged = True
        End Set
    End Property

    Public Property AusgabeGewaehlt As Int16
        Get
            Return mAusgabeGewaehlt
        End Get
        Set(value As Int16)
            mAusgabeGewaehlt = value
            ' Pushes the edition to each table so per-table calculations use the same value as
            ' this object.
            For Each aHonorartafel In Honorartafeln
                aHonorartafel.AusgabeGewaehlt = value
            Next
            DataChanged = True
        End Set
    End Property

    Public ReadOnly Property Zwischensumme As Double
        Get
            ' Example: a reduced base fee of 10000 plus special services of 2000 gives 12000.
            Dim result As Double = Honorartafeln(TafelCurrent).GrundhonorarGemindert + BesondereLeistungen
            Return result
        End Get
    End Property

    Public ReadOnly Property Nebenkosten As Double
        Get
            Dim result As Double
            'Wenn die besonderen Leistungen nebenkostenwirksam sind, z.B. Rechenzentrumskosten sind
            Select Case BesondereLeistungenNebenkostenwirksam
                Case False
                    result = Nebenkostensatz * Honorartafeln(TafelCurrent).GrundhonorarGemindert
                Case True
                    result = Nebenkostensatz * Zwischensumme
            End Select
            Return result
        End Get
    End Property

    Public Property BesondereLeistungenNebenkostenwirksam As Boolean
        Get
            Return mBesondereLeistungenNebenkostenwirksam
        End Get
        Set(value As Boolean)
            mBesondereLeistungenNebenkostenwirksam = value
            DataChanged = True
        End Set
    End Property

    Public Property NKvH As Integer
        Get
            ' CInt rounds to the nearest integer, with halves going to the even neighbour.
            Return CInt(mNKvH)
        End Get
        Set(value As Integer)
            mNKvH = value
            DataChanged = True
            ' Each table receives the same whole value that the getter returns.
            For Each aHonorartafel In Honorartafeln
                aHonorartafel.NKvH = CInt(mNKvH)
            Next
        End Set
    End Property

    Public Property Nebenkostensatz As Double
        Get
            Return mNebenkostensatz
        End Get
        Set(value As Double)
            mNebenkostensatz = value
            DataChanged = True
        End Set
    End Property

    Public Property NKaufNachweis As Boolean
        Get
            Return mNKaufNachweis
        End Get
        Set(value As Boolean)
            '*** Immer ohne NKvH bzw. NKvHsatz ... ***
            mNKaufNachweis = value
        End Set
    End Property

    Public Property Mehrwertsteuersatz As Double
        Get
            Return mMehrwertsteuersatz
        End Get
        Set(value As Double)
            mMehrwertsteuersatz = value
            DataChanged = True
        End Set
    End Property

    Public ReadOnly Property Nettohonorar As Double
        Get
            ' Continuing the example with the True case: 12000 + 600 = 12600.
            Dim result As Double = Zwischensumme + Nebenkosten
            Return result
        End Get
    End Property

    Public ReadOnly Property Mehrwertsteuer As Double
        Get
            ' With a rate of 0.19, 12600 × 0.19 = 2394, and Bruttohonorar becomes 12600 + 2394 =
            ' 14994.
            Dim result As Double = Nettohonorar * Mehrwertsteuersatz
            Return result
        End Get
    End Property

    Public ReadOnly Property Bruttohonorar As Double
        Get
            Dim result As Double = Nettohonorar + Mehrwertsteuer
            Return result
        End Get
    End Property

    Public Property BarometerStartWert As Double
        Get
            Return mBarometerStartWert
        End Get
        Set(value As Double)
            mBarometerStartWert = value
        End Set
    End Property

    Public ReadOnly Property BarometerDifferenzWert As Double
        Get
            ' Difference between the current net fee and the stored start value; a start of 12000
            ' against 12600 gives 600. It is recalculated on each read.
            Dim result As Double = Nettohonorar - BarometerStartWert
            Return result
        End Get
    End Property

    Public Property AllowAHO As Boolean
        Get
            Return mAllowAHO
        End Get
        Set(value As Boolean)
            mAllowAHO = value
            ' Copied to every table, without raising DataChanged.
            For Each aHonorartafel In Honorartafeln
                aHonorartafel.AllowAHO = value
            Next
        End Set
    End Property

    Public Property UserFileName As String
        Get
            Return mUserFileName
        End Get
        Set(value As String)
            mUserFileName = value
            DataChanged = True
        End Set
    End Property

    Public Property ShowMessages As Boolean
        Get
            Return mShowMessages
        End Get
        Set(value As Boolean)
            mShowMessages = value
            ' Each table gets the same setting; DataChanged stays as it was.
            For Each aHonorartafel In Honorartafeln
                aHonorartafel.ShowMessages = value
            Next
        End Set
    End Property


    Public Property EuroStattDM As Boolean
        Get
            Return mEuroStattDM
        End Get
        Set(value As Boolean)
            ' Acts only on a real change, so assigning the same value twice cannot convert
            ' BesondereLeistungen twice.
            If mEuroStattDM <> value Then
                mEuroStattDM = value
                For Each aHonorartafel In Honorartafeln
                    aHonorartafel.EuroStattDM = value
                Next

                ' Only editions below 6 convert the special-service amount here; for the others
                ' the amount is left as it is.
                If AusgabeGewaehlt < 6 Then
                    '*** Die weiteren Umrechnungen sind nicht notwendig, da die besonderen Leistungen auf jeden Fall ueber das Grundhonorar gebucht werden
                    '    und somit automatisch umgerechnet werden.
                    Select Case value
                        Case True
                            ' Goes through the BesondereLeistungen property, which also sets
                            ' DataChanged. Example: 195.583 becomes 100 when switching to Euro,
                            ' and 100 becomes 195.583 when switching back.
                            BesondereLeistungen /= 1.95583
                        Case False
                            BesondereLeistungen *= 1.95583
                    End Select
                End If

                '*** hier koennen nur Daten gespeichert werden, die sich nicht auf das Honorarberechnungs-Formular auswirken ***
                '*** es passiert dazu auf der GUI-Ebene das hier gar nichts, sonst wuerde eine Endlosschleife entstehen ***
                DataChanged = True
            End If
        End Set
    End Property

    Public Property InterPolAufNull As Boolean
        Get
            Return mInterPolAufNull
        End Get
        Set(value As Boolean)
            ' The setting is copied to every table; unlike most setters, it leaves DataChanged
            ' untouched.
            mInterPolAufNull = value
            For Each aHonorartafel In Honorartafeln
                aHonorartafel.InterPolAufNull = value
            Next
        End Set
    End Property

    Public Property PageBorderTop As Double
        Get
            Return mPageBorderTop
        End Get
        Set(value As Double)
            ' Like PageBorderLeft, a margin change counts as a data change, so the setter raises
            ' DataChanged.
            mPageBorderTop = value
            DataChanged = True
        End Set
    End Property

    Public Property PageBorderLeft As Double
        Get
            Return mPageBorderLeft
        End Get
        Set(value As Double)
            mPageBorderLeft = value
            DataChanged = True
        End Set
    End Property

End Class
