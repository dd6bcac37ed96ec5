' Stands in for the DidiSoft.Pgp OpenPGP library; the OpenPGP work is handed on to BouncyCastle.
Namespace DidiSoft.Pgp

    Public Class PGPException
        Inherits Exception

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace

Namespace DidiSoft.Pgp.Exceptions

    Public Class WrongPasswordException
        Inherits PGPException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class WrongPrivateKeyException
        Inherits PGPException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class NonPGPDataException
        Inherits PGPException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class IntegrityCheckException
        Inherits PGPException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class FileIsPBEEncryptedException
        Inherits PGPException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
