' Handles the create-key button: it confirms intent through a prompt dialog, checks the
' passphrase, name and e-mail fields, then opens a key store file and generates a key pair into
' it. The key pair uses the chosen key type with either a key size or an elliptic curve, ordered
' hash, cipher and compression preferences, and an optional expiration date. Each failed check
' shows a message and returns early. The inner Try turns I/O and PGP library failures into message
' boxes. Any other exception reaches the outer Catch, which logs a snapshot of the locals and
' rethrows. Message texts and numeric settings are looked up by offset in StringTable and
' ResourceTable.
Imports System.IO

Partial Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The early exits use Return before the key store is touched, except the e-mail check, which
    ''' runs after _keyStore has already been replaced with a new KeyStore instance.
    ''' </summary>
    Private Sub CreateKeyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateKeyButton.Click
        Dim promptDialog As KeyPromptDialog
        Dim keyStoreReady As Boolean
        Dim password As String, userId As String
        Dim keySize As Integer, passwordLength As Integer
        Dim userEmail As String, userName As String
        Dim compressionList As System.Collections.ArrayList
        Dim compressions() As DidiSoft.Pgp.CompressionAlgorithm
        Dim cipherList As System.Collections.ArrayList
        Dim ciphers() As DidiSoft.Pgp.CypherAlgorithm
        Dim hashList As System.Collections.ArrayList
        Dim hashes() As DidiSoft.Pgp.HashAlgorithm
        Dim selectedAlgorithm As DidiSoft.Pgp.KeyAlgorithm
        Dim keyPassword As String
        Dim compressionIndex As Integer, hashIndex As Integer, cipherIndex As Integer
        Dim expirationDate As Date
        Dim expiringCurve As DidiSoft.Pgp.EcCurve, curve As DidiSoft.Pgp.EcCurve
        Dim ioError As System.IO.IOException
        Dim passwordError As DidiSoft.Pgp.Exceptions.WrongPasswordException
        Dim pgpError As DidiSoft.Pgp.PGPException

        Try
            promptDialog = New KeyPromptDialog(CType(ResourceTable.ReadInt32(6088), KeyPromptMode), StringTable.ReadString(1778))

            ' The confirmation text from Helpers is appended to the dialog message before
            ' ShowPrompt, so it appears in the prompt the user answers.
            promptDialog.Message = promptDialog.Message & Helpers.ConfirmMessage

            ' A False return from ShowPrompt only shows a message; execution still falls through
            ' to the Result check below, which decides whether to continue.
            If (Not promptDialog.ShowPrompt()) Then
                MsgBox(StringTable.ReadString(7006), CType(ResourceTable.ReadInt32(6092), MsgBoxStyle))
            End If

            ' Any Result other than the expected resource value ends the handler before the
            ' passphrase or key store is touched.
            If (promptDialog.Result <> ResourceTable.ReadInt32(6096)) Then
                Dim res As MsgBoxResult = MsgBox(StringTable.ReadString(7041), CType(ResourceTable.ReadInt32(6100), MsgBoxStyle), StringTable.ReadString(1657))
                Return
            End If

            Try
                password = PassphraseBox.Text
                ' passwordLength is captured once so the minimum-length test and the error log
                ' both see the same count.
                passwordLength = Len(password)

                ' An empty passphrase is tested separately from the minimum length so it gets its
                ' own message and title; both paths set the button state from a resource value and
                ' return focus to the passphrase box.
                If PassphraseBox.Text = String.Empty Then
                    CreateKeyButton.Enabled = CBool(ResourceTable.ReadInt32(6112))
                    Dim res As MsgBoxResult = MsgBox(StringTable.ReadString(7162), CType(ResourceTable.ReadInt32(6116), MsgBoxStyle), StringTable.ReadString(7213))
                    PassphraseBox.Focus()
                    Return
                End If
                If passwordLength < ResourceTable.ReadInt32(6120) Then
                    Dim res As MsgBoxResult = MsgBox(StringTable.ReadString(7242), CType(ResourceTable.ReadInt32(6124), MsgBoxStyle))
                    CreateKeyButton.Enabled = CBool(ResourceTable.ReadInt32(6128))
                    PassphraseBox.Focus()
                    Return
                End If
                CreateKeyButton.Enabled = CBool(ResourceTable.ReadInt32(6132))
                ' These name and e-mail checks use the raw text before Trim; the uses further down
                ' see trimmed values.
                If UserNameBox.Text = "" Or _
                    EmailBox.Text = "" Then
                    MsgBox(StringTable.ReadString(7311), CType(ResourceTable.ReadInt32(6152), MsgBoxStyle))
                    Return
                Else
                    CreateKeyButton.Enabled = CBool(ResourceTable.ReadInt32(6156))
                End If

                ' A fresh KeyStore replaces the _keyStore field on every click, opened from a file
                ' name in Helpers.DataFolder and unlocked with Helpers.KeyStorePasswordHash;
                ' generated keys land in this store, and whether they are written straight away
                ' depends on the AutoSave value set below.
                _keyStore = New DidiSoft.Pgp.KeyStore(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.KeyStorePasswordHash)
                _keyStore.AsciiVersionHeader = Helpers.VersionHeader
                keyStoreReady = CBool(ResourceTable.ReadInt32(6160))
                _keyStore.AutoSave = CBool(ResourceTable.ReadInt32(6164))

                ' The selected item's text is parsed as the key size; with nothing selected or a
                ' non-numeric item this throws, and since that is not one of the inner Catch
                ' types, the outer handler logs and rethrows it.
                keySize = CInt(KeySizeCombo.SelectedItem.ToString())

                userName = Trim(UserNameBox.Text)
                userEmail = Trim(EmailBox.Text)

                ' Validation runs on the trimmed e-mail; on success an informational message box
                ' is still shown before generation starts.
                If Not Helpers.IsMatchPattern(userEmail) Then
                    Dim res As MsgBoxResult = MsgBox(StringTable.ReadString(7423), CType(ResourceTable.ReadInt32(6168), MsgBoxStyle), StringTable.ReadString(7591))
                    EmailBox.Focus()
                    CreateKeyButton.Enabled = CBool(ResourceTable.ReadInt32(6172))
                    Return
                Else
                    MsgBox(StringTable.ReadString(7634), CType(ResourceTable.ReadInt32(6176), MsgBoxStyle), StringTable.ReadString(7814))
                End If

                ProgressTimer.Start()
                ' The user id is the trimmed name, a separator string, the trimmed e-mail and a
                ' closing string from the table; this one string is passed to every Generate call
                ' below.
                userId = userName & StringTable.ReadString(7841) & userEmail & StringTable.ReadString(7846)

                ' SelectedIndex is converted straight to KeyAlgorithm, so KeyTypeCombo's item
                ' order must match that enum in the same way CurveCombo must match EcCurve.
                selectedAlgorithm = KeyTypeCombo.SelectedIndex
                keyPassword = PassphraseBox.Text

                'check what selected on CompressionCm
                compressionList = New System.Collections.ArrayList()
                ' Each ticked box appends one algorithm, so the list order follows the checkbox
                ' order in this code, not the order in which the user ticked them.
                If ZipCheck.Checked Then
                    compressionList.Add(CType(ResourceTable.ReadInt32(6180), DidiSoft.Pgp.CompressionAlgorithm))
                End If
                If ZlibCheck.Checked Then
                    compressionList.Add(CType(ResourceTable.ReadInt32(6184), DidiSoft.Pgp.CompressionAlgorithm))
                End If
                If Bzip2Check.Checked Then
                    compressionList.Add(CType(ResourceTable.ReadInt32(6188), DidiSoft.Pgp.CompressionAlgorithm))
                End If
                If UncompressedCheck.Checked Then
                    compressionList.Add(CType(ResourceTable.ReadInt32(6192), DidiSoft.Pgp.CompressionAlgorithm))
                End If

                ' ReDim with Count - 1 sizes the array to exactly Count slots: two ticked boxes
                ' give ReDim compressions(1), slots 0 and 1; none ticked gives ReDim
                ' compressions(-1), an empty array, and the copy loop runs zero times.
                ReDim compressions(compressionList.Count - 1)
                For compressionIndex = 0 To compressionList.Count - 1
                    compressions(compressionIndex) = compressionList(compressionIndex)
                Next

                'check what selected on HashCm
                hashList = New System.Collections.ArrayList()
                ' Hash preferences follow the same pattern, so the checkbox order here fixes the
                ' order in the hashes array.
                If Md5Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6220), DidiSoft.Pgp.HashAlgorithm))
                End If
                If Md2Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6224), DidiSoft.Pgp.HashAlgorithm))
                End If
                If Ripemd160Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6228), DidiSoft.Pgp.HashAlgorithm))
                End If
                If Sha1Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6232), DidiSoft.Pgp.HashAlgorithm))
                End If

                If Sha224Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6236), DidiSoft.Pgp.HashAlgorithm))
                End If
                If Sha256Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6240), DidiSoft.Pgp.HashAlgorithm))
                End If
                If Sha384Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6244), DidiSoft.Pgp.HashAlgorithm))
                End If

                If Sha512Check.Checked Then
                    hashList.Add(CType(ResourceTable.ReadInt32(6248), DidiSoft.Pgp.HashAlgorithm))
                End If

                ' An empty hash selection is not rejected; hashes becomes a zero-length array and
                ' is passed on to the key store as it is.
                ReDim hashes(hashList.Count - 1)
                For hashIndex = 0 To hashList.Count - 1
                    hashes(hashIndex) = hashList(hashIndex)
                Next

                'selectedCipherAlg

                cipherList = New System.Collections.ArrayList()

                ' Cipher preferences are collected in the same fixed checkbox order.
                If Cast5Check.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6276), DidiSoft.Pgp.CypherAlgorithm))

                End If
                If Aes128Check.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6280), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If Aes192Check.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6284), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If Aes256Check.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6288), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If BlowfishCheck.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6292), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If TwofishCheck.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6296), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If TripleDesCheck.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6300), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If SaferCheck.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6304), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If DesCheck.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6308), DidiSoft.Pgp.CypherAlgorithm))
                End If

                If IdeaCheck.Checked Then
                    cipherList.Add(CType(ResourceTable.ReadInt32(6312), DidiSoft.Pgp.CypherAlgorithm))
                End If
                ' When the cipher count equals this resource value, a plain Exception is thrown;
                ' the inner handlers do not catch that type, so it goes to the outer Catch and is
                ' logged and rethrown to the caller rather than shown as a message box.
                If cipherList.Count = ResourceTable.ReadInt32(6316) Then
                    Throw New Exception(StringTable.ReadString(7849))
                End If

                ReDim ciphers(cipherList.Count - 1)
                For cipherIndex = 0 To cipherList.Count - 1
                    ciphers(cipherIndex) = cipherList(cipherIndex)
                Next

                ' With ExpiresOption ticked, the picker's date is passed as the extra argument;
                ' otherwise the overloads without a date are used.
                If ExpiresOption.Checked Then
                    expirationDate = ExpirationDatePicker.Value

                    ' Only the algorithm matching this resource value takes the curve path, and
                    ' keySize is not passed there; every other KeyTypeCombo choice goes through
                    ' GenerateKeyPair with keySize.
                    If selectedAlgorithm.Equals(CType(ResourceTable.ReadInt32(6340), DidiSoft.Pgp.KeyAlgorithm)) Then
                        ' The combo index becomes an EcCurve, so CurveCombo's item order must
                        ' match that enum whenever an ECC key is chosen.
                        expiringCurve = CurveCombo.SelectedIndex
                        ' The compression preferences passed here come from GetSelectedAlgorithms,
                        ' not from the compressions array built above.
                        _keyStore.GenerateEccKeyPair(expiringCurve, userId, keyPassword, GetSelectedAlgorithms(), hashes, ciphers, expirationDate)

                    Else
                        _keyStore.GenerateKeyPair(keySize, userId, selectedAlgorithm, keyPassword, GetSelectedAlgorithms(), hashes, ciphers, expirationDate)

                    End If
                Else

                    ' This is the same ECC-or-sized split as in the expiring branch, compared
                    ' against a separate resource value.
                    If selectedAlgorithm.Equals(CType(ResourceTable.ReadInt32(6344), DidiSoft.Pgp.KeyAlgorithm)) Then
                        curve = CurveCombo.SelectedIndex
                        _keyStore.GenerateEccKeyPair(curve, userId, keyPassword, GetSelectedAlgorithms(), hashes, ciphers)

                    Else
                        GetSelectedAlgorithms()
                        _keyStore.GenerateKeyPair(keySize, userId, selectedAlgorithm, keyPassword, GetSelectedAlgorithms(), hashes, ciphers)
                    End If

                End If

                ' This is reached only when generation returns without throwing; the strength
                ' label is then cleared.
                CreateKeyButton.Enabled = CBool(ResourceTable.ReadInt32(6348))
                StrengthLabel.Text = ""

            Catch exp0 As System.IO.IOException
                ' The inner Catch clauses are tried top to bottom and each shows a message and
                ' exits, so these three exception kinds, when raised inside the inner Try, do not
                ' reach the logging handler below.
                ioError = exp0
                Dim res As MsgBoxResult = MsgBox(StringTable.ReadString(7940), CType(ResourceTable.ReadInt32(6352), MsgBoxStyle), StringTable.ReadString(8080))
                Exit Sub

            Catch exp0 As DidiSoft.Pgp.Exceptions.WrongPasswordException
                passwordError = exp0
                ' A wrong password shows the library's own message text.
                MsgBox(passwordError.Message, CType(ResourceTable.ReadInt32(6356), MsgBoxStyle))
                Exit Sub

            Catch exp0 As DidiSoft.Pgp.PGPException
                pgpError = exp0
                ' Any other PGP library failure shows its message under a title from the table.
                Dim so As DialogResult = MessageBox.Show(pgpError.Message, StringTable.ReadString(8113))
                Exit Sub
            End Try

        Catch exp0 As Exception
            ' New Object(27) gives 28 slots, indices 0 through 27: the form, sender and event
            ' args, then one per local in declaration order; adding or removing a local means
            ' resizing this array and shifting the indices.
            Dim exp() As Object = New Object(27) {}
            exp(0) = Me
            exp(1) = sender
            exp(2) = e
            exp(3) = promptDialog
            exp(4) = keyStoreReady
            ' Slots 5 and 18 are the password and keyPassword positions, filled with a mask string
            ' so the passphrase text is not handed to the logger.
            exp(5) = "***"
            exp(6) = userId
            exp(7) = keySize
            exp(8) = passwordLength
            exp(9) = userEmail
            exp(10) = userName
            exp(11) = compressionList
            exp(12) = compressions
            exp(13) = cipherList
            exp(14) = ciphers
            exp(15) = hashList
            exp(16) = hashes
            exp(17) = selectedAlgorithm
            exp(18) = "***"
            exp(19) = compressionIndex
            exp(20) = hashIndex
            exp(21) = cipherIndex
            exp(22) = expirationDate
            exp(23) = expiringCurve
            exp(24) = curve
            exp(25) = ioError
            exp(26) = passwordError
            exp(27) = pgpError
            ' LogError receives the exception and the snapshot; Throw with no operand then
            ' rethrows the same exception with its stack trace intact, so the caller still sees
            ' the failure.
            ErrorReporter.LogError(exp0, exp) 'this code insert by ManageErrors.exe
            Throw

        End Try
    End Sub

End Class
