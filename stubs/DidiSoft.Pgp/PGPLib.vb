' Stands in for the DidiSoft.Pgp OpenPGP library; the OpenPGP work is handed on to BouncyCastle.
Imports System.Text
Imports Org.BouncyCastle.Bcpg
Imports Org.BouncyCastle.Bcpg.OpenPgp
Imports DidiSoft.Pgp.Exceptions
Imports DidiSoft.Pgp.Logging

Namespace DidiSoft.Pgp.Logging

    Public Class LogEventArgs
        Inherits EventArgs

        Public ReadOnly Property EventSource As String
        Public ReadOnly Property Message As String
        Public ReadOnly Property EventType As String

        Public Sub New(eventSource As String, message As String, eventType As String)
            Me.EventSource = eventSource
            Me.Message = message
            Me.EventType = eventType
        End Sub
    End Class

End Namespace

Namespace DidiSoft.Pgp

    Public Class PGPLib

        Public Event LogEvent(sender As Object, e As LogEventArgs)

        Public Property Cypher As CypherAlgorithm = CypherAlgorithm.AES_256
        Public Property Hash As HashAlgorithm = HashAlgorithm.SHA256
        Public Property Compression As CompressionAlgorithm = CompressionAlgorithm.ZIP
        Public Property Pgp2Compatible As Boolean
        Public Property Comment As String
        Public Property VersionHeader As String

        Public Sub EncryptFile(dataFile As String, ks As KeyStore, recipientId As String, outputFile As String, asciiArmor As Boolean, integrityCheck As Boolean)
            WriteLog("Encrypting " & dataFile & " for " & recipientId)
            EncryptToFile(dataFile, ks, recipientId, Nothing, Nothing, outputFile, asciiArmor, integrityCheck)
        End Sub

        Public Sub SignAndEncryptFile(dataFile As String, ks As KeyStore, privateKeyId As String, privateKeyPassword As String, recipientId As String, outputFile As String, asciiArmor As Boolean, integrityCheck As Boolean)
            WriteLog("Signing " & dataFile & " with " & privateKeyId & " and encrypting it for " & recipientId)
            EncryptToFile(dataFile, ks, recipientId, privateKeyId, privateKeyPassword, outputFile, asciiArmor, integrityCheck)
        End Sub

        ' Returns the file name stored in the encrypted data.
        Public Function DecryptFile(encryptedFile As String, ks As KeyStore, privateKeyPassword As String, outputFile As String) As String
            WriteLog("Decrypting " & encryptedFile)
            Dim originalName As String = Nothing
            DecryptToFile(encryptedFile, ks, privateKeyPassword, outputFile, originalName)
            Return originalName
        End Function

        ' Returns whether the data carried a signature that verifies with a key of the store.
        Public Function DecryptAndVerifyFile(encryptedFile As String, ks As KeyStore, privateKeyPassword As String, outputFile As String) As Boolean
            WriteLog("Decrypting and verifying " & encryptedFile)
            Return DecryptToFile(encryptedFile, ks, privateKeyPassword, outputFile, Nothing)
        End Function

        Public Function EncryptString(plainText As String, ks As KeyStore, recipientId As String) As String
            WriteLog("Encrypting a string for " & recipientId)
            Return EncryptText(plainText, ks, recipientId, Nothing, Nothing)
        End Function

        Public Function SignAndEncryptString(plainText As String, ks As KeyStore, privateKeyId As String, privateKeyPassword As String, recipientId As String) As String
            WriteLog("Signing a string with " & privateKeyId & " and encrypting it for " & recipientId)
            Return EncryptText(plainText, ks, recipientId, privateKeyId, privateKeyPassword)
        End Function

        Public Function DecryptString(encryptedText As String, ks As KeyStore, privateKeyPassword As String) As String
            Dim plainText As String = Nothing
            WriteLog("Decrypting a string")
            DecryptText(encryptedText, ks, privateKeyPassword, plainText)
            Return plainText
        End Function

        Public Function DecryptAndVerifyString(encryptedText As String, ks As KeyStore, privateKeyPassword As String, ByRef plainText As String) As Boolean
            WriteLog("Decrypting and verifying a string")
            Return DecryptText(encryptedText, ks, privateKeyPassword, plainText)
        End Function

        Private Sub WriteLog(message As String)
            RaiseEvent LogEvent(Me, New LogEventArgs("PGPLib", message, "Information"))
        End Sub

        Private Sub EncryptToFile(dataFile As String, ks As KeyStore, recipientId As String, privateKeyId As String, privateKeyPassword As String, outputFile As String, asciiArmor As Boolean, integrityCheck As Boolean)
            Dim output As New MemoryStream()
            Using input As Stream = File.OpenRead(dataFile)
                Encrypt(input, Path.GetFileName(dataFile), output, ks, recipientId, privateKeyId, privateKeyPassword, asciiArmor, integrityCheck)
            End Using
            File.WriteAllBytes(outputFile, output.ToArray())
        End Sub

        ' The output file is written only when decryption succeeds.
        Private Function DecryptToFile(encryptedFile As String, ks As KeyStore, privateKeyPassword As String, outputFile As String, ByRef fileName As String) As Boolean
            Dim output As New MemoryStream()
            Dim verified As Boolean
            Using input As Stream = File.OpenRead(encryptedFile)
                verified = Decrypt(input, output, ks, privateKeyPassword, fileName)
            End Using
            File.WriteAllBytes(outputFile, output.ToArray())
            Return verified
        End Function

        Private Function EncryptText(plainText As String, ks As KeyStore, recipientId As String, privateKeyId As String, privateKeyPassword As String) As String
            Dim output As New MemoryStream()
            Encrypt(New MemoryStream(Encoding.UTF8.GetBytes(plainText)), PgpLiteralData.Console, output, ks, recipientId, privateKeyId, privateKeyPassword, True, True)
            Return Encoding.ASCII.GetString(output.ToArray())
        End Function

        Private Function DecryptText(encryptedText As String, ks As KeyStore, privateKeyPassword As String, ByRef plainText As String) As Boolean
            Dim output As New MemoryStream()
            Dim verified As Boolean = Decrypt(New MemoryStream(Encoding.ASCII.GetBytes(encryptedText)), output, ks, privateKeyPassword, Nothing)
            plainText = Encoding.UTF8.GetString(output.ToArray())
            Return verified
        End Function

        ' Literal data, signed when privateKeyId is given, compressed and encrypted for the
        ' recipient. Pgp2Compatible writes old-format literal packets and no integrity packet.
        Private Sub Encrypt(input As Stream, fileName As String, output As Stream, ks As KeyStore, recipientId As String, privateKeyId As String, privateKeyPassword As String, asciiArmor As Boolean, integrityCheck As Boolean)
            Dim recipient As PgpPublicKey = ks.EncryptionKey(recipientId)
            Dim signer As PgpSignatureGenerator = Nothing
            If privateKeyId IsNot Nothing Then
                Dim signingKey As PgpSecretKey = ks.SigningKey(privateKeyId)
                signer = New PgpSignatureGenerator(signingKey.PublicKey.Algorithm, CType(Hash, HashAlgorithmTag))
                signer.InitSign(PgpSignature.BinaryDocument, KeyStore.ExtractPrivateKey(signingKey, privateKeyPassword), KeyStore.Random)
            End If
            Dim target As Stream = If(asciiArmor, KeyStore.Armor(output, VersionHeader, Comment), output)
            Dim encryptor As New PgpEncryptedDataGenerator(CType(Cypher, SymmetricKeyAlgorithmTag), integrityCheck AndAlso Not Pgp2Compatible, KeyStore.Random)
            encryptor.AddMethod(recipient)
            Using encrypted As Stream = encryptor.Open(target, New Byte(65535) {})
                Using compressed As Stream = New PgpCompressedDataGenerator(CType(Compression, CompressionAlgorithmTag)).Open(encrypted)
                    If signer IsNot Nothing Then signer.GenerateOnePassVersion(False).Encode(compressed)
                    Using literal As Stream = New PgpLiteralDataGenerator(Pgp2Compatible).Open(compressed, PgpLiteralData.Binary, fileName, DateTime.UtcNow, New Byte(65535) {})
                        Dim buffer(65535) As Byte
                        Dim count As Integer = input.Read(buffer, 0, buffer.Length)
                        While count > 0
                            literal.Write(buffer, 0, count)
                            If signer IsNot Nothing Then signer.Update(buffer, 0, count)
                            count = input.Read(buffer, 0, buffer.Length)
                        End While
                    End Using
                    If signer IsNot Nothing Then signer.Generate().Encode(compressed)
                End Using
            End Using
            If asciiArmor Then target.Dispose()
        End Sub

        ' Writes the decrypted data to output and returns whether a signature on it verified.
        Private Function Decrypt(input As Stream, output As Stream, ks As KeyStore, privateKeyPassword As String, ByRef fileName As String) As Boolean
            Dim list As PgpEncryptedDataList
            Try
                Dim factory As New PgpObjectFactory(PgpUtilities.GetDecoderStream(input))
                Dim first As PgpObject = factory.NextPgpObject()
                If TypeOf first Is PgpMarker Then first = factory.NextPgpObject()
                list = CType(first, PgpEncryptedDataList)
            Catch ex As Exception
                Throw New NonPGPDataException("The data is not OpenPGP encrypted data.", ex)
            End Try
            If list Is Nothing Then Throw New NonPGPDataException("The data is not OpenPGP encrypted data.")

            Dim encrypted As PgpPublicKeyEncryptedData = Nothing
            Dim key As PgpSecretKey = Nothing
            For Each item As PgpEncryptedData In list.GetEncryptedDataObjects()
                If TypeOf item Is PgpPublicKeyEncryptedData Then
                    key = ks.SecretKey(CType(item, PgpPublicKeyEncryptedData).KeyId)
                    If key IsNot Nothing Then
                        encrypted = item
                        Exit For
                    End If
                End If
            Next
            If encrypted Is Nothing Then
                If list.GetEncryptedDataObjects().OfType(Of PgpPbeEncryptedData)().Any() Then
                    Throw New FileIsPBEEncryptedException("The data is encrypted with a password only.")
                End If
                Throw New WrongPrivateKeyException("The data is not encrypted for a private key in this key store.")
            End If
            Dim clear As Stream = encrypted.GetDataStream(KeyStore.ExtractPrivateKey(key, privateKeyPassword))

            Dim verified As Boolean = False
            Try
                Dim factory As New PgpObjectFactory(clear)
                Dim message As PgpObject = factory.NextPgpObject()
                If TypeOf message Is PgpCompressedData Then
                    factory = New PgpObjectFactory(CType(message, PgpCompressedData).GetDataStream())
                    message = factory.NextPgpObject()
                End If
                Dim onePass As PgpOnePassSignature = Nothing
                If TypeOf message Is PgpOnePassSignatureList Then
                    onePass = CType(message, PgpOnePassSignatureList)(0)
                    Dim signerKey As PgpPublicKey = ks.PublicKey(onePass.KeyId)
                    If signerKey Is Nothing Then
                        onePass = Nothing
                    Else
                        onePass.InitVerify(signerKey)
                    End If
                    message = factory.NextPgpObject()
                End If
                Dim literal As PgpLiteralData = CType(message, PgpLiteralData)
                fileName = literal.FileName
                Dim data As Stream = literal.GetInputStream()
                Dim buffer(65535) As Byte
                Dim count As Integer = data.Read(buffer, 0, buffer.Length)
                While count > 0
                    output.Write(buffer, 0, count)
                    If onePass IsNot Nothing Then onePass.Update(buffer, 0, count)
                    count = data.Read(buffer, 0, buffer.Length)
                End While
                If onePass IsNot Nothing Then verified = onePass.Verify(CType(factory.NextPgpObject(), PgpSignatureList)(0))
            Catch ex As Exception
                Throw New IntegrityCheckException("The encrypted data has been altered or corrupted.", ex)
            End Try
            If encrypted.IsIntegrityProtected() AndAlso Not encrypted.Verify() Then
                Throw New IntegrityCheckException("The encrypted data has been altered or corrupted.")
            End If
            Return verified
        End Function

    End Class

End Namespace
