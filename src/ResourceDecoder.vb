Imports System.Runtime.CompilerServices

''' <summary>
''' Would turn an embedded table back into its bytes. The tables ("sses$" and "sses%") are not
''' part of this program, so nothing is decoded: every call says which table is missing.
''' </summary>
Friend NotInheritable Class ResourceDecoder

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Friend Shared Function Decode(ByVal key As Long, ByVal stream As IO.Stream) As Byte()
        Dim table As String = New StackFrame(1).GetMethod().DeclaringType.Name
        Throw New InvalidOperationException("The embedded table read by " & table & " is missing: it is not part of this program.")
    End Function

End Class
