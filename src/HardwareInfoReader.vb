' Reads disk and volume details from WMI once, in the constructor, and exposes them as read-only
' properties. The constructor queries Win32_DiskDrive and Win32_LogicalDisk and copies chosen
' values into string fields. The properties only return those stored values and never query again.
' Each loop overwrites the same fields, so the values describe only the last disk and last logical
' disk enumerated, and the Primary and Secondary groups may refer to unrelated devices.
Imports System.Management

Public Class HardwareInfoReader

    Dim diskSearcher As ManagementObjectSearcher
    Dim volumeSearcher As ManagementObjectSearcher
    ''' <summary>
    ''' Loop variable shared by both For Each loops; after construction it still refers to the last
    ''' logical disk returned.
    ''' </summary>
    Dim managementItem As ManagementObject
    Dim diskName As String
    Dim volumeName As String
    Dim volumeSerialNumber As String
    Dim diskModel As String
    Dim diskSignature As String
    Dim driveType As String
    Dim volumeStatus As String
    Dim partitionCount As String

    Sub New()

        diskSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        volumeSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_LogicalDisk")

        ' Each disk overwrites the four disk fields, so with two disks only the second one's
        ' values survive; with no disks they stay Nothing.
        For Each managementItem In diskSearcher.Get
            ' A missing property value makes ToString throw, and the constructor does not catch
            ' it. The signature is empty on GPT disks, so CStr reads it as Nothing.
            diskModel = managementItem("model").ToString
            diskSignature = CStr(managementItem("signature"))
            diskName = managementItem("Name").ToString
            partitionCount = managementItem("NumberOfPartitions").ToString
        Next

        ' With drives C: and D: enumerated in that order, the fields end up describing D:; with
        ' none they stay Nothing.
        For Each managementItem In volumeSearcher.Get()
            ' A drive with no media has no volume name or serial; CStr keeps them Nothing.
            volumeName = CStr(managementItem("VolumeName"))
            volumeSerialNumber = CStr(managementItem("VolumeSerialNumber"))
            driveType = managementItem("DriveType").ToString
            ' The property name comes from string table entry 4163; ToString still throws if its
            ' value is Nothing.
            volumeStatus = managementItem(StringTable.ReadString(4163)).ToString
        Next

    End Sub

    ''' <summary>
    ''' Every property returns a value fixed at construction, so reads never refresh the WMI data;
    ''' the Catch reports with this instance, then rethrows unchanged.
    ''' </summary>
    Public ReadOnly Property PrimaryIdentifier
        Get
            Try
                Return diskName
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try

        End Get
    End Property
    Public ReadOnly Property SecondaryCaption
        Get
            Try
                Return volumeName
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try
        End Get
    End Property
    Public ReadOnly Property SecondaryDescription
        Get
            Try
                Return volumeSerialNumber
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try
        End Get
    End Property
    Public ReadOnly Property PrimaryCaption
        Get
            Try
                Return diskModel
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try
        End Get
    End Property
    Public ReadOnly Property PrimaryDescription
        Get
            Try
                Return diskSignature
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Holds the WMI DriveType number as text, not a decoded name.
    ''' </summary>
    Public ReadOnly Property SecondaryIdentifier
        Get
            Try
                Return driveType
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try
        End Get
    End Property
    Public ReadOnly Property SecondaryStatus
        Get
            Try
                Return volumeStatus
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw
            End Try
        End Get
    End Property
    Public ReadOnly Property PrimaryStatus
        Get
            Try
                Return partitionCount
            Catch ex As Exception
                ErrorReporter.ReportMember(ex, Me, Nothing)
                Throw

            End Try
        End Get
    End Property
End Class
