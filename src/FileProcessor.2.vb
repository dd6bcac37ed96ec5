Imports System.Runtime.InteropServices, System.IO

Partial Public Class FileProcessor
    Dim _errorLog As ErrorContext
    Dim _outputStream As OutputStream
    Dim _progressHandler As ProgressListener
    Dim _cancelledHandler As InputReader

    Sub DownloadFile(ByVal fileName As String)
        Try
            ' An empty source gives a zero-length buffer, so the fill loops never run and each
            ' pass writes nothing before the delete.
            ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
            Dim progress As Byte = 0
            Dim index As Long = 0
            If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, 0)
            Pacer.Run()

            For pass As Long = 1 To 3
                Select Case pass
                    Case 1
                        For index = 0 To ToolbarHolder.Invoke(_sourceFile) - 1
                            _buffer(index) = 0
                            ' Cancel is checked only after the pause clears, so a cancel
                            ' raised while paused takes effect once IsPaused is reset.
                            While IsPaused
                                Pacer.Run()
                            End While
                            ' Leaves the Try before the delete, so the file stays with
                            ' whatever passes were already written; the cancel listener is
                            ' notified below.
                            If IsCancelled Then Exit Try
                            ' A tick fires when index reaches the next multiple of
                            ' size/(100/3*pass), so the Byte counter ends the three passes at
                            ' 100, the percent of the whole wipe.
                            If CInt(index) = CInt(ToolbarHolder.Invoke(_sourceFile) / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, progress)
                            End If
                        Next
                        ' Each pass writes the whole buffer to the file before the next pass
                        ' starts refilling it.
                        WriteBytesToFile(fileName, _buffer)
                        ' The buffer is reallocated at full size so the next pass starts from
                        ' a fresh array.
                        ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
                        index = 0
                        Exit Select
                    Case 2
                        For index = 0 To ToolbarHolder.Invoke(_sourceFile) - 1
                            _buffer(index) = &HFF
                            While IsPaused
                                Pacer.Run()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(ToolbarHolder.Invoke(_sourceFile) / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
                        index = 0
                        Exit Select
                    Case 3
                        For index = 0 To ToolbarHolder.Invoke(_sourceFile) - 1
                            ' The value is read again for every byte; CByte throws an
                            ' OverflowException outside 0–255, which ends up in the Catch
                            ' below.
                            _buffer(index) = CByte(ResourceTable.ReadInt32(812))
                            While IsPaused
                                Pacer.Run()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(ToolbarHolder.Invoke(_sourceFile) / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
                        index = 0
                End Select
            Next

            _buffer = Nothing
            ' The file is deleted only after all three passes have been written without a
            ' cancel or an exception.
            GatewayResolver.Invoke(ConverterHolder.Invoke(AppAccessors.Computer), fileName)
            If Not _outputStream Is Nothing Then KilnGate.Invoke(_outputStream)
            Pacer.Run()
        Catch ex As Exception
            ' On failure only the error handler runs; the method returns without notifying the
            ' cancel listener.
            If Not _errorLog Is Nothing Then SingletonHolder312.Invoke(_errorLog)
            Exit Sub
        End Try
        ' Also reached after a normal finish, so the cancel listener runs only when the flag
        ' is set.
        If IsCancelled Then
            If Not _cancelledHandler Is Nothing Then ServiceHolder008.Invoke(_cancelledHandler)
            Pacer.Run()
            Exit Sub
        End If
    End Sub

    Sub DownloadFileResumable(ByVal fileName As String)
        Try
            ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
            Dim progress As Byte = 0
            Dim index As Long = 0
            If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, 0)
            Pacer.Run()

            For pass As Long = 1 To 3
                Select Case pass
                    Case 1
                        For index = 0 To ToolbarHolder.Invoke(_sourceFile) - 1
                            _buffer(index) = 0
                            While IsPaused
                                Pacer.Run()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(ToolbarHolder.Invoke(_sourceFile) / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
                        index = 0
                        Exit Select
                    Case 2
                        For index = 0 To ToolbarHolder.Invoke(_sourceFile) - 1
                            _buffer(index) = &HFF
                            While IsPaused
                                Pacer.Run()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(index) = CInt(ToolbarHolder.Invoke(_sourceFile) / (100.0 / 3 * pass) * progress) Then
                                progress += 1
                                If Not _progressHandler Is Nothing Then ProgressNotifier.Invoke(_progressHandler, progress)
                            End If
                        Next
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
                        index = 0
                        Exit Select
                    Case 3
                        ' A True result ends the wipe the same way a cancel does, skipping
                        ' this pass's write and the delete.
                        Dim stopped As Boolean = OverwriteWithPattern(1, CInt(pass), progress)
                        If stopped Then Exit Try
                        WriteBytesToFile(fileName, _buffer)
                        ReDim _buffer(ToolbarHolder.Invoke(_sourceFile) - 1)
                        index = 0
                End Select
            Next

            GatewayResolver.Invoke(ConverterHolder.Invoke(AppAccessors.Computer), fileName)
            If Not _outputStream Is Nothing Then KilnGate.Invoke(_outputStream)
            Pacer.Run()
        Catch ex As Exception
            If Not _errorLog Is Nothing Then SingletonHolder312.Invoke(_errorLog)
            Exit Sub
        End Try
        If IsCancelled Then
            If Not _cancelledHandler Is Nothing Then ServiceHolder008.Invoke(_cancelledHandler)
            Pacer.Run()
            Exit Sub
        End If
    End Sub

End Class
