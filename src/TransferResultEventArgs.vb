' Event argument types carrying the outcome of a web transfer: completion, cancellation and fault
' flags with an optional exception, plus request URI, media type and payload text, and a failed
' HttpWebRequest paired with its cause. Status fields are Friend, so only code in this assembly
' sets completion and the error, while handlers see them read-only.
Imports System.Net
Public Class TransferResultEventArgs
    Inherits EventArgs
    Friend CompletedFlag As Boolean
    Friend CancelledFlag As Boolean
    Friend FaultedFlag As Boolean
    Friend ErrorCause As Exception
    Public RequestUri As String
    Public MediaType As String
    Public Payload As String
    ''' <summary>
    ''' These are Shared, so the flags are process-wide rather than per event; each is true when
    ''' ResourceTable.ReadInt32 returns any nonzero value, read once when the type is initialized.
    ''' </summary>
    Friend Shared RetryEnabledFlag As Boolean = ResourceTable.ReadInt32(&HA76C) <> 0
    Friend Shared LoggingEnabledFlag As Boolean = ResourceTable.ReadInt32(&HA770) <> 0

    Public ReadOnly Property IsCompleted() As Boolean
        Get
            Return CompletedFlag
        End Get
    End Property
    Public Property Cancelled() As Boolean
        Get
            Return CancelledFlag
        End Get
        Set(ByVal value As Boolean)
            CancelledFlag = value
        End Set
    End Property
    Public Property Faulted() As Boolean
        Get
            Return FaultedFlag
        End Get
        Set(ByVal value As Boolean)
            FaultedFlag = value
        End Set
    End Property
    Public ReadOnly Property [Error]() As Exception
        Get
            Return ErrorCause
        End Get
    End Property
    ''' <summary>
    ''' Setting this on any instance changes the shared flag for every instance.
    ''' </summary>
    Public Property RetryEnabled() As Boolean
        Get
            Return RetryEnabledFlag
        End Get
        Set(ByVal value As Boolean)
            RetryEnabledFlag = value
        End Set
    End Property
    Public Property LoggingEnabled() As Boolean
        Get
            Return LoggingEnabledFlag
        End Get
        Set(ByVal value As Boolean)
            LoggingEnabledFlag = value
        End Set
    End Property
End Class
Friend Class RequestFailedEventArgs
    Inherits EventArgs
    Friend RequestHandle As HttpWebRequest
    Friend ErrorCause As Exception
    ''' <summary>
    ''' Both values are stored as given, without null checks.
    ''' </summary>
    Friend Sub New(ByVal webRequest As HttpWebRequest, ByVal cause As Exception)
        Me.RequestHandle = webRequest
        ErrorCause = cause
    End Sub
    Public ReadOnly Property [Request]() As HttpWebRequest
        Get
            Return RequestHandle
        End Get
    End Property
    Public ReadOnly Property [Error]() As Exception
        Get
            Return ErrorCause
        End Get
    End Property
End Class
