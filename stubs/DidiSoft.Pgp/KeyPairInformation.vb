' Stands in for the DidiSoft.Pgp OpenPGP library; the OpenPGP work is handed on to BouncyCastle.
' Everything here is read from the key ring itself.
Imports Org.BouncyCastle.Bcpg
Imports Org.BouncyCastle.Bcpg.OpenPgp

Namespace DidiSoft.Pgp

    Public Class KeyPairInformation

        Public Class SubKey
            Public ReadOnly Property KeyIdHex As String
            Public ReadOnly Property CanSign As Boolean
            Public ReadOnly Property CanEncrypt As Boolean

            Friend Sub New(key As PgpPublicKey)
                KeyIdHex = ShortHex(key.KeyId)
                CanSign = (Usage(key) And PgpKeyFlags.CanSign) <> 0
                CanEncrypt = (Usage(key) And (PgpKeyFlags.CanEncryptCommunications Or PgpKeyFlags.CanEncryptStorage)) <> 0
            End Sub
        End Class

        Private ReadOnly _photos As Byte()()

        Public ReadOnly Property KeyId As Long
        Public ReadOnly Property KeyIdHex As String
        Public ReadOnly Property UserIds As String()
        Public ReadOnly Property UserId As String
        Public ReadOnly Property Algorithm As String
        Public ReadOnly Property Fingerprint As String
        Public ReadOnly Property KeySize As Integer
        Public ReadOnly Property CreationTime As DateTime
        ' DateTime.MaxValue for a key that does not expire.
        Public ReadOnly Property ExpirationTime As DateTime
        ' 0 for a key that does not expire.
        Public ReadOnly Property ExpireDays As Integer
        Public ReadOnly Property Trust As Integer
        ' Nothing when the store has only the public key.
        Public ReadOnly Property PrivateKey As PgpSecretKey
        Public ReadOnly Property PreferredCyphers As CypherAlgorithm()
        Public ReadOnly Property PreferredHashes As HashAlgorithm()
        Public ReadOnly Property PreferredCompressions As CompressionAlgorithm()
        Public ReadOnly Property SubKeys As SubKey()
        Public ReadOnly Property PhotoCount As Integer

        Friend Sub New(ring As PgpPublicKeyRing, secret As PgpSecretKeyRing)
            Dim master As PgpPublicKey = ring.GetPublicKey()
            KeyId = master.KeyId
            KeyIdHex = ShortHex(master.KeyId)
            UserIds = master.GetUserIds().ToArray()
            UserId = UserIds.FirstOrDefault()
            Algorithm = AlgorithmName(master.Algorithm)
            Fingerprint = BitConverter.ToString(master.GetFingerprint()).Replace("-", "")
            KeySize = master.BitStrength
            CreationTime = master.CreationTime.ToLocalTime()
            Dim seconds As Long = master.GetValidSeconds()
            ExpirationTime = If(seconds = 0, DateTime.MaxValue, CreationTime.AddSeconds(seconds))
            ExpireDays = CInt(seconds \ 86400)
            Dim trustData As Byte() = master.GetTrustData()
            Trust = If(trustData Is Nothing, 0, trustData(0))
            PrivateKey = If(secret Is Nothing, Nothing, secret.GetSecretKey())

            ' the preferences come from the owner's own certification of the user id
            Dim preferences As PgpSignatureSubpacketVector = master.GetSignatures().
                Where(Function(s) s.KeyId = master.KeyId AndAlso s.IsCertification() AndAlso s.HasSubpackets).
                Select(Function(s) s.GetHashedSubPackets()).FirstOrDefault()
            PreferredCyphers = Preferred(Of CypherAlgorithm)(preferences?.GetPreferredSymmetricAlgorithms())
            PreferredHashes = Preferred(Of HashAlgorithm)(preferences?.GetPreferredHashAlgorithms())
            PreferredCompressions = Preferred(Of CompressionAlgorithm)(preferences?.GetPreferredCompressionAlgorithms())

            SubKeys = ring.GetPublicKeys().Where(Function(k) Not k.IsMasterKey).Select(Function(k) New SubKey(k)).ToArray()
            _photos = master.GetUserAttributes().Select(Function(a) a.GetImageAttribute()).
                Where(Function(i) i IsNot Nothing).Select(Function(i) i.GetImageData()).ToArray()
            PhotoCount = _photos.Length
        End Sub

        Public Function GetPhoto(index As Integer) As Byte()
            Return _photos(index)
        End Function

        ' The key flags of the key's self-signatures; without any, what its algorithm allows.
        Friend Shared Function Usage(key As PgpPublicKey) As Integer
            For Each signature As PgpSignature In key.GetSignatures()
                If signature.HasSubpackets AndAlso signature.GetHashedSubPackets().HasSubpacket(SignatureSubpacketTag.KeyFlags) Then
                    Return signature.GetHashedSubPackets().GetKeyFlags()
                End If
            Next
            Dim flags As Integer = 0
            Select Case key.Algorithm
                Case PublicKeyAlgorithmTag.RsaGeneral, PublicKeyAlgorithmTag.RsaSign, PublicKeyAlgorithmTag.Dsa, PublicKeyAlgorithmTag.ECDsa, PublicKeyAlgorithmTag.EdDsa_Legacy
                    flags = PgpKeyFlags.CanSign
            End Select
            If key.IsEncryptionKey Then flags = flags Or PgpKeyFlags.CanEncryptCommunications
            Return flags
        End Function

        Private Shared Function ShortHex(keyId As Long) As String
            Return keyId.ToString("X16").Substring(8)
        End Function

        Private Shared Function AlgorithmName(algorithm As PublicKeyAlgorithmTag) As String
            Select Case algorithm
                Case PublicKeyAlgorithmTag.RsaGeneral, PublicKeyAlgorithmTag.RsaEncrypt, PublicKeyAlgorithmTag.RsaSign
                    Return "RSA"
                Case PublicKeyAlgorithmTag.ElGamalEncrypt, PublicKeyAlgorithmTag.ElGamalGeneral
                    Return "ELGAMAL"
                Case Else
                    Return algorithm.ToString().ToUpperInvariant()
            End Select
        End Function

        Private Shared Function Preferred(Of T)(ids As Integer()) As T()
            If ids Is Nothing Then Return New T() {}
            Return ids.Select(Function(id) CType([Enum].ToObject(GetType(T), id), T)).ToArray()
        End Function

    End Class

End Namespace
