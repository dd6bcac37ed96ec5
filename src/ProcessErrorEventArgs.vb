''' <summary>
''' Event arguments pairing a Process with the exception raised for it. Both are fixed at
''' construction and exposed read-only. IsHandled is the only settable property and starts as True,
''' so a handler must set it to False to report otherwise.
''' </summary>
Friend Class ProcessErrorEventArgs : Inherits EventArgs

    Friend _relatedProcess As Process
    Friend _error As Exception

    Friend _isHandled As Boolean = True

    Friend Sub New(ByVal relatedProcess As Process, ByVal ex As Exception)
        Me._relatedProcess = relatedProcess
        _error = ex
    End Sub

    Public ReadOnly Property RelatedProcess() As Process
        Get
            Return _relatedProcess
        End Get
    End Property
    Public ReadOnly Property [Error]() As Exception
        Get
            Return _error
        End Get
    End Property

    Public Property IsHandled() As Boolean
        Get
            Return _isHandled
        End Get
        Set(ByVal value As Boolean)
            _isHandled = value
        End Set
    End Property

End Class
