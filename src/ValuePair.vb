''' <summary>
''' Holds two BoolProbe values fixed at construction, where the first must not be enabled and the
''' second must be. Each getter reports any exception to ErrorReporter before rethrowing it.
''' </summary>
Friend Class ValuePair
Private ReadOnly _first _
 As BoolProbe
Private ReadOnly _second _
 As BoolProbe
Friend Sub New( _
 first _
 As BoolProbe, _
 second _
 As BoolProbe)
' The checks run before either field is set, so a pair is never built from a rejected probe.
If first.Enabled Then Throw New ArgumentException( _
 StringTable.ReadString(57502), StringTable.ReadString(57545))
If Not second.Enabled Then Throw New ArgumentException( _
 StringTable.ReadString(57576), StringTable.ReadString(57621))
Me._first = first
Me._second = second
End Sub
Friend ReadOnly Property First() _
 As BoolProbe
Get
Try
Return _first
Catch k As Exception
ErrorReporter. _
 Report(k, Me)
' A bare Throw rethrows the original exception after reporting it, so callers still see the
' failure.
Throw
End Try
End Get
End Property
Friend ReadOnly Property Second() _
 As BoolProbe
Get
Try
Return _second
Catch k As Exception
ErrorReporter. _
 Report(k, Me)
Throw
End Try
End Get
End Property
End Class
