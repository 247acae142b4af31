''' <summary>
''' A work phase of a table with its rating and its maximum rating, both in percent of the base fee.
''' </summary>
Public Class Leistungsphase
    Private mBezeichnung As String
    Private mBewertung As Double
    Private mBewertungMax As Double

    Public Property ShowMessages As Boolean
    Public Property DataChanged As Boolean

    Public Sub New(ByVal kBezeichnung As String, ByVal kBewertung As Double, ByVal kBewertungMax As Double)
        mBezeichnung = kBezeichnung
        mBewertung = kBewertung
        mBewertungMax = kBewertungMax
    End Sub

    Public Property Bezeichnung As String
        Get
            Return mBezeichnung
        End Get
        Set(ByVal value As String)
            mBezeichnung = value
            DataChanged = True
        End Set
    End Property

    Public Property Bewertung As Double
        Get
            Return mBewertung
        End Get
        Set(ByVal value As Double)
            mBewertung = value
            DataChanged = True
        End Set
    End Property

    Public Property BewertungMax As Double
        Get
            Return mBewertungMax
        End Get
        Set(ByVal value As Double)
            mBewertungMax = value
            DataChanged = True
        End Set
    End Property
End Class
