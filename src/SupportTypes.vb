' The native calls and small types other files use.

Friend NotInheritable Class NativeMethods
    Friend Declare Auto Function CreateSemaphore Lib "kernel32.dll" (ByVal lpSemaphoreAttributes As IntPtr, ByVal lInitialCount As Integer, ByVal lMaximumCount As Integer, ByVal lpName As String) As IntPtr
    Friend Declare Function ReleaseSemaphore Lib "kernel32.dll" (ByVal hSemaphore As IntPtr, ByVal lReleaseCount As Integer, ByRef lpPreviousCount As Integer) As Boolean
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
