Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic.CompilerServices

' Helpers shared by MainForm2 and KeyGenerationForm, and the small types other files use.

Friend NotInheritable Class ServiceHolder060
    Friend Shared Function Run(ByVal prompt As Object, ByVal buttons As MsgBoxStyle, ByVal title As Object) As MsgBoxResult
        Return MsgBox(prompt, buttons, title)
    End Function
End Class

Friend NotInheritable Class ServiceHolder133
    Friend Shared Sub Invoke(ByVal ex As Exception)
        ProjectData.SetProjectError(ex)
    End Sub
End Class

Friend NotInheritable Class SingletonHolder922
    Friend Shared Sub Invoke()
        ProjectData.ClearProjectError()
    End Sub
End Class

Friend NotInheritable Class SingletonHolder47
    Friend Shared Function Invoke(ByVal ex As Exception) As String
        Return ex.Message
    End Function
End Class

Friend NotInheritable Class ServiceHolder055
    Friend Shared Function Invoke(ByVal control As Control) As String
        Return control.Text
    End Function
End Class

Friend NotInheritable Class JadeReed
    Friend Shared Sub Invoke(ByVal control As Control, ByVal color As Color)
        control.BackColor = color
    End Sub
End Class

Friend NotInheritable Class MeterHolder
    Friend Shared Function Invoke(ByVal path1 As String, ByVal path2 As String) As String
        Return Path.Combine(path1, path2)
    End Function
End Class

Friend NotInheritable Class TextEncoder
    Friend Shared Function Invoke(ByVal text As String) As String
        Return Trim(text)
    End Function
End Class

Friend NotInheritable Class SingletonHolder432
    Friend Shared Function Invoke(ByVal path As String, ByVal password As String) As DidiSoft.Pgp.KeyStore
        Return New DidiSoft.Pgp.KeyStore(path, password)
    End Function
End Class

Friend NotInheritable Class SingletonHolder022
    Friend Shared Function CreateHashtable() As Hashtable
        Return New Hashtable()
    End Function
End Class

Friend NotInheritable Class CollectionHelper
    Friend Shared Function GetCount(ByVal table As Hashtable) As Integer
        Return table.Count
    End Function
End Class

Friend NotInheritable Class NativeMethods
    Friend Declare Auto Function CreateSemaphore Lib "kernel32.dll" (ByVal lpSemaphoreAttributes As IntPtr, ByVal lInitialCount As Integer, ByVal lMaximumCount As Integer, ByVal lpName As String) As IntPtr
    Friend Declare Function ReleaseSemaphore Lib "kernel32.dll" (ByVal hSemaphore As IntPtr, ByVal lReleaseCount As Integer, ByRef lpPreviousCount As Integer) As Boolean
End Class

Friend NotInheritable Class ProviderHolder
    Friend Shared Sub Assign(ByVal waitHandle As WaitHandle, ByVal handle As IntPtr)
        waitHandle.Handle = handle
    End Sub
End Class

Friend NotInheritable Class WriterHolder
    Friend Shared Function Fetch(ByVal waitHandle As WaitHandle) As IntPtr
        Return waitHandle.Handle
    End Function
End Class

Friend NotInheritable Class KilnStone
    Friend Shared Function Create() As Exception
        Return New System.ComponentModel.Win32Exception()
    End Function
End Class

Friend Structure BoolProbe
    Public Enabled As Boolean
End Structure

Friend Class SecureRandomBase
    Private ReadOnly _rng As System.Security.Cryptography.RNGCryptoServiceProvider
    Private ReadOnly _seedSize As Integer

    Friend Sub New(ByVal rng As System.Security.Cryptography.RNGCryptoServiceProvider, ByVal seedSize As Integer)
        _rng = rng
        _seedSize = seedSize
    End Sub
End Class

Friend Class RandomSettings
End Class

Friend Class Pair
End Class

Friend Structure NativeAttributeBlock
    Public Value As UInt32
End Structure

Friend Structure NativeDisplayBlock
    Public Value As UInt32
End Structure

Friend Structure NativeStateBlock
    Public Value As UInt32
End Structure

Friend Class TextBoxFactoryType
    Inherits Form
End Class
