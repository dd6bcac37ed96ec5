' Overwrites a file in a series of passes and then deletes it, reporting progress, completion,
' cancellation or failure through optional handler delegates. Loop bounds, fill bytes and progress
' steps are read from ResourceTable at fixed offsets, so the pass layout lives in that table
' rather than in the code. Each pass fills the shared _buffer, either with one byte value in a
' loop or through OverwriteWithPattern, hands it to WriteBytesToFile, then allocates a fresh
' buffer for the next pass. Between bytes the loops poll IsPaused and IsCancelled and pump
' Application.DoEvents to keep the UI responsive.
Partial Public Class FileProcessor
    Sub WipeFileSevenPassRandom(ByVal fileName As String)
        Try
            Dim i, j As Long
            ' ReDim without Preserve allocates a new zero-filled array sized from
            ' _sourceFile.Length. A length beyond Integer range makes CInt throw, which lands in
            ' the Catch.
            ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2172)) + ResourceTable.ReadInt32(2176) - 1)
            Dim prct As Byte = CByte(ResourceTable.ReadInt32(2180))
            j = ResourceTable.ReadInt32(2184)
            If _progressHandler IsNot Nothing Then
                _progressHandler.Invoke(CByte(ResourceTable.ReadInt32(2188)))
            End If
            Application.DoEvents()
            ' Each value of i is one pass. The If below keeps i inside a window, and the Select
            ' maps it onto cases 0 through 6, so values outside that window do nothing.
            For i = ResourceTable.ReadInt32(2192) To ResourceTable.ReadInt32(2372) Step ResourceTable.ReadInt32(2368)
                If i <= ResourceTable.ReadInt32(2196) AndAlso i >= ResourceTable.ReadInt32(2200) Then
                    Select Case CInt(i - ResourceTable.ReadInt32(2204))
                        Case 0
                            ' A single-value pass sets every index in the loop range to the same
                            ' table-supplied byte.
                            For j = ResourceTable.ReadInt32(2208) To _sourceFile.Length - ResourceTable.ReadInt32(2212) Step ResourceTable.ReadInt32(2232)
                                _buffer(CInt(j)) = CByte(ResourceTable.ReadInt32(2216))
                                Do While IsPaused : Application.DoEvents() : Loop
                                ' Exit Try skips deletion and the completion call and jumps to the
                                ' IsCancelled check after End Try. The partially overwritten file
                                ' stays in place.
                                If IsCancelled Then Exit Try
                                ' Progress fires when j reaches the rounded position Length / (d *
                                ' i) * prct, where d is a table double. For example, with Length
                                ' 1000, d * i = 10 and prct 2, it fires at j = 200. CByte throws
                                ' if prct grows past 255.
                                If CInt(j) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2220) * i) * prct)) Then
                                    prct = CByte(prct + ResourceTable.ReadInt32(2228))
                                    If _progressHandler IsNot Nothing Then : _progressHandler.Invoke(prct) : End If
                                End If
                            Next j
                            ' The whole buffer is written before it is replaced, so passes reach
                            ' the file one after another.
                            WriteBytesToFile(fileName, _buffer)
                            ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2236)) + ResourceTable.ReadInt32(2240) - 1)
                            j = ResourceTable.ReadInt32(2244)
                        Case 1
                            For j = ResourceTable.ReadInt32(2248) To _sourceFile.Length - ResourceTable.ReadInt32(2252) Step ResourceTable.ReadInt32(2272)
                                _buffer(CInt(j)) = CByte(ResourceTable.ReadInt32(2256))
                                Do While IsPaused : Application.DoEvents() : Loop
                                If IsCancelled Then Exit Try
                                If CInt(j) = CInt(Math.Round(_sourceFile.Length / (ResourceTable.ReadDouble(2260) * i) * prct)) Then
                                    prct = CByte(prct + ResourceTable.ReadInt32(2268))
                                    If _progressHandler IsNot Nothing Then : _progressHandler.Invoke(prct) : End If
                                End If
                            Next j
                            WriteBytesToFile(fileName, _buffer)
                            ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2276)) + ResourceTable.ReadInt32(2280) - 1)
                            j = ResourceTable.ReadInt32(2284)
                        Case 2
                            ' A True result leaves the Try block without writing this pass. On
                            ' False, whatever the call left in the _buffer field is what reaches
                            ' the file.
                            If Not OverwriteWithPattern(ResourceTable.ReadInt32(2288), CInt(i), prct) Then
                                WriteBytesToFile(fileName, _buffer)
                                ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2292)) + ResourceTable.ReadInt32(2296) - 1)
                                j = ResourceTable.ReadInt32(2300)
                            Else : Exit Try
                            End If
                        Case 3
                            If Not OverwriteWithPattern(ResourceTable.ReadInt32(2304), CInt(i), prct) Then
                                WriteBytesToFile(fileName, _buffer)
                                ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2308)) + ResourceTable.ReadInt32(2312) - 1)
                                j = ResourceTable.ReadInt32(2316)
                            Else : Exit Try
                            End If
                        Case 4
                            If Not OverwriteWithPattern(ResourceTable.ReadInt32(2320), CInt(i), prct) Then
                                WriteBytesToFile(fileName, _buffer)
                                ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2324)) + ResourceTable.ReadInt32(2328) - 1)
                                j = ResourceTable.ReadInt32(2332)
                            Else : Exit Try
                            End If
                        Case 5
                            If Not OverwriteWithPattern(ResourceTable.ReadInt32(2336), CInt(i), prct) Then
                                WriteBytesToFile(fileName, _buffer)
                                ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2340)) + ResourceTable.ReadInt32(2344) - 1)
                                j = ResourceTable.ReadInt32(2348)
                            Else : Exit Try
                            End If
                        Case 6
                            If Not OverwriteWithPattern(ResourceTable.ReadInt32(2352), CInt(i), prct) Then
                                WriteBytesToFile(fileName, _buffer)
                                ReDim _buffer(CInt(_sourceFile.Length - ResourceTable.ReadInt32(2356)) + ResourceTable.ReadInt32(2360) - 1)
                                j = ResourceTable.ReadInt32(2364)
                            Else : Exit Try
                            End If
                    End Select
                End If
            Next i
            ' Dropping the buffer reference before deleting lets the large array be collected.
            prct = CByte(ResourceTable.ReadInt32(2376)) : _buffer = Nothing
            ' Deletion is reached only when the pass loop finishes without an Exit Try.
            My.Computer.FileSystem.DeleteFile(fileName)
            If _completedHandler IsNot Nothing Then : _completedHandler.Invoke() : End If
            Application.DoEvents()
        Catch ex As Exception
            ' Exit Sub here skips the cancellation handler below, so a failure is reported only
            ' through _failedHandler.
            If _failedHandler IsNot Nothing Then : _failedHandler.Invoke() : End If
            Exit Sub
        End Try
        ' This is reached after any Exit Try. If IsCancelled is False here, for instance after
        ' OverwriteWithPattern returned True, the method ends with no handler called.
        If IsCancelled Then
            If _cancelledHandler IsNot Nothing Then : _cancelledHandler.Invoke() : End If
            Application.DoEvents()
            Return
        End If
    End Sub

End Class
