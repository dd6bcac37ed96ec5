''' <summary>
''' Holds the byte array passed to its constructor, keeping that reference.
''' </summary>
Friend Class ResourceBlob
    Friend _data() As Byte
    Friend Sub New(ByVal data() As Byte)
        Me._data = data
    End Sub
End Class
