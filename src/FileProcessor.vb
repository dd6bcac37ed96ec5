' Overwrites a file's bytes through a buffer and then deletes it, reporting through events. Each
' wipe method sizes a byte buffer from the file given to the constructor, fills it slot by slot,
' hands it to WriteBytesToFile for the path argument and deletes that path. The shared IsPaused
' and IsCancelled flags are polled on every loop step, so they act on all instances at once. An
' exception raises Failed, a cancel skips the write and delete and raises Cancelled, and success
' raises Completed.
Imports System.IO

Partial Public Class FileProcessor

    ''' <summary>
    ''' While True, every running wipe loop waits in one-second sleeps and cannot react to a cancel
    ''' until it is cleared.
    ''' </summary>
    Public Shared IsPaused As Boolean
    ''' <summary>
    ''' The wipe methods read this but never clear it, so once it is set, later wipes stop at their
    ''' first step.
    ''' </summary>
    Public Shared IsCancelled As Boolean
 
    ''' <summary>
    ''' Set once in the constructor; its Length sizes the buffer and the progress thresholds,
    ''' separately from the path later passed to a wipe method.
    ''' </summary>
    Dim _sourceFile As FileInfo
    Dim _fileStream As FileStream
    Dim _buffer() As Byte

    Public Event Failed As FailedHandler
    Public Event Completed As CompletedHandler
    Public Event StatusChanged As PassCompletedHandler
    Public Event Progress As ProgressListener
    Public Event Cancelled As CancelledHandler

    Sub New(ByVal filePath As String)
        _sourceFile = New FileInfo(filePath)
    End Sub

    Sub WipeFile(ByVal filePath As String)

        Try
            ' The size is Length adjusted by table-read values; a file too large for CInt raises
            ' an overflow, which ends in Failed.
            _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(552)) + ResourceTable.ReadInt32(556) - 1) {}
            Dim percent As Byte = CByte(ResourceTable.ReadInt32(560))
            RaiseEvent Progress(CByte(ResourceTable.ReadInt32(564)))
            Threading.Thread.Sleep(1000)
            ' ---------------------------------------------------- '
            For i As Long = ResourceTable.ReadInt32(568) To _sourceFile.Length - ResourceTable.ReadInt32(572) Step ResourceTable.ReadInt32(592)
                ' Every visited slot gets the same table-read byte; the step is also table-read,
                ' so slots it skips keep their default zero.
                _buffer(i) = CByte(ResourceTable.ReadInt32(576))
                While IsPaused
                    Threading.Thread.Sleep(1000)
                End While
                ' Exit Try jumps past the write, the delete and Completed straight to the
                ' Cancelled check below.
                If IsCancelled Then
                    Exit Try
                End If
                ' (callback)
                If CInt(i) = Fix(_sourceFile.Length / ResourceTable.ReadDouble(580) * percent) Then
                    ' A report fires only when i lands exactly on Length divided by a table-read
                    ' double, times percent; percent then grows by a table-read step, so if an
                    ' exact index is skipped no later report fires.
                    percent += ResourceTable.ReadInt32(588)
                    RaiseEvent Progress(percent)
                End If
            Next
            WriteBytesToFile(filePath, _buffer)
            My.Computer.FileSystem.DeleteFile(filePath)
            ' ---------------------------------------------------- '
            RaiseEvent Completed()
            Threading.Thread.Sleep(1000)
        Catch ex As Exception
            ' Any exception from sizing, filling, writing or deleting ends here, and Cancelled is
            ' not raised afterwards.
            RaiseEvent Failed()
            Threading.Thread.Sleep(3500)
            Exit Sub
        End Try

        ' If the flag is set after the loop ends, both Completed and Cancelled are raised.
        If IsCancelled Then
            RaiseEvent Cancelled()
            Threading.Thread.Sleep(1000)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same steps as WipeFile, reading its sizes, start, step and fill byte from other table
    ''' entries.
    ''' </summary>
    Sub WipeFileAlternate(ByVal filePath As String)

        Try
            _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(596)) + ResourceTable.ReadInt32(600) - 1) {}
            Dim percent As Byte = CByte(ResourceTable.ReadInt32(604))
            RaiseEvent Progress(CByte(ResourceTable.ReadInt32(608)))
            Threading.Thread.Sleep(1000)
            ' ---------------------------------------------------- '
            For i As Long = ResourceTable.ReadInt32(612) To _sourceFile.Length - ResourceTable.ReadInt32(616) Step ResourceTable.ReadInt32(636)
                _buffer(i) = CByte(ResourceTable.ReadInt32(620))
                While IsPaused
                    Threading.Thread.Sleep(1000)
                End While
                If IsCancelled Then
                    Exit Try
                End If
                ' (callback)
                If CInt(i) = Fix(_sourceFile.Length / ResourceTable.ReadDouble(624) * percent) Then
                    percent += ResourceTable.ReadInt32(632)
                    RaiseEvent Progress(percent)
                End If
            Next
            WriteBytesToFile(filePath, _buffer)
            My.Computer.FileSystem.DeleteFile(filePath)
            ' ---------------------------------------------------- '
            RaiseEvent Completed()
            Threading.Thread.Sleep(1000)

        Catch ex As Exception
            RaiseEvent Failed()
            Threading.Thread.Sleep(3500)
            Exit Sub
        End Try

        If IsCancelled Then
            RaiseEvent Cancelled()
            Threading.Thread.Sleep(1000)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same steps as WipeFile, but NextRandomByte fills each slot using two table-read bounds, and
    ''' the buffer reference is dropped once it has been written.
    ''' </summary>
    Sub WipeFileRandom(ByVal filePath As String)

        Try
            _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(640)) + ResourceTable.ReadInt32(644) - 1) {}
            Dim percent As Byte = CByte(ResourceTable.ReadInt32(648))
            RaiseEvent Progress(CByte(ResourceTable.ReadInt32(652)))
            Threading.Thread.Sleep(1000)
            ' ---------------------------------------------------- '
            For i As Long = ResourceTable.ReadInt32(656) To _sourceFile.Length - ResourceTable.ReadInt32(660) Step ResourceTable.ReadInt32(684)
                _buffer(i) = NextRandomByte(CByte(ResourceTable.ReadInt32(664)), CByte(ResourceTable.ReadInt32(668)))
                While IsPaused
                    Threading.Thread.Sleep(1000)
                End While
                If IsCancelled Then
                    Exit Try
                End If
                ' (callback)
                If CInt(i) = Fix(_sourceFile.Length / ResourceTable.ReadDouble(672) * percent) Then
                    percent += ResourceTable.ReadInt32(680)
                    RaiseEvent Progress(percent)
                End If
            Next
            WriteBytesToFile(filePath, _buffer)
            _buffer = Nothing
            My.Computer.FileSystem.DeleteFile(filePath)
            ' ---------------------------------------------------- '
            RaiseEvent Completed()
            Threading.Thread.Sleep(1000)
        Catch ex As Exception
            RaiseEvent Failed()
            Threading.Thread.Sleep(3500)
            Exit Sub
        End Try

        If IsCancelled Then
            RaiseEvent Cancelled()
            Threading.Thread.Sleep(1000)
            Exit Sub
        End If

    End Sub

End Class
