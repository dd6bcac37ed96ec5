' Overwrites a file's contents in successive passes and then deletes it, reporting progress,
' completion, failure or cancellation through optional handlers. Each pass fills the shared
' _buffer, either inline with one table-read byte value or through OverwriteWithPattern, writes it
' to filePath with WriteBytesToFile, then allocates a fresh buffer for the next pass. Inside the
' inline loops the method pumps the message queue, spins while IsPaused, and jumps to the
' Cancelled label once IsCancelled is set. _sourceFile must be set before the call, because its
' Length drives every buffer size, loop bound and progress target.
Partial Public Class FileProcessor

    Public Sub WipeFileSevenPass(ByVal filePath As String)
        Try
            ' The upper bound is Length minus one table value plus another minus one, so the array
            ' holds Length minus the first value plus the second bytes; CInt throws
            ' OverflowException for sizes beyond Int32 range, which lands in the Catch and fires
            ' _failedHandler.
            _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(1916)) + ResourceTable.ReadInt32(1920) - 1) {}
            ' percent carries across every pass and is only raised inside the inline loops; CByte
            ' throws if a value exceeds 255, which also ends in the Catch.
            Dim percent As Byte = CByte(ResourceTable.ReadInt32(1924))
            Dim position As Long = ResourceTable.ReadInt32(1928)

            If Not _progressHandler Is Nothing Then
                ' An initial progress report goes out before any writing, so a listener sees a
                ' starting value even if the first pass is cancelled at once.
                _progressHandler.Invoke(CByte(ResourceTable.ReadInt32(1932)))
            End If

            ' Pumping messages here lets the UI repaint and lets its handlers set IsPaused or
            ' IsCancelled before the first pass begins.
            Application.DoEvents()

            ' Bounds and step are read from the table; the pass value also feeds the progress
            ' formula and OverwriteWithPattern in every case.
            For pass As Long = ResourceTable.ReadInt32(1936) To ResourceTable.ReadInt32(2164) Step ResourceTable.ReadInt32(2160)
                ' Subtracting a table offset maps the pass value onto cases 0 to 6; a result
                ' outside that range matches no case, so that iteration writes nothing.
                Select Case pass - ResourceTable.ReadInt32(1948)
                    Case 0
                        For position = ResourceTable.ReadInt32(1952) To _sourceFile.Length - ResourceTable.ReadInt32(1956) Step ResourceTable.ReadInt32(1976)
                            ' The same byte value is stored at each visited position, so this pass
                            ' produces a uniform fill of the buffer.
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(1960))

                            ' Busy-waits until IsPaused is cleared; this method never clears
                            ' it, so the pause must be lifted from elsewhere while
                            ' Application.DoEvents() runs.
                            Do While IsPaused
                                Application.DoEvents()
                            Loop

                            If IsCancelled Then
                                GoTo Cancelled
                            End If

                            ' The next milestone is Length divided by (table factor times pass)
                            ' times the current percent, rounded; for a 1000-byte file and a
                            ' divisor product of 10, percent 3 gives a target of 300. Progress is
                            ' reported only when position lands exactly on that target, so a step
                            ' that jumps past it skips that report.
                            If CInt(position) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(1964) * pass) * percent)) Then
                                percent = CByte(percent + ResourceTable.ReadInt32(1972))

                                If Not _progressHandler Is Nothing Then
                                    _progressHandler.Invoke(percent)
                                End If
                            End If
                        Next
                        ' The whole buffer is written before the next pass starts; a cancellation
                        ' mid-pass skips both this write and the final delete.
                        WriteBytesToFile(filePath, _buffer)
                        ' A new Byte array is zero-initialised, so the next pass starts without
                        ' this pass's bytes.
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(1980)) + ResourceTable.ReadInt32(1984) - 1) {}
                        position = ResourceTable.ReadInt32(1988)

                    Case 1
                        For position = ResourceTable.ReadInt32(1992) To _sourceFile.Length - ResourceTable.ReadInt32(1996) Step ResourceTable.ReadInt32(2016)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2000))

                            Do While IsPaused
                                Application.DoEvents()
                            Loop

                            If IsCancelled Then
                                GoTo Cancelled
                            End If

                            If CInt(position) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2004) * pass) * percent)) Then
                                percent = CByte(percent + ResourceTable.ReadInt32(2012))

                                If Not _progressHandler Is Nothing Then
                                    _progressHandler.Invoke(percent)
                                End If
                            End If
                        Next
                        WriteBytesToFile(filePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2020)) + ResourceTable.ReadInt32(2024) - 1) {}
                        position = ResourceTable.ReadInt32(2028)

                    Case 2
                        ' OverwriteWithPattern gets a table value, the pass and percent, and its
                        ' Boolean result is treated as the cancel signal.
                        Dim cancelledPass3 As Boolean = OverwriteWithPattern(ResourceTable.ReadInt32(2032), CInt(pass), percent)

                        If cancelledPass3 Then
                            GoTo Cancelled
                        End If
                        ' Whatever _buffer holds after the call is what gets written to filePath.
                        WriteBytesToFile(filePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2036)) + ResourceTable.ReadInt32(2040) - 1) {}
                        position = ResourceTable.ReadInt32(2044)

                    Case 3
                        Dim cancelledPass4 As Boolean = OverwriteWithPattern(ResourceTable.ReadInt32(2048), CInt(pass), percent)

                        If cancelledPass4 Then
                            GoTo Cancelled
                        End If
                        WriteBytesToFile(filePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2052)) + ResourceTable.ReadInt32(2056) - 1) {}
                        position = ResourceTable.ReadInt32(2060)

                    Case 4
                        ' Same inline fill as case 0, driven by its own set of table values.
                        For position = ResourceTable.ReadInt32(2064) To _sourceFile.Length - ResourceTable.ReadInt32(2068) Step ResourceTable.ReadInt32(2088)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2072))

                            Do While IsPaused
                                Application.DoEvents()
                            Loop

                            If IsCancelled Then
                                GoTo Cancelled
                            End If

                            If CInt(position) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2076) * pass) * percent)) Then
                                percent = CByte(percent + ResourceTable.ReadInt32(2084))

                                If Not _progressHandler Is Nothing Then
                                    _progressHandler.Invoke(percent)
                                End If
                            End If
                        Next
                        WriteBytesToFile(filePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2092)) + ResourceTable.ReadInt32(2096) - 1) {}
                        position = ResourceTable.ReadInt32(2100)

                    Case 5
                        For position = ResourceTable.ReadInt32(2104) To _sourceFile.Length - ResourceTable.ReadInt32(2108) Step ResourceTable.ReadInt32(2128)
                            _buffer(CInt(position)) = CByte(ResourceTable.ReadInt32(2112))

                            Do While IsPaused
                                Application.DoEvents()
                            Loop

                            If IsCancelled Then
                                GoTo Cancelled
                            End If

                            If CInt(position) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2116) * pass) * percent)) Then
                                percent = CByte(percent + ResourceTable.ReadInt32(2124))

                                If Not _progressHandler Is Nothing Then
                                    _progressHandler.Invoke(percent)
                                End If
                            End If
                        Next
                        WriteBytesToFile(filePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2132)) + ResourceTable.ReadInt32(2136) - 1) {}
                        position = ResourceTable.ReadInt32(2140)

                    Case 6
                        Dim cancelledPass7 As Boolean = OverwriteWithPattern(ResourceTable.ReadInt32(2144), CInt(pass), percent)

                        If cancelledPass7 Then
                            GoTo Cancelled
                        End If
                        WriteBytesToFile(filePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2148)) + ResourceTable.ReadInt32(2152) - 1) {}
                        position = ResourceTable.ReadInt32(2156)
                End Select
            Next

            percent = CByte(ResourceTable.ReadInt32(2168))
            ' Dropping the buffer reference lets its memory be collected once the passes are done.
            _buffer = Nothing
            ' Deletion runs only after the pass loop ends without a jump; if it throws, the Catch
            ' runs _failedHandler and _completedHandler is never invoked.
            My.Computer.FileSystem.DeleteFile(filePath)

            If Not _completedHandler Is Nothing Then
                _completedHandler.Invoke()
            End If

            Application.DoEvents()
        Catch exception As Exception
            ' Exceptions from allocation, conversion, writing or deletion all end here, and the
            ' exception object is not passed to the handler.
            If Not _failedHandler Is Nothing Then
                _failedHandler.Invoke()
            End If

            ' Exit Sub keeps the failure path from falling through to the Cancelled label below.
            Exit Sub
        End Try

' Reached both by a GoTo from any pass and by normal fall-through after a successful run.
Cancelled:
        ' The flag check stops _cancelledHandler from firing after a normal completion, which also
        ' arrives at this label.
        If IsCancelled Then
            If Not _cancelledHandler Is Nothing Then
                _cancelledHandler.Invoke()
            End If

            ' Lets the UI process the cancel notification before the method returns.
            Application.DoEvents()
        End If
    End Sub

End Class
