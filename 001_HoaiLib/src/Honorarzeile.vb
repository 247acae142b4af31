''' <summary>
''' One row of a fee table: the eligible value (Spalte0) and the six fee columns (Spalte1 to
''' Spalte6, the minimum and maximum rates of the zones); columns a table lacks stay 0.
''' </summary>
Public Class Honorarzeile
    Public Property Spalte0 As Double
    Public Property Spalte1 As Double
    Public Property Spalte2 As Double
    Public Property Spalte3 As Double
    Public Property Spalte4 As Double
    Public Property Spalte5 As Double
    Public Property Spalte6 As Double

    Public Sub New(ByVal kSpalte0 As Double, ByVal kSpalte1 As Double, ByVal kSpalte2 As Double, ByVal kSpalte3 As Double, _
                   Optional ByVal kSpalte4 As Double = 0, Optional ByVal kSpalte5 As Double = 0, Optional ByVal kSpalte6 As Double = 0)
        Spalte0 = kSpalte0
        Spalte1 = kSpalte1
        Spalte2 = kSpalte2
        Spalte3 = kSpalte3
        Spalte4 = kSpalte4
        Spalte5 = kSpalte5
        Spalte6 = kSpalte6
    End Sub
End Class
