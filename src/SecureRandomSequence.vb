' Pairs a settings object and a size with the generator and seed size handed to SecureRandomBase;
' both are set once in the constructor and only exposed read-only.
Imports System.Security.Cryptography
Friend Class SecureRandomSequence : Inherits SecureRandomBase
    Private ReadOnly _settings As RandomSettings
    Private ReadOnly _size As Integer

    Friend Sub New(ByVal settings As RandomSettings, ByVal rng As System.Security.Cryptography.RNGCryptoServiceProvider, ByVal seedSize As Integer, ByVal size As Integer)
        ' The base receives the generator and seed size before either field here is assigned.
        MyBase.New(rng, seedSize)
        Me._settings = settings
        Me._size = size
    End Sub

    Friend ReadOnly Property Settings() As RandomSettings
        Get
            Return _settings
        End Get
    End Property

    Friend ReadOnly Property Size() As Integer
        Get
            Return _size
        End Get
    End Property
End Class
