' Overwrites a file in three passes and then deletes it, reporting to optional callbacks along the
' way. Each variant sizes the shared _buffer from _sourceFile.Length and fills it one byte at a
' time: zeros, then 0xFF, then a third fill. After each pass it writes the whole buffer to the
' file through WriteBytesToFile. Inside every byte loop it spins on Application.DoEvents while
' IsPaused and leaves the Try block once IsCancelled is set. A single Byte counter tracks progress
' from 0 to 100 across all passes, and completion, failure and cancel each go to their own
' handler.
Imports System.Runtime.InteropServices, System.IO

Partial Public Class FileProcessor
    ''' <summary>
    ''' These callbacks may each be Nothing and are checked before every Invoke.
    ''' </summary>
    Dim _failedHandler As FailedHandler
    Dim _completedHandler As CompletedHandler
    Dim _progressHandler As ProgressListener
    Dim _cancelledHandler As CancelledHandler

    Sub WipeFileThreePass(ByVal fileName As String)
        Try
            ' _sourceFile must describe the file being wiped, since its Length sizes the buffer
            ' and bounds every pass; a zero length gives an empty array, so the loops don't run
            ' and an empty buffer is written before the delete.
            ReDim _buffer(_sourceFile.Length - 1)
            Dim progress As Byte = 0
            Dim index As Long = 0
            If Not _progressHandler Is Nothing Then _progressHandler.Invoke(0)
            Application.DoEvents()

            For pass As Long = 1 To 3
                Select Case pass
                    Case 1
                        For index = 0 To _sourceFile.Length - 1
                            _buffer(index) = 0
                            While IsPaused
                                Application.DoEvents()
                            End While
                            ' Exit Try jumps past the Catch to the IsCancelled check below, so no
                            ' further write, no delete and no completed callback happen.
                            If IsCancelled Then Exit Try
                            ' A tick fires when index reaches the next multiple of
                            ' size/(100/3*pass), so the Byte counter ends the three passes at
                            ' 100, the percent of the whole wipe.
                            If CInt(index) = CInt(_sourceFile.Length / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then _progressHandler.Invoke(progress)
                            End If
                        Next
                        ' The buffer is written once per pass, after its byte loop, so a cancel
                        ' mid-loop leaves the file holding only the earlier passes.
                        WriteBytesToFile(fileName, _buffer)
                        ' ReDim without Preserve hands the next pass a fresh zero-filled array of
                        ' the same size.
                        ReDim _buffer(_sourceFile.Length - 1)
                        index = 0
                        Exit Select
                    Case 2
                        For index = 0 To _sourceFile.Length - 1
                            _buffer(index) = &HFF
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            ' For a 300-byte file, pass 1 ticks every 9 bytes from index 0 and
                            ' ends at 34. Pass 2 steps by 4.5, first fires at index 153 and ends
                            ' at 67. Pass 3 steps by 3 from index 201 and reaches 100 at index
                            ' 297.
                            If CInt(index) = CInt(_sourceFile.Length / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then _progressHandler.Invoke(progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(_sourceFile.Length - 1)
                        index = 0
                        Exit Select
                    Case 3
                        For index = 0 To _sourceFile.Length - 1
                            ' CByte throws OverflowException for a value outside 0 to 255, which
                            ' lands in the Catch and reports failure.
                            _buffer(index) = CByte(ResourceTable.ReadInt32(812))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(_sourceFile.Length / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then _progressHandler.Invoke(progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(_sourceFile.Length - 1)
                        index = 0
                End Select
            Next

            ' The completed handler runs only after all three writes and the delete succeed.
            _buffer = Nothing
            My.Computer.FileSystem.DeleteFile(fileName)
            If Not _completedHandler Is Nothing Then _completedHandler.Invoke()
            Application.DoEvents()
        Catch ex As Exception
            ' Any exception, whether from a write, the delete or a handler invoked inside the Try,
            ' reports failure and returns without reaching the cancel check.
            If Not _failedHandler Is Nothing Then _failedHandler.Invoke()
            Exit Sub
        End Try
        ' Reached after normal completion or an Exit Try; the cancelled handler fires whenever
        ' IsCancelled is set at this point.
        If IsCancelled Then
            If Not _cancelledHandler Is Nothing Then _cancelledHandler.Invoke()
            Application.DoEvents()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same flow as WipeFileThreePass, but the third pass is handed to OverwriteWithPattern with
    ''' the pass number and current progress, and _buffer is not set to Nothing before the delete.
    ''' </summary>
    Sub WipeFileThreePassRandom(ByVal fileName As String)
        Try
            ReDim _buffer(_sourceFile.Length - 1)
            Dim progress As Byte = 0
            Dim index As Long = 0
            If Not _progressHandler Is Nothing Then _progressHandler.Invoke(0)
            Application.DoEvents()

            For pass As Long = 1 To 3
                Select Case pass
                    Case 1
                        For index = 0 To _sourceFile.Length - 1
                            _buffer(index) = 0
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(_sourceFile.Length / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then _progressHandler.Invoke(progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(_sourceFile.Length - 1)
                        index = 0
                        Exit Select
                    Case 2
                        For index = 0 To _sourceFile.Length - 1
                            _buffer(index) = &HFF
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(_sourceFile.Length / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then _progressHandler.Invoke(progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(_sourceFile.Length - 1)
                        index = 0
                        Exit Select
                    Case 3
                        ' A True result skips the final write, the delete and the completed
                        ' callback; after that, only a set IsCancelled raises the cancelled
                        ' handler.
                        Dim stopped As Boolean = OverwriteWithPattern(1, CInt(pass), progress)
                        If stopped Then Exit Try
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(_sourceFile.Length - 1)
                        index = 0
                End Select
            Next

            My.Computer.FileSystem.DeleteFile(fileName)
            If Not _completedHandler Is Nothing Then _completedHandler.Invoke()
            Application.DoEvents()
        Catch ex As Exception
            If Not _failedHandler Is Nothing Then _failedHandler.Invoke()
            Exit Sub
        End Try
        If IsCancelled Then
            If Not _cancelledHandler Is Nothing Then _cancelledHandler.Invoke()
            Application.DoEvents()
            Exit Sub
        End If
    End Sub

End Class
