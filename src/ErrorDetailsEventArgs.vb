''' <summary>
''' Event arguments carrying a string-to-string details dictionary and an exception. The constructor
''' stores both references as given, with no null checks, and they are exposed read-only.
''' </summary>
Friend Class ErrorDetailsEventArgs : Inherits EventArgs
    Friend _details As Dictionary(Of String, String)
    Friend _error As Exception

    Friend Sub New(ByVal details As Dictionary(Of String, String), ByVal ex As Exception)
        Me._details = details
        _error = ex
    End Sub

    Public ReadOnly Property Details() As Dictionary(Of String, String)
        Get
            Return _details
        End Get
    End Property
    Public ReadOnly Property [Error]() As Exception
        Get
            Return _error
        End Get
    End Property
End Class
