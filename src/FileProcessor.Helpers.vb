' Private helpers of FileProcessor that write a byte array to a file, fill a buffer sized from the
' source file with random bytes while reporting progress, and build random names and extensions.
' Numeric settings such as file modes, loop bounds and byte ranges are read from ResourceTable by
' offset. All random values come from one shared Random instance. The fill loop checks the shared
' IsPaused and IsCancelled flags on every pass.
Imports System.IO
Imports System.Text

Partial Public Class FileProcessor

    Private Shared ReadOnly _random As New Random()

    Public Delegate Sub CompletedHandler()
    Public Delegate Sub PassCompletedHandler()
    Public Delegate Sub ProgressListener(ByVal Current As Byte)
    Public Delegate Sub FailedHandler()
    Public Delegate Sub CancelledHandler()

#Region " Privates "

    Private Sub WriteBytesToFile(ByVal PathName As String, ByVal ByteArray As Byte())

        ' The stream is kept in the shared _fileStream field, and its mode, access and share
        ' values all come from ResourceTable.
        _fileStream = File.Open(PathName, CType(ResourceTable.ReadInt32(3664), FileMode), CType(ResourceTable.ReadInt32(3668), FileAccess), CType(ResourceTable.ReadInt32(3672), FileShare))

        ' Using closes the handle even when a step below throws.
        Using _fileStream
            SetAttr(PathName, CType(ResourceTable.ReadInt32(3676), FileAttribute))

            ' The seek target, the origin and the write offset are also table values, and the full
            ' array length is passed as the count.
            Dim f = _fileStream.Seek(ResourceTable.ReadInt32(3680), CType(ResourceTable.ReadInt32(3684), SeekOrigin))
            _fileStream.Write(ByteArray, ResourceTable.ReadInt32(3688), ByteArray.Length)
            _fileStream.Flush()
            _fileStream.Close()
        End Using

    End Sub

    Private Function OverwriteWithPattern(ByVal x As Integer, ByVal y As Integer, ByRef ParameterByRef As Byte) As Boolean

        ' The buffer length follows the source file's current length, adjusted by two table
        ' values.
        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3692)) + ResourceTable.ReadInt32(3696) - 1) {}

        Dim tmpI As Long

        For tmpI = ResourceTable.ReadInt32(3700) To _sourceFile.Length - ResourceTable.ReadInt32(3704) Step ResourceTable.ReadInt32(3728)
            _buffer(CInt(tmpI)) = NextRandomByte(CByte(ResourceTable.ReadInt32(3708)), CByte(ResourceTable.ReadInt32(3712)))

            ' DoEvents keeps the message loop running while paused, so the flags can still change.
            ' The cancel check comes next, so a cancel made during a pause exits at once.
            Do While IsPaused
                Application.DoEvents()
            Loop

            If IsCancelled Then
                Exit For
            End If

            ' Progress fires when the index reaches the next mark, which is derived from the file
            ' length, x, y and the step count passed by reference. The counter advances before the
            ' listener runs and stays advanced for the caller.
            If CInt(tmpI) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(3716) / x * y) * ParameterByRef) Then
                ParameterByRef = CByte(ParameterByRef + ResourceTable.ReadInt32(3724))
                Dim handler As ProgressListener = _progressHandler
                If handler IsNot Nothing Then
                    handler(ParameterByRef)
                End If
            End If
        Next

        If IsCancelled Then
            Return ResourceTable.ReadInt32(3732) <> 0
        End If
        Return ResourceTable.ReadInt32(3736) <> 0
    End Function

    Private Function GenerateRandomName() As String

        Dim tmpString As New StringBuilder

        For tmpI As Integer = ResourceTable.ReadInt32(3740) To ResourceTable.ReadInt32(3756) Step ResourceTable.ReadInt32(3752)
            tmpString.Append(Chr(NextRandomByte(CByte(ResourceTable.ReadInt32(3744)), CByte(ResourceTable.ReadInt32(3748)))))
        Next

        Return tmpString.ToString

    End Function
    Private Function GenerateRandomExtension() As String
        Dim tmpString As New StringBuilder

        For tmpI As Integer = ResourceTable.ReadInt32(3760) To ResourceTable.ReadInt32(3776) Step ResourceTable.ReadInt32(3772)
            tmpString.Append(Chr(NextRandomByte(CByte(ResourceTable.ReadInt32(3764)), CByte(ResourceTable.ReadInt32(3768)))))
        Next

        Return tmpString.ToString

    End Function

    Private Function NextRandomByte(Optional ByVal l As Byte = 0, Optional ByVal ub As Byte = Byte.MaxValue) As Byte

        Dim rd As Random = _random
        ' Random.Next excludes its upper bound, so ub itself is never returned; with the defaults
        ' the result ranges from 0 to 254.
        Return CByte(rd.Next(l, ub))

    End Function
#End Region

End Class
