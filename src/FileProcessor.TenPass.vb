' Overwrites a file's contents in a sequence of passes and then deletes it, reporting progress,
' completion, failure or cancellation through optional handler delegates held in fields. Each pass
' fills the shared _buffer byte by byte with a fixed value or a three-value cycle read from
' ResourceTable, then writes the whole buffer to the file through WriteBytesToFile. It then
' replaces _buffer with a fresh array for the next pass. The loops poll IsPaused and IsCancelled
' at every byte and pump the message queue with Application.DoEvents, so the work runs on the
' calling thread while that thread's UI keeps responding. _sourceFile and _buffer must be set up
' before the call, since every pass sizes and indexes the buffer from _sourceFile.Length.
Partial Public Class FileProcessor
    Public Sub WipeFileTenPass(ByVal fileName As String)
        ' Holds the state of the three-way byte cycle used by the branches for offsets 3 to 5.
        ' Each recognised state writes a byte and moves to the next one, and it is reset after
        ' each of those passes.
        Dim patternStep As Byte
        ' Holds the running progress value sent to the listener. It also sets the byte position
        ' where the next report fires, so each increase moves that position further along.
        Dim progress As Byte
        Dim position As Long
        Dim pass As Integer
        ' patternStep and progress start from ResourceTable values, as do every bound, step, byte
        ' value and offset in this method, so its behaviour follows that table's contents.
        patternStep = CByte(ResourceTable.ReadInt32(2380))
        progress = CByte(ResourceTable.ReadInt32(2384))
        Try
            ' Each handler field is copied to a local before the null test, so the call uses the
            ' same delegate that was tested even if the field is cleared in between.
            Dim listener As ProgressListener = _progressHandler
            If listener IsNot Nothing Then listener.Invoke(CByte(ResourceTable.ReadInt32(2388)))
            ' Lets the UI show the first report before the long write loops start.
            Application.DoEvents()
            ' The bounds and step come from ResourceTable, and the Select below maps each value of
            ' pass to one of ten branches. A pass whose offset falls outside 0 to 9 runs no branch
            ' at all.
            For pass = ResourceTable.ReadInt32(2392) To ResourceTable.ReadInt32(2864) Step ResourceTable.ReadInt32(2860)
                Select Case pass - ResourceTable.ReadInt32(2396)
                    Case 0
                        ' The first branch hands its work to OverwriteWithPattern along with the
                        ' current progress, and a True result takes the same exit as a
                        ' cancellation.
                        Dim done As Boolean = OverwriteWithPattern(ResourceTable.ReadInt32(2400), ResourceTable.ReadInt32(2404), progress)
                        ' The label raises the cancelled handler only when IsCancelled is set.
                        ' Otherwise the method returns there without writing, deleting or
                        ' reporting completion.
                        If done Then GoTo CheckCancelled
                        WriteBytesToFile(fileName, _buffer)
                        ' New Byte(n - 1) allocates n elements, so the fresh buffer holds
                        ' CInt(_sourceFile.Length - a) + b bytes. The next pass indexes it up to
                        ' _sourceFile.Length minus its own offset, and an index past the end
                        ' raises IndexOutOfRangeException, which lands in the Catch.
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2408)) + ResourceTable.ReadInt32(2412) - 1) {}
                    Case 1
                        ' position runs as a Long but is narrowed with CInt to index the buffer,
                        ' so a file longer than Integer.MaxValue bytes throws OverflowException
                        ' into the Catch.
                        For position = ResourceTable.ReadInt32(2416) To _sourceFile.Length - ResourceTable.ReadInt32(2420) Step ResourceTable.ReadInt32(2440)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2424))
                            ' Pausing is a busy wait on the calling thread. DoEvents keeps
                            ' processing messages so UI code can clear IsPaused or set IsCancelled
                            ' while the loop spins.
                            While IsPaused
                                Application.DoEvents()
                            End While
                            ' Cancellation is checked after every byte. A cancelled wipe keeps
                            ' what earlier passes wrote, never writes the current buffer and does
                            ' not delete the file.
                            If IsCancelled Then GoTo CheckCancelled
                            ' A report fires only when position exactly equals CInt(Length / (d *
                            ' pass) * progress). For example, with Length 1000, d * pass equal to
                            ' 10 and progress 4, the target is 1000 / 10 * 4 = 400. CInt rounds
                            ' halves to even, and if the step skips the exact target, no further
                            ' reports come in that pass. A zero divisor gives infinity or NaN,
                            ' which makes CInt throw.
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2428) * pass) * progress) Then
                                ' Adding to a Byte widens to Integer, and CByte throws
                                ' OverflowException once the sum passes 255, which the Catch
                                ' reports as a failure.
                                progress = CByte(progress + ResourceTable.ReadInt32(2436))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2444)
                        ' The whole buffer, sized from _sourceFile.Length, is written in one call
                        ' once the pass has filled it.
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2448)) + ResourceTable.ReadInt32(2452) - 1) {}
                    Case 2
                        ' Repeats the per-byte fill, pause, cancel and progress logic of the
                        ' previous branch, with its own constants from ResourceTable.
                        For position = ResourceTable.ReadInt32(2456) To _sourceFile.Length - ResourceTable.ReadInt32(2460) Step ResourceTable.ReadInt32(2480)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2464))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2468) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2476))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2484)
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2488)) + ResourceTable.ReadInt32(2492) - 1) {}
                    Case 3
                        For position = ResourceTable.ReadInt32(2496) To _sourceFile.Length - ResourceTable.ReadInt32(2500) Step ResourceTable.ReadInt32(2544)
                            ' Each position gets the byte tied to the current state, and
                            ' patternStep then moves to the state the table gives next, so the
                            ' written bytes repeat in a cycle. A state outside the three cases
                            ' writes nothing and leaves patternStep unchanged, so every later
                            ' position in the pass is skipped too.
                            Select Case patternStep - ResourceTable.ReadInt32(2504)
                                Case 0
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2508))
                                    patternStep = CByte(ResourceTable.ReadInt32(2512))
                                Case 1
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2516))
                                    patternStep = CByte(ResourceTable.ReadInt32(2520))
                                Case 2
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2524))
                                    patternStep = CByte(ResourceTable.ReadInt32(2528))
                            End Select

                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2532) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2540))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2548)
                        ' Resetting patternStep here makes the next cycled pass start from the
                        ' same state, not from where this one stopped.
                        patternStep = CByte(ResourceTable.ReadInt32(2552))
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2556)) + ResourceTable.ReadInt32(2560) - 1) {}
                    Case 4
                        ' Repeats the cycled fill of the previous branch with a separate set of
                        ' byte values and state transitions.
                        For position = ResourceTable.ReadInt32(2564) To _sourceFile.Length - ResourceTable.ReadInt32(2568) Step ResourceTable.ReadInt32(2612)
                            Select Case patternStep - ResourceTable.ReadInt32(2572)
                                Case 0
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2576))
                                    patternStep = CByte(ResourceTable.ReadInt32(2580))
                                Case 1
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2584))
                                    patternStep = CByte(ResourceTable.ReadInt32(2588))
                                Case 2
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2592))
                                    patternStep = CByte(ResourceTable.ReadInt32(2596))
                            End Select

                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2600) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2608))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2616)
                        patternStep = CByte(ResourceTable.ReadInt32(2620))
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2624)) + ResourceTable.ReadInt32(2628) - 1) {}
                    Case 5
                        For position = ResourceTable.ReadInt32(2632) To _sourceFile.Length - ResourceTable.ReadInt32(2636) Step ResourceTable.ReadInt32(2680)
                            Select Case patternStep - ResourceTable.ReadInt32(2640)
                                Case 0
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2644))
                                    patternStep = CByte(ResourceTable.ReadInt32(2648))
                                Case 1
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2652))
                                    patternStep = CByte(ResourceTable.ReadInt32(2656))
                                Case 2
                                    _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2660))
                                    patternStep = CByte(ResourceTable.ReadInt32(2664))
                            End Select

                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2668) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2676))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2684)
                        patternStep = CByte(ResourceTable.ReadInt32(2688))
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2692)) + ResourceTable.ReadInt32(2696) - 1) {}
                    Case 6
                        ' Goes back to a single fixed byte per position. Branches 6 to 9 differ
                        ' from each other only in the constants they read.
                        For position = ResourceTable.ReadInt32(2700) To _sourceFile.Length - ResourceTable.ReadInt32(2704) Step ResourceTable.ReadInt32(2724)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2708))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2712) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2720))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2728)
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2732)) + ResourceTable.ReadInt32(2736) - 1) {}
                    Case 7
                        For position = ResourceTable.ReadInt32(2740) To _sourceFile.Length - ResourceTable.ReadInt32(2744) Step ResourceTable.ReadInt32(2764)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2748))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2752) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2760))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2768)
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2772)) + ResourceTable.ReadInt32(2776) - 1) {}
                    Case 8
                        For position = ResourceTable.ReadInt32(2780) To _sourceFile.Length - ResourceTable.ReadInt32(2784) Step ResourceTable.ReadInt32(2804)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2788))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2792) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2800))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2808)
                        WriteBytesToFile(fileName, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2812)) + ResourceTable.ReadInt32(2816) - 1) {}
                    Case 9
                        For position = ResourceTable.ReadInt32(2820) To _sourceFile.Length - ResourceTable.ReadInt32(2824) Step ResourceTable.ReadInt32(2844)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2828))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then GoTo CheckCancelled
                            If CInt(position) = CInt(_sourceFile.Length / (ResourceTable.ReadDouble(2832) * pass) * progress) Then
                                progress = CByte(progress + ResourceTable.ReadInt32(2840))
                                listener = _progressHandler
                                If listener IsNot Nothing Then listener.Invoke(progress)
                            End If
                        Next
                        position = ResourceTable.ReadInt32(2848)
                        WriteBytesToFile(fileName, _buffer)
                        ' The last branch still allocates a fresh buffer, and that buffer is
                        ' released just after the loop.
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2852)) + ResourceTable.ReadInt32(2856) - 1) {}
                End Select

            Next
            ' Dropping the reference lets the large array be collected before the deletion and the
            ' completion callback.
            _buffer = Nothing
            ' The file is deleted only after the pass loop finishes without a cancellation exit,
            ' early return or exception. If the delete fails, the Catch reports a failure instead
            ' of completion.
            My.Computer.FileSystem.DeleteFile(fileName)
            Application.DoEvents()
            ' Completion is reported only on this path. An exception thrown by the handler itself
            ' is also caught and reported as a failure.
            Dim output As CompletedHandler = _completedHandler
            If output IsNot Nothing Then output.Invoke()
        Catch ex As Exception
            ' Any exception from the passes, the writes, the deletion or the handlers ends up
            ' here. The exception object is not passed on, so the failed handler gets no detail.
            Dim errorHandler As FailedHandler = _failedHandler
            If errorHandler IsNot Nothing Then errorHandler.Invoke()
            ' Exit Sub keeps execution from falling through into the cancellation check below.
            Exit Sub
        End Try
' Every GoTo from the loops reaches this label, and so does normal completion of the Try. If the
' cancel flag is set by the time the completed handler returns, the cancelled handler is raised as
' well.
CheckCancelled:
        If IsCancelled Then
            Dim cancelHandler As CancelledHandler = _cancelledHandler
            If cancelHandler IsNot Nothing Then cancelHandler.Invoke()
            ' Lets the UI process the cancelled notification before the method returns.
            Application.DoEvents()
            Exit Sub
        End If
    End Sub
End Class
