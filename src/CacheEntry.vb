''' <summary>
''' Holds one cached item: its key, payload text, creation and expiry times, and an optional
''' metadata table. The constructor sets the key and times, while the payload is assigned through
''' its Friend field. Each public property reads a field inside a Try that hands any exception and
''' this entry to ErrorReporter.Report, then rethrows it. Metadata creates its table on first read,
''' but HasMetadata reads the field directly and so never creates it.
''' </summary>
Friend Class CacheEntry
    Friend PayloadText As String
    Friend CreatedTime As DateTime
    Friend ExpiryTime As DateTime
    Friend KeyText As String
    ''' <summary>
    ''' Stays Nothing until Metadata is first read, so HasMetadata can tell an untouched table from
    ''' an empty one.
    ''' </summary>
    Friend MetadataTable As Hashtable

    ''' <summary>
    ''' PayloadText is not set here and stays Nothing until it is assigned through the Friend field.
    ''' </summary>
    Sub New(ByVal entryKey As String, ByVal createdAt As DateTime, ByVal expiresAt As DateTime)
        Me.KeyText = entryKey
        Me.CreatedTime = createdAt
        Me.ExpiryTime = expiresAt
    End Sub

    Public ReadOnly Property Payload As String
        Get
            Try
                Return PayloadText
            Catch ex As Exception
                ErrorReporter.Report(ex, Me)
                Throw
            End Try
        End Get
    End Property

    Public ReadOnly Property Created As DateTime
        Get
            Try
                Return CreatedTime
            Catch ex As Exception
                ErrorReporter.Report(ex, Me)
                Throw
            End Try
        End Get
    End Property

    Public ReadOnly Property Expiry As DateTime
        Get
            Try
                Return ExpiryTime
            Catch ex As Exception
                ErrorReporter.Report(ex, Me)
                Throw
            End Try
        End Get
    End Property

    Public ReadOnly Property Key As String
        Get
            Try
                Return KeyText
            Catch ex As Exception
                ErrorReporter.Report(ex, Me)
                Throw
            End Try
        End Get
    End Property

    Public ReadOnly Property Metadata As IDictionary
        Get
            Try
                ' Any read of Metadata, even one that only inspects it, leaves a non-Nothing table
                ' behind.
                If MetadataTable Is Nothing Then
                    MetadataTable = New Hashtable()
                End If

                Return MetadataTable
            Catch ex As Exception
                ErrorReporter.Report(ex, Me)
                Throw
            End Try
        End Get
    End Property

    Friend ReadOnly Property HasMetadata As Boolean
        Get
            Try
                If MetadataTable IsNot Nothing Then
                    ' The count is compared against a value read from ResourceTable, not a
                    ' literal, so the result depends on that stored value.
                    Return MetadataTable.Count > ResourceTable.ReadInt32(40824)
                End If

                ' When no table exists yet, the answer depends only on whether the ResourceTable
                ' value is nonzero.
                Return ResourceTable.ReadInt32(40828) <> 0
            Catch ex As Exception
                ErrorReporter.Report(ex, Me)
                Throw
            End Try
        End Get
    End Property
End Class
