''' <summary>
''' Loads a second decoded table from an embedded resource in the same way, and returns strings by
''' offset. The same one-, two- or four-byte prefix used by ResourceTable gives a byte count, not a
''' character count. Those bytes are decoded as UTF-16 and the result is interned, so repeated reads
''' return the same instance. A zero length returns String.Empty.
''' </summary>
Friend Class StringTable

    Friend Shared ReadOnly _data() As Byte

    Shared Sub New()
        If _data Is Nothing Then
            Dim rn As String = "c3NlcyQ="
            Dim dt As Byte() = Convert.FromBase64String(rn)
            rn = Text.Encoding.UTF8.GetString(dt, 0, dt.Length)
            Dim s As IO.Stream = Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(rn)
            _data = ResourceDecoder.Decode(CLng(&H61), s)
        End If
    End Sub

    Friend Shared Function ReadString(ByVal l As Integer) As String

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
            Return String.Empty
        End If

        Dim v As String = Text.Encoding.Unicode.GetString(_data, l, c)
        Return String.Intern(v)

    End Function

End Class
