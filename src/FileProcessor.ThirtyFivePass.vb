' Overwrites a file in a series of passes and then deletes it, reporting progress, completion,
' failure and cancellation through events. WipeFileThirtyFivePass drives a counter, bytNextByte,
' through a Do loop. On each turn the counter minus a table value picks a Select Case branch. That
' branch either calls OverwriteWithPattern or fills the shared _buffer byte by byte, then hands
' the result to WriteBytesToFile. Every offset, step, limit and fill byte is read from
' ResourceTable at run time, while the method reads _sourceFile.Length and writes into _buffer,
' both class fields.
Partial Public Class FileProcessor

    ''' <summary>
    ''' Raised with a Byte value at the start, whenever a fill loop's position lands on a progress
    ''' threshold, once at the end of the offset 9 pass, and once before each replayed pattern.
    ''' </summary>
    Public Event ProgressChanged As ProgressListener
    ''' <summary>
    ''' Raised only after every pass has run and the file has been deleted; a cancel or a True
    ''' result from OverwriteWithPattern leaves the Try before this point.
    ''' </summary>
    Public Event WipeCompleted As CompletedHandler
    ''' <summary>
    ''' Raised from the Catch block for any exception thrown inside the Try; the method returns
    ''' right after, so WipeCancelled is not raised alongside it.
    ''' </summary>
    Public Event WipeFailed As FailedHandler
    ''' <summary>
    ''' Raised after the Try ends when IsCancelled is set, which covers the Exit Try paths taken on
    ''' cancellation.
    ''' </summary>
    Public Event WipeCancelled As CancelledHandler

    ''' <summary>
    ''' Runs on the calling thread and keeps the UI alive only through Application.DoEvents, so
    ''' callers on the UI thread get reentrant message handling while it runs. Any exception inside
    ''' the Try, including an index outside _buffer, is reported through WipeFailed instead of being
    ''' thrown.
    ''' </summary>
    Public Sub WipeFileThirtyFivePass(ByVal strSelectedMsgFilePath As String)
        Try
            ' intgAction is the progress counter: it is the multiplier in each threshold formula
            ' and also the value sent with ProgressChanged.
            Dim intgAction As Byte = CByte(ResourceTable.ReadInt32(2868))
            ' bytPatternIndex picks which of three table bytes the rotating passes write next; it
            ' carries over from one position to the next and is reset from the table at the end of
            ' each rotating pass.
            Dim bytPatternIndex As Byte = CByte(ResourceTable.ReadInt32(2872))
            ' bytFillByte is the single byte written by the offset 9 pass; the passes for offsets
            ' 10 through 24 step it before filling, so those passes write differing values.
            Dim bytFillByte As Byte = CByte(ResourceTable.ReadInt32(2876))
            ' These three arrays hold copies of the rotating passes for offsets 6, 7 and 8, which
            ' offsets 25, 26 and 27 replay unchanged; until the matching earlier branch runs they
            ' stay Nothing.
            Dim bytPattern1 As Byte() = Nothing
            Dim bytPattern2 As Byte() = Nothing
            Dim bytPattern3 As Byte() = Nothing
            ' Index into _buffer; each fill branch sets it from the table before its loop and
            ' advances it by a table step.
            Dim lngPosition As Long

            ' Initial progress report; DoEvents then lets the UI process it before the first long
            ' pass starts.
            RaiseEvent ProgressChanged(CByte(ResourceTable.ReadInt32(2880)))
            Application.DoEvents()

            ' bytNextByte is the pass counter: the Select works on its difference from a table
            ' value, and the same counter scales every progress threshold and the progress value
            ' reported at the end of offset 9.
            Dim bytNextByte As Byte = CByte(ResourceTable.ReadInt32(2884))
            Do
                ' Because the branch is chosen by difference, the table base value decides which
                ' counter values reach which branch; a difference outside the labels 0 through 34
                ' matches no Case, so that turn writes nothing but the counter still advances.
                Select Case bytNextByte - ResourceTable.ReadInt32(2888)
                    Case 0, 1, 2, 3
                        ' A True result ends the whole wipe through Exit Try, skipping deletion
                        ' and WipeCompleted; only the IsCancelled check after the Try still runs.
                        If OverwriteWithPattern(ResourceTable.ReadInt32(2892), bytNextByte, intgAction) Then
                            Exit Try
                        End If
                        ' The filled buffer is written out before being replaced, so each pass
                        ' reaches the file on its own.
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        ' New Byte(n - 1) holds n zeroed elements, so the fresh buffer's length is
                        ' _sourceFile.Length minus the first table value plus the second, and no
                        ' bytes from this pass carry into the next.
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2896)) + ResourceTable.ReadInt32(2900) - 1) {}

                    Case 4
                        ' Resets the progress counter to a table value before this pass, so the
                        ' threshold formula starts over.
                        intgAction = CByte(ResourceTable.ReadInt32(2904))
                        lngPosition = ResourceTable.ReadInt32(2908)
                        ' The fill loop includes lngLastIndex itself, so that index must stay
                        ' within _buffer or the write throws and the wipe ends in WipeFailed.
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(2912)
                        ' Each iteration writes one byte, honours pause and cancel, checks the
                        ' progress threshold, and advances by a table step.
                        While lngPosition <= lngLastIndex
                            _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(2916))
                            ' Waits here while paused and yields through Application.DoEvents on every spin.
                            ' Cancel is checked only after the pause ends.
                            While IsPaused
                                Application.DoEvents()
                            End While
                            ' Exit Try jumps past the deletion to the IsCancelled check after End
                            ' Try, so a cancelled wipe leaves the partly overwritten file in place
                            ' and raises WipeCancelled.
                            If IsCancelled Then Exit Try
                            ' Progress fires only when the position equals the rounded threshold
                            ' exactly. For example, with a length of 1000, ReadDouble(2920) *
                            ' bytNextByte coming to 4 and intgAction at 3, the target is
                            ' Round(1000 / 4 * 3) = 750. If the step skips over 750, no event
                            ' fires for the rest of that pass, because the target only moves when
                            ' it is hit.
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2920) * bytNextByte) * intgAction)) Then
                                ' The incremented intgAction is both the reported value and the
                                ' next multiplier, so each hit pushes the following target further
                                ' into the file.
                                intgAction += ResourceTable.ReadInt32(2928)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(2932)
                        End While
                        lngPosition = ResourceTable.ReadInt32(2936)
                        ' As in every fill branch, the buffer is written only after the whole loop
                        ' completes, so a cancel mid-loop leaves that pass's bytes unwritten.
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2940)) + ResourceTable.ReadInt32(2944) - 1) {}

                    Case 5
                        lngPosition = ResourceTable.ReadInt32(2948)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(2952)
                        While lngPosition <= lngLastIndex
                            _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(2956))
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2960) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(2968)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(2972)
                        End While
                        lngPosition = ResourceTable.ReadInt32(2976)
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2980)) + ResourceTable.ReadInt32(2984) - 1) {}

                    Case 6
                        lngPosition = ResourceTable.ReadInt32(2988)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(2992)
                        While lngPosition <= lngLastIndex
                            ' Three-state rotation: each branch writes its table byte and sets
                            ' bytPatternIndex to the state for the next position. If the
                            ' difference falls outside 0 to 2, nothing is written and the index
                            ' does not change, leaving that position at its current value.
                            Select Case bytPatternIndex - ResourceTable.ReadInt32(2996)
                                Case 0
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3000))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3004))
                                Case 1
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3008))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3012))
                                Case 2
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3016))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3020))
                            End Select
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3024) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3032)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3036)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3040)
                        ' Resetting the rotation state makes the next rotating pass start from a
                        ' fixed state instead of wherever this one stopped.
                        bytPatternIndex = CByte(ResourceTable.ReadInt32(3044))
                        ' The copy array is sized from _buffer.Length adjusted by two table
                        ' values; CopyTo throws unless the array holds all of _buffer from the
                        ' start offset.
                        bytPattern1 = New Byte(_buffer.Length - ResourceTable.ReadInt32(3048) + ResourceTable.ReadInt32(3052) - 1) {}
                        ' The snapshot is taken before the write and before _buffer is replaced,
                        ' so offset 25 can replay exactly these bytes later in the same call.
                        _buffer.CopyTo(bytPattern1, ResourceTable.ReadInt32(3056))
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3060)) + ResourceTable.ReadInt32(3064) - 1) {}

                    Case 7
                        lngPosition = ResourceTable.ReadInt32(3068)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3072)
                        While lngPosition <= lngLastIndex
                            Select Case bytPatternIndex - ResourceTable.ReadInt32(3076)
                                Case 0
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3080))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3084))
                                Case 1
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3088))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3092))
                                Case 2
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3096))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3100))
                            End Select
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3104) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3112)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3116)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3120)
                        bytPatternIndex = CByte(ResourceTable.ReadInt32(3124))
                        ' Same snapshot as bytPattern1, here kept for replay by offset 26.
                        bytPattern2 = New Byte(_buffer.Length - ResourceTable.ReadInt32(3128) + ResourceTable.ReadInt32(3132) - 1) {}
                        _buffer.CopyTo(bytPattern2, ResourceTable.ReadInt32(3136))
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3140)) + ResourceTable.ReadInt32(3144) - 1) {}

                    Case 8
                        lngPosition = ResourceTable.ReadInt32(3148)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3152)
                        While lngPosition <= lngLastIndex
                            Select Case bytPatternIndex - ResourceTable.ReadInt32(3156)
                                Case 0
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3160))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3164))
                                Case 1
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3168))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3172))
                                Case 2
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3176))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3180))
                            End Select
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3184) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3192)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3196)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3200)
                        bytPatternIndex = CByte(ResourceTable.ReadInt32(3204))
                        ' Same snapshot again, kept for replay by offset 27.
                        bytPattern3 = New Byte(_buffer.Length - ResourceTable.ReadInt32(3208) + ResourceTable.ReadInt32(3212) - 1) {}
                        _buffer.CopyTo(bytPattern3, ResourceTable.ReadInt32(3216))
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3220)) + ResourceTable.ReadInt32(3224) - 1) {}

                    Case 9
                        lngPosition = ResourceTable.ReadInt32(3228)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3232)
                        While lngPosition <= lngLastIndex
                            ' Writes bytFillByte as it stands; only the later incremental branches
                            ' step it before filling.
                            _buffer(lngPosition) = bytFillByte
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3236) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3244)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3248)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3252)
                        ' The extra DoEvents lets pending UI work run between the fill and the
                        ' file write.
                        Application.DoEvents()
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3256)) + ResourceTable.ReadInt32(3260) - 1) {}
                        ' Reports a value derived from the counter, Round(ReadDouble(3264) *
                        ' bytNextByte), and not from intgAction.
                        RaiseEvent ProgressChanged(CByte(Math.Round(ResourceTable.ReadDouble(3264) * bytNextByte)))

                    Case 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23
                        ' bytFillByte accumulates: each turn through this branch adds the table
                        ' step to the previous fill value, so consecutive passes write different
                        ' bytes.
                        bytFillByte = bytFillByte + ResourceTable.ReadInt32(3272)
                        lngPosition = ResourceTable.ReadInt32(3276)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3280)
                        While lngPosition <= lngLastIndex
                            _buffer(lngPosition) = bytFillByte
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3284) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3292)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3296)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3300)
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3304)) + ResourceTable.ReadInt32(3308) - 1) {}

                    Case 24
                        ' Steps the fill byte once more for this last incremental pass.
                        bytFillByte = bytFillByte + ResourceTable.ReadInt32(3312)
                        lngPosition = ResourceTable.ReadInt32(3316)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3320)
                        While lngPosition <= lngLastIndex
                            _buffer(lngPosition) = bytFillByte
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3324) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3332)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3336)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3340)
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3344)) + ResourceTable.ReadInt32(3348) - 1) {}
                        ' Restores bytFillByte to a table value once the incremental series is
                        ' done.
                        bytFillByte = CByte(ResourceTable.ReadInt32(3352))

                    Case 25
                        ' Replay passes have no per-byte loop, so progress is reported once, up
                        ' front, from a table value.
                        RaiseEvent ProgressChanged(CByte(ResourceTable.ReadInt32(3356)))
                        ' Writes the bytes captured by offset 6. This relies on that branch having
                        ' run earlier in the same call, because the pattern arrays are locals that
                        ' start as Nothing.
                        WriteBytesToFile(strSelectedMsgFilePath, bytPattern1)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3360)) + ResourceTable.ReadInt32(3364) - 1) {}

                    Case 26
                        RaiseEvent ProgressChanged(CByte(ResourceTable.ReadInt32(3368)))
                        WriteBytesToFile(strSelectedMsgFilePath, bytPattern2)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3372)) + ResourceTable.ReadInt32(3376) - 1) {}

                    Case 27
                        RaiseEvent ProgressChanged(CByte(ResourceTable.ReadInt32(3380)))
                        WriteBytesToFile(strSelectedMsgFilePath, bytPattern3)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3384)) + ResourceTable.ReadInt32(3388) - 1) {}

                    Case 28
                        ' Resets the progress counter before this rotating pass, as offset 4 does;
                        ' the rotating passes that follow keep counting from it.
                        intgAction = CByte(ResourceTable.ReadInt32(3392))
                        lngPosition = ResourceTable.ReadInt32(3396)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3400)
                        While lngPosition <= lngLastIndex
                            ' Same rotation as offsets 6 to 8, but these passes are only written
                            ' to the file, not saved for replay.
                            Select Case bytPatternIndex - ResourceTable.ReadInt32(3404)
                                Case 0
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3408))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3412))
                                Case 1
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3416))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3420))
                                Case 2
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3424))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3428))
                            End Select
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3432) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3440)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3444)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3448)
                        ' Resets the rotation state for the next pass, matching the reset after
                        ' offsets 6 to 8.
                        bytPatternIndex = CByte(ResourceTable.ReadInt32(3452))
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3456)) + ResourceTable.ReadInt32(3460) - 1) {}

                    Case 29
                        lngPosition = ResourceTable.ReadInt32(3464)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3468)
                        While lngPosition <= lngLastIndex
                            Select Case bytPatternIndex - ResourceTable.ReadInt32(3472)
                                Case 0
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3476))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3480))
                                Case 1
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3484))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3488))
                                Case 2
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3492))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3496))
                            End Select
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3500) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3508)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3512)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3516)
                        bytPatternIndex = CByte(ResourceTable.ReadInt32(3520))
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3524)) + ResourceTable.ReadInt32(3528) - 1) {}

                    Case 30
                        lngPosition = ResourceTable.ReadInt32(3532)
                        Dim lngLastIndex As Long = _sourceFile.Length - ResourceTable.ReadInt32(3536)
                        While lngPosition <= lngLastIndex
                            Select Case bytPatternIndex - ResourceTable.ReadInt32(3540)
                                Case 0
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3544))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3548))
                                Case 1
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3552))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3556))
                                Case 2
                                    _buffer(lngPosition) = CByte(ResourceTable.ReadInt32(3560))
                                    bytPatternIndex = CByte(ResourceTable.ReadInt32(3564))
                            End Select
                            While IsPaused
                                Application.DoEvents()
                            End While
                            If IsCancelled Then Exit Try
                            If CInt(lngPosition) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(3568) * bytNextByte) * intgAction)) Then
                                intgAction += ResourceTable.ReadInt32(3576)
                                RaiseEvent ProgressChanged(intgAction)
                            End If
                            lngPosition = lngPosition + ResourceTable.ReadInt32(3580)
                        End While
                        lngPosition = ResourceTable.ReadInt32(3584)
                        bytPatternIndex = CByte(ResourceTable.ReadInt32(3588))
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                        _buffer = New Byte(CInt(_sourceFile.Length - ResourceTable.ReadInt32(3592)) + ResourceTable.ReadInt32(3596) - 1) {}

                    Case 31, 32, 33, 34
                        ' Same delegated overwrite as offsets 0 to 3; a True result ends the wipe
                        ' without deleting the file.
                        If OverwriteWithPattern(ResourceTable.ReadInt32(3600), bytNextByte, intgAction) Then
                            Exit Try
                        End If
                        ' Unlike the other branches, this one does not reallocate _buffer, so the
                        ' next turn here passes the same array on.
                        WriteBytesToFile(strSelectedMsgFilePath, _buffer)
                End Select
                ' Advances the counter by a table step; the Loop While test after this body
                ' compares it with a table limit, so the body always runs at least once.
                bytNextByte = bytNextByte + ResourceTable.ReadInt32(3604)
            Loop While bytNextByte <= ResourceTable.ReadInt32(3608)
            intgAction = CByte(ResourceTable.ReadInt32(3612))
            ' Releases the buffer and the three pattern copies before deletion, dropping the
            ' references to the last written bytes.
            _buffer = Nothing
            bytPattern1 = Nothing
            bytPattern2 = Nothing
            bytPattern3 = Nothing

            ' Reached only when no pass exited early; an exception from the delete still goes to
            ' the Catch and raises WipeFailed.
            My.Computer.FileSystem.DeleteFile(strSelectedMsgFilePath)
            Application.DoEvents()
            ' Completion is raised after deletion, so handlers can count on the file no longer
            ' being at that path.
            RaiseEvent WipeCompleted()
        Catch ex As Exception
            ' Exit Sub skips the IsCancelled check below, so a failure never also reports
            ' cancellation.
            RaiseEvent WipeFailed()
            Exit Sub
        End Try
        ' Reached on both the completed path and the Exit Try paths, so this check alone decides
        ' whether WipeCancelled follows.
        If IsCancelled Then
            RaiseEvent WipeCancelled()
            Application.DoEvents()
        End If
    End Sub

End Class
