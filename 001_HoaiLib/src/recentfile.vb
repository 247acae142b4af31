''' <summary>
''' Holds the path exactly as assigned; null or empty is accepted.
''' </summary>
Public Class recentfile
    Private mMRU_FileLocation As String
    Public Property MRU_FileLocation() As String
        Get
            Return mMRU_FileLocation
        End Get
        Set(ByVal value As String)
            mMRU_FileLocation = value
        End Set
    End Property
End Class
