' Wraps a named Win32 semaphore as a WaitHandle: the constructor creates it through
' CreateSemaphore and stores the handle, and both Release overloads signal it through
' ReleaseSemaphore. Exceptions go to ErrorReporter before being rethrown.
Imports System.Threading

Class NamedSemaphore
    Inherits WaitHandle

    Friend Sub New(ByVal initialCount As Integer, ByVal maximumCount As Integer, ByVal name As String)
        Dim handle As IntPtr = NativeMethods.CreateSemaphore(IntPtr.Zero, initialCount, maximumCount, name)
        Me.Handle = handle
    End Sub

    Friend Function Release() As Integer
        Try
            ' The count comes from a ResourceTable entry rather than a literal.
            Return Release(ResourceTable.ReadInt32(41576))
        Catch k As Exception
            ErrorReporter.Report(k, Me)
            Throw
        End Try
    End Function

    Friend Function Release(ByVal releaseCount As Integer) As Integer
        Dim previousCount As Integer = 0
        Try
            ' Seeding previousCount first means ErrorReporter always receives a defined value,
            ' even if the native call fails.
            previousCount = ResourceTable.ReadInt32(41580)
            If Not NativeMethods.ReleaseSemaphore(Me.Handle, releaseCount, previousCount) Then
                ' A parameterless Win32Exception takes its message from the last Win32 error code.
                Throw New System.ComponentModel.Win32Exception()
            End If
            Return previousCount
        Catch n As Exception
            ErrorReporter.ReportWithState(n, Me, releaseCount, previousCount)
            Throw
        End Try
    End Function
End Class
