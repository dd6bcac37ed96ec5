' Derives a machine key from the WMI baseboard serial number and processor ID, and checks it
' against the licence ID held by the base dialog. ResolveKeyBytes reads both identifiers and packs
' them into one length-prefixed buffer with CombineWithLengths. IsKeyValid unpacks both that
' buffer and LICENCE_ID with SplitLengthPrefixed and compares the halves with ArraysEqual. When
' the hardware read or the unpacking fails, control falls back to the base class's ResolveKeyBytes
' or IsKeyValid.
Imports System.Management
Imports System.Text

Public Class HardwareKeyProvider : Inherits KeyPromptDialog

    Friend _cachedSource As Object

    Public Overrides Function ResolveKeyBytes() As Byte()
        Try
            Dim hardwareId As Byte() = Nothing
            Try
                ' Any failure here leaves hardwareId Nothing, so the base key is used instead.
                ' This covers a board read error and also a length above 255, which overflows the
                ' Byte cast in CombineWithLengths.
                hardwareId = CombineWithLengths(ReadBoardSerial(), ReadProcessorSerial())
            Catch ex As Exception
            End Try
            If hardwareId Is Nothing OrElse hardwareId.Length = 0 Then
                hardwareId = MyBase.ResolveKeyBytes
            End If
            Return hardwareId
        Catch
            Throw
        End Try
    End Function
    Public Overrides Function IsKeyValid() As Boolean
        Try
            Try
                Dim licId As Byte() = LICENCE_ID
                Dim hwId As Byte() = ResolveKeyBytes()
                Dim licStart As Byte() = Nothing
                Dim licEnd As Byte() = Nothing
                Dim hwStart As Byte() = Nothing
                Dim hwEnd As Byte() = Nothing
                ' And, unlike AndAlso, always runs both splits. If either input is malformed, the
                ' check falls through to the base result.
                If SplitLengthPrefixed(licId, licStart, licEnd) And SplitLengthPrefixed(hwId, hwStart, hwEnd) Then
                    ' A match on either half is enough, so a licence still validates after one of
                    ' the two hardware components changes.
                    If ArraysEqual(licStart, hwStart) Or ArraysEqual(licEnd, hwEnd) Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Catch ex As Exception
            End Try
            Return MyBase.IsKeyValid()
        Catch e As Exception
            Throw
        End Try
    End Function

    Protected Shared Function ReadBoardSerial() As Byte()
        Try
            Dim mc As ManagementClass = New ManagementClass("Win32_BaseBoard")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            Dim id As String = Nothing
            For Each mo As ManagementObject In moc
                id = mo.Properties("SerialNumber").Value.ToString()
                ' The first serial longer than two characters is returned as ASCII bytes. If there
                ' is none, the nine-byte zero array below is returned instead.
                If id IsNot Nothing And id.Length > 2 Then
                    Dim result As Byte() = Encoding.ASCII.GetBytes(id)
                    Return result
                End If
            Next
            Return New Byte(8) {}
        Catch
            Throw
        End Try
    End Function

    Protected Shared Function ReadProcessorSerial() As Byte()
        Try
            ' Unlike ReadBoardSerial, WMI errors here are swallowed and yield the nine zero bytes
            ' rather than propagating.
            Try
                Dim mc As ManagementClass = New ManagementClass("Win32_Processor")
                Dim moc As ManagementObjectCollection = mc.GetInstances()
                Dim id As String = Nothing
                For Each mo As ManagementObject In moc
                    id = mo.Properties("ProcessorId").Value.ToString()
                    If id IsNot Nothing And id.Length > 2 Then
                        Dim result As Byte() = Encoding.ASCII.GetBytes(id)
                        Return result
                    End If
                Next
            Catch ex As Exception
            End Try
            Return New Byte(8) {}
        Catch
            Throw
        End Try
    End Function

    Public Shared Function CombineWithLengths(cpuId As Byte(), baseboardId As Byte()) As Byte()
        Try
            ' The layout is [len A][A bytes][len B][B bytes] followed by two trailing zero bytes.
            ' For example, 3-byte and 2-byte inputs give a 9-byte array.
            Dim result As Byte() = New Byte(cpuId.Length + baseboardId.Length + 2 + 2 - 1) {}

            result(0) = CType(cpuId.Length, Byte)
            Buffer.BlockCopy(cpuId, 0, result, 1, cpuId.Length)
            result(cpuId.Length + 1) = CType(baseboardId.Length, Byte)
            Buffer.BlockCopy(baseboardId, 0, result, cpuId.Length + 2, baseboardId.Length)
            Return result
        Catch
            Throw
        End Try
    End Function


    Public Shared Function ArraysEqual(key1 As Byte(), key2 As Byte()) As Boolean
        Try
            Try
                ' Differing lengths mean unequal. A null argument throws inside the inner Try and
                ' is reported as False.
                If key1.Length <> key2.Length Then
                    Return False
                End If

                For i As Integer = 0 To key1.Length - 1
                    If key1(i) <> key2(i) Then
                        Return False
                    End If
                Next

                Return True
            Catch ex As Exception
            End Try
            Return False
        Catch
            Throw
        End Try
    End Function

    Public Shared Function SplitLengthPrefixed(key As Byte(), ByRef cpuId As Byte(), ByRef baseboardId As Byte()) As Boolean
        Try
            cpuId = Nothing
            baseboardId = Nothing
            Try
                ' Reverses CombineWithLengths and ignores any trailing bytes. For example,
                ' {3,a,b,c,2,d,e} yields {a,b,c} and {d,e}. Any out-of-range read throws and lands
                ' in the Catch, which returns False with both outputs set to Nothing.
                Dim cpuIdLength As Byte = key(0)
                cpuId = New Byte(cpuIdLength - 1) {}
                Buffer.BlockCopy(key, 1, cpuId, 0, cpuIdLength)
                Dim baseboardIdLength As Byte = key(cpuIdLength + 1)
                baseboardId = New Byte(baseboardIdLength - 1) {}
                Buffer.BlockCopy(key, cpuIdLength + 2, baseboardId, 0, baseboardIdLength)
                Return True
            Catch
                cpuId = Nothing
                baseboardId = Nothing
                Return False
            End Try
        Catch
            Throw
        End Try
    End Function


End Class
