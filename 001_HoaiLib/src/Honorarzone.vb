''' <summary>
''' A fee zone of a table, shown by its name ("I" to "V").
''' </summary>
Public Class Honorarzone
    Public Property Zone As String

    Public Sub New(ByVal kZone As String)
        Zone = kZone
    End Sub
End Class
