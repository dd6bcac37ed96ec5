''' <summary>
''' The shared constructor loads a decoded byte table once from an embedded resource, whose name is
''' decoded from Base64 text as UTF-8. The typed readers convert bytes at a given offset with
''' BitConverter, so each offset must point at a value's first byte. ReadBytesInto first reads a
''' length prefix: a clear top bit means one byte, bits 10 mean 14 bits over two bytes, and
''' otherwise 30 bits over four. For example, 0x81 0x02 gives 258 bytes, copied into the target from
''' index 0, and a zero length copies nothing.
''' </summary>
Friend Class ResourceTable

    Friend Shared ReadOnly _data() As Byte
    Friend ReadOnly _dataLength As Integer

    Shared Sub New()
        If _data Is Nothing Then
            Dim rn As String = "c3NlcyU="
            Dim dt As Byte() = Convert.FromBase64String(rn)
            rn = Text.Encoding.UTF8.GetString(dt, 0, dt.Length)
            Dim s As IO.Stream = Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(rn)
            _data = ResourceDecoder.Decode(CLng(&H61), s)
        End If
    End Sub

    Friend Shared Function ReadInt32(ByVal l As Integer) As Integer
        Return BitConverter.ToInt32(_data, l)
    End Function

    Friend Shared Function ReadInt64(ByVal l As Integer) As Long
        Return BitConverter.ToInt64(_data, l)
    End Function

    Friend Shared Function ReadSingle(ByVal l As Integer) As Single
        Return BitConverter.ToSingle(_data, l)
    End Function

    Friend Shared Function ReadDouble(ByVal l As Integer) As Double
        Return BitConverter.ToDouble(_data, l)
    End Function

    Friend Shared Sub ReadBytesInto(ByVal i As Array, ByVal l As Integer)

        Dim c As Integer = 0
        If (_data(l) And &H80) = 0 Then

            c = _data(l)
            l += 1

        ElseIf (_data(l) And &H40) = 0 Then

            c = (_data(l) And &H7F) << 8
            c = c Or _data(l + 1)
            l += 2

        Else

            c = (_data(l) And &H3F) << 24
            c = c Or (CInt(_data(l + 1)) << 16)
            c = c Or (CInt(_data(l + 2)) << 8)
            c = c Or _data(l + 3)
            l += 4

        End If

        If (c <= 0) Then
            Return
        End If

        Buffer.BlockCopy(_data, l, i, 0, c)

    End Sub

End Class
