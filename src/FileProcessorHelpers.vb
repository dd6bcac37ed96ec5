Imports System.IO
Imports Microsoft.VisualBasic.Devices
Imports Microsoft.VisualBasic.MyServices

' Small helpers the FileProcessor wipe passes call.

Friend NotInheritable Class ToolbarHolder
    Friend Shared Function Invoke(ByVal file As FileInfo) As Long
        Return file.Length
    End Function
End Class

Friend NotInheritable Class ProgressNotifier
    Friend Shared Sub Invoke(ByVal handler As FileProcessor.ProgressListener, ByVal progress As Byte)
        handler(progress)
    End Sub
End Class

Friend NotInheritable Class Pacer
    Friend Shared Sub Run()
        Application.DoEvents()
    End Sub
End Class

Friend NotInheritable Class AppAccessors
    Friend Shared ReadOnly Property Computer() As Computer
        Get
            Return My.Computer
        End Get
    End Property
End Class

Friend NotInheritable Class ConverterHolder
    Friend Shared Function Invoke(ByVal computer As Computer) As FileSystemProxy
        Return computer.FileSystem
    End Function
End Class

Friend NotInheritable Class GatewayResolver
    Friend Shared Sub Invoke(ByVal fileSystem As FileSystemProxy, ByVal path As String)
        fileSystem.DeleteFile(path)
    End Sub
End Class

Friend NotInheritable Class KilnGate
    Friend Shared Sub Invoke(ByVal handler As FileProcessor.OutputStream)
        handler()
    End Sub
End Class

Friend NotInheritable Class SingletonHolder312
    Friend Shared Sub Invoke(ByVal handler As FileProcessor.ErrorContext)
        handler()
    End Sub
End Class

Friend NotInheritable Class ServiceHolder008
    Friend Shared Sub Invoke(ByVal handler As FileProcessor.InputReader)
        handler()
    End Sub
End Class

Friend NotInheritable Class DeltaSink
    Friend Shared Function Execute(ByVal value As Double) As Double
        Return Math.Round(value)
    End Function
End Class

Friend NotInheritable Class CursorChannel
    Friend Shared Sub Invoke(ByVal source As Byte(), ByVal target As Byte(), ByVal index As Integer)
        source.CopyTo(target, index)
    End Sub
End Class
