' Stands in for the DidiSoft.Pgp OpenPGP library; the OpenPGP work is handed on to BouncyCastle.
' The store file is an OpenPGP message encrypted with the store password (AES-256, SHA-256 S2K,
' integrity packet) whose literal data holds the public and the secret key ring bundles.
Imports System.Text
Imports Org.BouncyCastle.Asn1.Sec
Imports Org.BouncyCastle.Bcpg
Imports Org.BouncyCastle.Bcpg.OpenPgp
Imports Org.BouncyCastle.Crypto.Agreement
Imports Org.BouncyCastle.Crypto.Digests
Imports Org.BouncyCastle.Crypto.Generators
Imports Org.BouncyCastle.Crypto.Parameters
Imports Org.BouncyCastle.Math
Imports Org.BouncyCastle.Security
Imports DidiSoft.Pgp.Exceptions

Namespace DidiSoft.Pgp

    Public Class KeyStore
        Implements IDisposable

        Friend Shared ReadOnly Random As New SecureRandom()

        Private ReadOnly _path As String
        Private _public As New PgpPublicKeyRingBundle(New PgpPublicKeyRing() {})
        Private _secret As New PgpSecretKeyRingBundle(New PgpSecretKeyRing() {})

        Public Property Password As String
        Public Property AutoSave As Boolean = True
        Public Property AsciiVersionHeader As String
        Public Property AsciiCommentHeader As String

        ' Opens the store at path, or creates it there when no file exists.
        Public Sub New(path As String, password As String)
            _path = path
            Me.Password = password
            If Not File.Exists(path) Then
                Save()
                Return
            End If
            Dim rings As IList(Of PgpObject)
            Using input As Stream = File.OpenRead(path)
                Try
                    Dim list As PgpEncryptedDataList = New PgpObjectFactory(PgpUtilities.GetDecoderStream(input)).NextPgpObject()
                    Dim data As PgpPbeEncryptedData = list(0)
                    Dim literal As PgpLiteralData = New PgpObjectFactory(data.GetDataStream(password.ToCharArray())).NextPgpObject()
                    Dim content As New MemoryStream()
                    literal.GetInputStream().CopyTo(content)
                    If Not data.Verify() Then Throw New Org.BouncyCastle.Bcpg.OpenPgp.PgpException("integrity check failed")
                    rings = New PgpObjectFactory(content.ToArray()).AllPgpObjects()
                Catch ex As Exception
                    Throw New WrongPasswordException("The key store password is not correct.", ex)
                End Try
            End Using
            _public = New PgpPublicKeyRingBundle(rings.OfType(Of PgpPublicKeyRing)())
            _secret = New PgpSecretKeyRingBundle(rings.OfType(Of PgpSecretKeyRing)())
        End Sub

        Public Shared Function CheckPassword(path As String, password As String) As Boolean
            Try
                Dim ks As New KeyStore(path, password)
                Return True
            Catch ex As WrongPasswordException
                Return False
            End Try
        End Function

        Public Sub Save()
            Dim content As New MemoryStream()
            _public.Encode(content)
            _secret.Encode(content)
            Dim bytes As Byte() = content.ToArray()
            Using output As Stream = File.Create(_path)
                Dim generator As New PgpEncryptedDataGenerator(SymmetricKeyAlgorithmTag.Aes256, True, Random)
                generator.AddMethod(Password.ToCharArray(), HashAlgorithmTag.Sha256)
                Using encrypted As Stream = generator.Open(output, New Byte(4095) {})
                    Using literal As Stream = New PgpLiteralDataGenerator().Open(encrypted, PgpLiteralData.Binary, "keystore", bytes.Length, DateTime.UtcNow)
                        literal.Write(bytes, 0, bytes.Length)
                    End Using
                End Using
            End Using
        End Sub

        Public Function GetKeys() As KeyPairInformation()
            Return _public.GetKeyRings().Select(Function(ring) Info(ring)).ToArray()
        End Function

        Public Function GetKey(keyId As Long) As KeyPairInformation
            Dim ring As PgpPublicKeyRing = _public.GetPublicKeyRing(keyId)
            Return If(ring Is Nothing, Nothing, Info(ring))
        End Function

        ' Accepts a key id in hex (8 or 16 digits, optionally 0x) or a user id or part of one.
        Public Function GetKey(userIdOrKeyId As String) As KeyPairInformation
            Dim ring As PgpPublicKeyRing = FindRing(userIdOrKeyId)
            Return If(ring Is Nothing, Nothing, Info(ring))
        End Function

        Public Function ContainsKey(userIdOrKeyId As String) As Boolean
            Return FindRing(userIdOrKeyId) IsNot Nothing
        End Function

        Public Sub DeleteKey(keyId As Long)
            Dim ring As PgpPublicKeyRing = _public.GetPublicKeyRing(keyId)
            If ring IsNot Nothing Then _public = PgpPublicKeyRingBundle.RemovePublicKeyRing(_public, ring)
            Dim secret As PgpSecretKeyRing = _secret.GetSecretKeyRing(keyId)
            If secret IsNot Nothing Then _secret = PgpSecretKeyRingBundle.RemoveSecretKeyRing(_secret, secret)
            Changed()
        End Sub

        ' Each Import takes a key file path or the key data itself (armoured or binary).
        Public Function ImportPublicKey(keyFileOrText As String) As KeyPairInformation
            Return Import(keyFileOrText, False)(0)
        End Function

        Public Function ImportPrivateKey(keyFileOrText As String) As KeyPairInformation
            Return Import(keyFileOrText, True)(0)
        End Function

        Public Function ImportKeyRing(keyFileOrText As String) As KeyPairInformation()
            Return Import(keyFileOrText, False)
        End Function

        Public Sub ExportPublicKey(outputFile As String, userId As String, asciiArmor As Boolean)
            File.WriteAllBytes(outputFile, Export(userId, False, asciiArmor))
        End Sub

        Public Sub ExportKeyRing(outputFile As String, userId As String, asciiArmor As Boolean)
            File.WriteAllBytes(outputFile, Export(userId, True, asciiArmor))
        End Sub

        Public Function ExportPublicKeyAsString(userId As String) As String
            Return Encoding.ASCII.GetString(Export(userId, False, True))
        End Function

        ' Generates a signing master key and an encryption sub-key of keySize bits: RSA, or for
        ' ELGAMAL and DSA a DSA master key (FIPS 186-3, at most 3072 bits) with an ElGamal sub-key on
        ' the published MODP group of that size. EC keys come from GenerateEccKeyPair.
        Public Function GenerateKeyPair(keySize As Integer, userId As String, algorithm As KeyAlgorithm, password As String, compressions As CompressionAlgorithm(), hashes As HashAlgorithm(), ciphers As CypherAlgorithm(), Optional expirationDate As Date = Nothing) As KeyPairInformation
            Dim now As DateTime = DateTime.UtcNow
            If algorithm = KeyAlgorithm.ELGAMAL OrElse algorithm = KeyAlgorithm.DSA Then
                Dim dsaSize As Integer = Math.Min(keySize, 3072)
                Dim domain As New DsaParametersGenerator(New Sha256Digest())
                domain.Init(New DsaParameterGenerationParameters(dsaSize, If(dsaSize = 1024, 160, 256), 80, Random))
                Dim signing As New DsaKeyPairGenerator()
                signing.Init(New DsaKeyGenerationParameters(Random, domain.GenerateParameters()))
                Dim group As DHParameters = ElGamalGroup(keySize)
                Dim encryption As New ElGamalKeyPairGenerator()
                encryption.Init(New ElGamalKeyGenerationParameters(Random, New ElGamalParameters(group.P, group.G)))
                Return AddKeyPair(New PgpKeyPair(PublicKeyAlgorithmTag.Dsa, signing.GenerateKeyPair(), now),
                                  New PgpKeyPair(PublicKeyAlgorithmTag.ElGamalEncrypt, encryption.GenerateKeyPair(), now),
                                  userId, password, compressions, hashes, ciphers, expirationDate, now)
            End If
            If algorithm <> KeyAlgorithm.RSA Then
                Throw New PGPException("Generating " & algorithm.ToString() & " keys is not supported; use RSA or an elliptic curve key.")
            End If
            Dim generator As New RsaKeyPairGenerator()
            generator.Init(New RsaKeyGenerationParameters(BigInteger.ValueOf(65537), Random, keySize, 100))
            Return AddKeyPair(New PgpKeyPair(PublicKeyAlgorithmTag.RsaGeneral, generator.GenerateKeyPair(), now),
                              New PgpKeyPair(PublicKeyAlgorithmTag.RsaGeneral, generator.GenerateKeyPair(), now),
                              userId, password, compressions, hashes, ciphers, expirationDate, now)
        End Function

        ' Generates an ECDSA master key and an ECDH sub-key on the curve (RFC 6637).
        Public Function GenerateEccKeyPair(curve As EcCurve, userId As String, password As String, compressions As CompressionAlgorithm(), hashes As HashAlgorithm(), ciphers As CypherAlgorithm(), Optional expirationDate As Date = Nothing) As KeyPairInformation
            Dim oid = {SecObjectIdentifiers.SecP256r1, SecObjectIdentifiers.SecP384r1, SecObjectIdentifiers.SecP521r1}(curve)
            Dim signing As New ECKeyPairGenerator("ECDSA")
            signing.Init(New ECKeyGenerationParameters(oid, Random))
            Dim agreement As New ECKeyPairGenerator("ECDH")
            agreement.Init(New ECKeyGenerationParameters(oid, Random))
            Dim now As DateTime = DateTime.UtcNow
            Return AddKeyPair(New PgpKeyPair(PublicKeyAlgorithmTag.ECDsa, signing.GenerateKeyPair(), now),
                              New PgpKeyPair(PublicKeyAlgorithmTag.ECDH, agreement.GenerateKeyPair(), now),
                              userId, password, compressions, hashes, ciphers, expirationDate, now)
        End Function

        ' False when the store holds no private key for userId; a wrong old password raises
        ' WrongPasswordException.
        Public Function ChangePrivateKeyPassword(userId As String, oldPassword As String, newPassword As String) As Boolean
            Dim ring As PgpPublicKeyRing = FindRing(userId)
            Dim secret As PgpSecretKeyRing = If(ring Is Nothing, Nothing, _secret.GetSecretKeyRing(ring.GetPublicKey().KeyId))
            If secret Is Nothing Then Return False
            Dim changedRing As PgpSecretKeyRing
            Try
                changedRing = PgpSecretKeyRing.CopyWithNewPassword(secret, oldPassword.ToCharArray(), newPassword.ToCharArray(), SymmetricKeyAlgorithmTag.Aes256, Random)
            Catch ex As Org.BouncyCastle.Bcpg.OpenPgp.PgpException
                Throw New WrongPasswordException("The private key password is not correct.", ex)
            End Try
            _secret = PgpSecretKeyRingBundle.AddSecretKeyRing(PgpSecretKeyRingBundle.RemoveSecretKeyRing(_secret, secret), changedRing)
            Changed()
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Friend Function FindRing(userIdOrKeyId As String) As PgpPublicKeyRing
            Dim hex As String = userIdOrKeyId.Trim().ToUpperInvariant()
            If hex.StartsWith("0X") Then hex = hex.Substring(2)
            For Each ring As PgpPublicKeyRing In _public.GetKeyRings()
                For Each key As PgpPublicKey In ring.GetPublicKeys()
                    Dim id As String = key.KeyId.ToString("X16")
                    If id = hex OrElse (hex.Length = 8 AndAlso id.EndsWith(hex)) Then Return ring
                Next
                For Each id As String In ring.GetPublicKey().GetUserIds()
                    If id.IndexOf(userIdOrKeyId, StringComparison.OrdinalIgnoreCase) >= 0 Then Return ring
                Next
            Next
            Return Nothing
        End Function

        Friend Function PublicKey(keyId As Long) As PgpPublicKey
            Return _public.GetPublicKey(keyId)
        End Function

        Friend Function SecretKey(keyId As Long) As PgpSecretKey
            Return _secret.GetSecretKey(keyId)
        End Function

        ' The newest key of the recipient's ring that may encrypt.
        Friend Function EncryptionKey(userIdOrKeyId As String) As PgpPublicKey
            Dim ring As PgpPublicKeyRing = FindRing(userIdOrKeyId)
            If ring Is Nothing Then Throw New PGPException("No public key found for " & userIdOrKeyId & ".")
            Dim found As PgpPublicKey = Nothing
            For Each key As PgpPublicKey In ring.GetPublicKeys()
                If key.IsEncryptionKey AndAlso (KeyPairInformation.Usage(key) And (PgpKeyFlags.CanEncryptCommunications Or PgpKeyFlags.CanEncryptStorage)) <> 0 Then found = key
            Next
            If found Is Nothing Then Throw New PGPException("The key " & userIdOrKeyId & " cannot encrypt.")
            Return found
        End Function

        Friend Function SigningKey(userIdOrKeyId As String) As PgpSecretKey
            Dim ring As PgpPublicKeyRing = FindRing(userIdOrKeyId)
            Dim secret As PgpSecretKeyRing = If(ring Is Nothing, Nothing, _secret.GetSecretKeyRing(ring.GetPublicKey().KeyId))
            If secret IsNot Nothing Then
                For Each key As PgpSecretKey In secret.GetSecretKeys()
                    If key.IsSigningKey AndAlso (KeyPairInformation.Usage(key.PublicKey) And PgpKeyFlags.CanSign) <> 0 Then Return key
                Next
            End If
            Throw New WrongPrivateKeyException("No private key that can sign was found for " & userIdOrKeyId & ".")
        End Function

        Friend Shared Function ExtractPrivateKey(key As PgpSecretKey, password As String) As PgpPrivateKey
            Try
                Return key.ExtractPrivateKey(password.ToCharArray())
            Catch ex As Org.BouncyCastle.Bcpg.OpenPgp.PgpException
                Throw New WrongPasswordException("The private key password is not correct.", ex)
            End Try
        End Function

        Friend Shared Function Armor(output As Stream, version As String, comment As String) As ArmoredOutputStream
            Dim headers As New Dictionary(Of String, String)
            If Not String.IsNullOrEmpty(version) Then headers(ArmoredOutputStream.HeaderVersion) = version
            If Not String.IsNullOrEmpty(comment) Then headers(ArmoredOutputStream.HeaderComment) = comment
            Return New ArmoredOutputStream(output, headers, False)
        End Function

        ' The RFC 2409 / RFC 3526 MODP group of the key sizes the key generation form offers.
        Private Shared Function ElGamalGroup(keySize As Integer) As DHParameters
            Select Case keySize
                Case 1024 : Return DHStandardGroups.rfc2409_1024
                Case 2048 : Return DHStandardGroups.rfc3526_2048
                Case 3072 : Return DHStandardGroups.rfc3526_3072
                Case 4096 : Return DHStandardGroups.rfc3526_4096
            End Select
            Throw New PGPException("There is no ElGamal group of " & keySize & " bits; use 1024, 2048, 3072 or 4096.")
        End Function

        Private Function Info(ring As PgpPublicKeyRing) As KeyPairInformation
            Return New KeyPairInformation(ring, _secret.GetSecretKeyRing(ring.GetPublicKey().KeyId))
        End Function

        Private Sub Changed()
            If AutoSave Then Save()
        End Sub

        Private Function AddKeyPair(master As PgpKeyPair, subKey As PgpKeyPair, userId As String, password As String, compressions As CompressionAlgorithm(), hashes As HashAlgorithm(), ciphers As CypherAlgorithm(), expirationDate As Date, now As DateTime) As KeyPairInformation
            Dim masterPackets As New PgpSignatureSubpacketGenerator()
            masterPackets.SetKeyFlags(False, PgpKeyFlags.CanCertify Or PgpKeyFlags.CanSign)
            masterPackets.SetPreferredSymmetricAlgorithms(False, ciphers.Select(Function(c) CInt(c)).ToArray())
            masterPackets.SetPreferredHashAlgorithms(False, hashes.Select(Function(h) CInt(h)).ToArray())
            masterPackets.SetPreferredCompressionAlgorithms(False, compressions.Select(Function(c) CInt(c)).ToArray())
            Dim subKeyPackets As New PgpSignatureSubpacketGenerator()
            subKeyPackets.SetKeyFlags(False, PgpKeyFlags.CanEncryptCommunications Or PgpKeyFlags.CanEncryptStorage)
            If expirationDate <> Nothing Then
                Dim seconds As Long = CLng((expirationDate.ToUniversalTime() - now).TotalSeconds)
                masterPackets.SetKeyExpirationTime(False, seconds)
                subKeyPackets.SetKeyExpirationTime(False, seconds)
            End If
            Dim generator As New PgpKeyRingGenerator(PgpSignature.PositiveCertification, master, userId, SymmetricKeyAlgorithmTag.Aes256, HashAlgorithmTag.Sha256,
                                                     password.ToCharArray(), True, masterPackets.Generate(), Nothing, Random)
            generator.AddSubKey(subKey, subKeyPackets.Generate(), Nothing, HashAlgorithmTag.Sha256)
            Dim ring As PgpPublicKeyRing = generator.GeneratePublicKeyRing()
            _public = PgpPublicKeyRingBundle.AddPublicKeyRing(_public, ring)
            _secret = PgpSecretKeyRingBundle.AddSecretKeyRing(_secret, generator.GenerateSecretKeyRing())
            Changed()
            Return Info(ring)
        End Function

        ' Adds every key ring in the data, replacing rings of the same key; withSecretOnly keeps
        ' only the rings that carry a private key.
        Private Function Import(keyFileOrText As String, withSecretOnly As Boolean) As KeyPairInformation()
            Dim data As Byte() = If(File.Exists(keyFileOrText), File.ReadAllBytes(keyFileOrText), Encoding.UTF8.GetBytes(keyFileOrText))
            Dim objects As IList(Of PgpObject)
            Try
                objects = New PgpObjectFactory(PgpUtilities.GetDecoderStream(New MemoryStream(data))).AllPgpObjects()
            Catch ex As Exception
                Throw New NonPGPDataException("The data is not OpenPGP key data.", ex)
            End Try
            Dim imported As New List(Of PgpPublicKeyRing)
            For Each item As PgpObject In objects
                Dim ring As PgpPublicKeyRing = TryCast(item, PgpPublicKeyRing)
                Dim secret As PgpSecretKeyRing = TryCast(item, PgpSecretKeyRing)
                If secret IsNot Nothing Then
                    Dim encoded As New MemoryStream()
                    For Each key As PgpPublicKey In secret.GetPublicKeys()
                        key.Encode(encoded)
                    Next
                    ring = New PgpPublicKeyRing(encoded.ToArray())
                    Dim old As PgpSecretKeyRing = _secret.GetSecretKeyRing(secret.GetPublicKey().KeyId)
                    If old IsNot Nothing Then _secret = PgpSecretKeyRingBundle.RemoveSecretKeyRing(_secret, old)
                    _secret = PgpSecretKeyRingBundle.AddSecretKeyRing(_secret, secret)
                ElseIf ring Is Nothing OrElse withSecretOnly Then
                    Continue For
                End If
                Dim previous As PgpPublicKeyRing = _public.GetPublicKeyRing(ring.GetPublicKey().KeyId)
                If previous IsNot Nothing Then _public = PgpPublicKeyRingBundle.RemovePublicKeyRing(_public, previous)
                _public = PgpPublicKeyRingBundle.AddPublicKeyRing(_public, ring)
                imported.Add(ring)
            Next
            If imported.Count = 0 Then
                Throw New NonPGPDataException(If(withSecretOnly, "The data holds no OpenPGP private key.", "The data holds no OpenPGP key."))
            End If
            Changed()
            Return imported.Select(Function(ring) Info(ring)).ToArray()
        End Function

        ' The secret key ring of userId when withSecret is set and the store has it (it carries the
        ' public keys too), else its public key ring.
        Private Function Export(userId As String, withSecret As Boolean, asciiArmor As Boolean) As Byte()
            Dim ring As PgpPublicKeyRing = FindRing(userId)
            If ring Is Nothing Then Throw New PGPException("No key found for " & userId & ".")
            Dim output As New MemoryStream()
            Dim target As Stream = If(asciiArmor, Armor(output, AsciiVersionHeader, AsciiCommentHeader), output)
            Dim secret As PgpSecretKeyRing = If(withSecret, _secret.GetSecretKeyRing(ring.GetPublicKey().KeyId), Nothing)
            If secret IsNot Nothing Then secret.Encode(target) Else ring.Encode(target)
            target.Dispose()
            Return output.ToArray()
        End Function

    End Class

End Namespace
