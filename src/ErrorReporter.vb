Imports System.Text

''' <summary>
''' Writes a caught exception and the context its caller hands over to the trace output. It never
''' handles the exception: every caller rethrows after reporting.
''' </summary>
Friend NotInheritable Class ErrorReporter

    Friend Shared Sub Report(ByVal ex As Exception, ByVal ParamArray context As Object())
        Write(ex, context)
    End Sub

    Friend Shared Sub ReportMember(ByVal ex As Exception, ByVal owner As Object, ByVal member As Object)
        Write(ex, New Object() {owner, member})
    End Sub

    Friend Shared Sub ReportLocals(ByVal ex As Exception, ByVal ParamArray locals As Object())
        Write(ex, locals)
    End Sub

    Friend Shared Sub ReportHandler(ByVal ex As Exception, ByVal ParamArray context As Object())
        Write(ex, context)
    End Sub

    Friend Shared Sub ReportFunction(ByVal ex As Exception, ByVal ParamArray context As Object())
        Write(ex, context)
    End Sub

    Friend Shared Sub ReportWithState(ByVal ex As Exception, ByVal owner As Object, ByVal releaseCount As Integer, ByVal previousCount As Integer)
        Write(ex, New Object() {owner, releaseCount, previousCount})
    End Sub

    Friend Shared Sub LogError(ByVal ex As Exception, ByVal locals As Object())
        Write(ex, locals)
    End Sub

    ''' <summary>
    ''' Values are written as their type, and value types with their value too. Strings give only
    ''' their length and objects only their type, since callers pass passwords and forms.
    ''' </summary>
    Friend Shared Sub Write(ByVal ex As Exception, ByVal context As Object())
        Dim text As New StringBuilder(ex.ToString())
        If context IsNot Nothing Then
            For i As Integer = 0 To context.Length - 1
                text.AppendLine()
                text.Append("  [" & i & "] ")
                Dim value As Object = context(i)
                If value Is Nothing Then
                    text.Append("Nothing")
                ElseIf TypeOf value Is String Then
                    text.Append("String(" & CStr(value).Length & ")")
                ElseIf TypeOf value Is ValueType Then
                    text.Append(value.GetType().Name & " = " & value.ToString())
                Else
                    text.Append(value.GetType().FullName)
                End If
            Next
        End If
        Trace.WriteLine(text.ToString(), "Error")
    End Sub

End Class

Friend NotInheritable Class ExceptionLogger
    Friend Shared Sub Report(ByVal ex As Exception, ByVal owner As Object, ByVal resources As System.ComponentModel.ComponentResourceManager)
        ErrorReporter.Write(ex, New Object() {owner, resources})
    End Sub
End Class
