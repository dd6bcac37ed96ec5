''' <summary>
''' Holds integer result-code constants and a helper that packs three unsigned parts into one
''' Integer, shifting the upper and middle parts by amounts read from the resource table.
''' </summary>
Friend Class ResultCodes

    ' Fields
    Public Const Success As Integer = 0
    Public Const One As Integer = 1
    Public Const Failure As Integer = &H80004005
    Public Const InvalidArgument As Integer = &H80070057
    Public Const OutOfMemory As Integer = &H8007000E
    Public Const InvalidName As Integer = &H8007007A
    Public Const UnitValue As UInteger = 1
    Public Const ZeroValue As UInteger = 0

    ' Methods
    Public Sub New()
    End Sub

    Public Shared Function CombineFlags(upperPart As UInteger, middlePart As UInteger, lowerPart As UInteger) As Integer
        Try
            ' CInt throws OverflowException if the OR-ed UInteger exceeds Integer.MaxValue.
            Return CInt(((upperPart << ResourceTable.ReadInt32(4084)) Or (middlePart << ResourceTable.ReadInt32(4088))) Or lowerPart)
        Catch ex As System.Exception
            ErrorReporter.Report(ex, CObj(upperPart), CObj(middlePart), CObj(lowerPart), CObj(CombineFlags))
            Throw
        End Try
    End Function

End Class
