Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Over-writing delete of a single file, as MainForm's over-wipe button uses it.
''' </summary>
Friend NotInheritable Class FileWiper

    ''' <summary>
    ''' The file's last write time as text, or an empty string when there is no such file.
    ''' </summary>
    Friend Shared Function GetDateChanged(ByVal path As String) As String
        If Not File.Exists(path) Then
            Return String.Empty
        End If
        Return File.GetLastWriteTime(path).ToString()
    End Function

    ''' <summary>
    ''' Overwrites the whole file with random bytes passes times, each pass flushed to disk, then
    ''' deletes it. An I/O or access error ends the wipe quietly and leaves the file in place, so
    ''' the caller sees it still there and reports the failure.
    ''' </summary>
    Friend Shared Sub OverWipe(ByVal path As String, ByVal passes As Integer)
        Dim buffer(65535) As Byte
        Try
            Using rng As New RNGCryptoServiceProvider()
                For pass As Integer = 1 To passes
                    Using stream As New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.None)
                        Dim remaining As Long = stream.Length
                        While remaining > 0
                            Dim count As Integer = CInt(Math.Min(remaining, buffer.Length))
                            rng.GetBytes(buffer)
                            stream.Write(buffer, 0, count)
                            remaining -= count
                        End While
                        stream.Flush(True)
                    End Using
                Next
            End Using
            File.Delete(path)
        Catch ex As IOException
        Catch ex As UnauthorizedAccessException
        End Try
    End Sub

End Class
