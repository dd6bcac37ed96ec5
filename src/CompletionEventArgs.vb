''' <summary>
''' Event data for a finished operation: a success flag and an exception, exposed read-only, though
''' same-assembly code can still change the Friend fields.
''' </summary>
Friend Class CompletionEventArgs
    Inherits EventArgs
    Friend SucceededFlag As Boolean
    Friend ErrorCause As Exception
    Public Sub New(flag As Boolean, cause As Exception)
        Me.SucceededFlag = flag
        ErrorCause = cause
    End Sub
    Public ReadOnly Property Succeeded As Boolean
        Get
            Return SucceededFlag
        End Get
    End Property
    ''' <summary>
    ''' Brackets are needed because Error is a Visual Basic keyword.
    ''' </summary>
    Public ReadOnly Property [Error] As Exception
        Get
            Return ErrorCause
        End Get
    End Property
End Class
