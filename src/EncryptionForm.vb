Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions
Public Class EncryptionForm

    Private Const KeyStoreFileName As String = "local.keystore"

    ' The key store (key ring) used by the Form.
    Private pgpKeyStore As KeyStore

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Function GetKeyStore() As KeyStore
        Return pgpKeyStore
    End Function

    Public Sub ApplyStartupSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ControlBox = True
    End Sub

    Private Sub EncryptionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyStartupSettings()
        Application.DoEvents()

        Me.RecipientKeyIdTextBox.Enabled = False
        Me.PrivateKeyTextBox.Enabled = False
        Me.txtPrivateKeyPW.Enabled = False
        Me.txtDataToEncFile.Enabled = False
        Me.btnBroDataFile.Enabled = False
        Me.txtEncryptedOutputFile.Enabled = False
        Me.btnOutputFile.Enabled = False
        Me.btnEncrypt.Enabled = False
        Me.GetIdButton.Enabled = False

        Me.StartupTimer.Start()
        Me.StartupTimer.Interval = 500
    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        Dim keyPrompt As KeyPromptDialog
        Dim asciiArmor As Boolean
        Dim checksPassed As Boolean
        Dim pgp As PGPLib
        Dim recipientId As String
        Dim privateKeyId As String
        Dim privateKeyPassword As String
        Dim integrityCheck As Boolean
        Dim ioe As System.IO.IOException
        Dim wrongPassword As WrongPasswordException
        Dim pgpError As PGPException

        Try
            keyPrompt = New KeyPromptDialog(KeyPromptMode.Confirm, "Encrypt and sign")
            keyPrompt.Message = keyPrompt.Message & Helpers.ConfirmMessage
            keyPrompt.ShowPrompt()

            If keyPrompt.Result = DialogResult.OK Then
                checksPassed = Helpers.ConfirmOverwrite(Me.KeyStorePathTextBox, "Please enter the key store password.") AndAlso _
                    Helpers.ConfirmOverwrite(Me.RecipientKeyIdTextBox, "Please enter the recipient key ID.") AndAlso _
                    Helpers.ConfirmOverwrite(Me.PrivateKeyTextBox, "Please enter the private key ID.") AndAlso _
                    Helpers.ConfirmOverwrite(Me.txtDataToEncFile, "Please select the file to encrypt.") AndAlso _
                    Helpers.ConfirmOverwrite(Me.txtEncryptedOutputFile, "Please select the output file.")

                If checksPassed Then
                    pgpKeyStore = New KeyStore(System.IO.Path.Combine(Helpers.DataFolder, KeyStoreFileName), Helpers.ComputeSha256Hash(Trim(Me.KeyStorePathTextBox.Text)))

                    ' create a PGPLib instance and use it for encryption
                    pgp = New PGPLib()
                    AddHandler pgp.LogEvent, AddressOf Helpers.WriteLogEntry

                    ' ENCRYPT with PGP 2.6 compatible format ?
                    pgp.Pgp2Compatible = Me.Pgp2CompatibleCheckBox.Checked
                    pgpKeyStore.AutoSave = False
                    pgp.Comment = Helpers.VersionHeader

                    ' use ASCII armor ?
                    asciiArmor = Me.AsciiArmorCheckBox.Checked

                    ' protect integrity will add MDC/SHA for the integrity of the message
                    integrityCheck = Me.IntegrityCheckBox.Checked

                    recipientId = Me.RecipientKeyIdTextBox.Text
                    privateKeyId = Me.PrivateKeyTextBox.Text
                    privateKeyPassword = Me.txtPrivateKeyPW.Text

                    pgp.SignAndEncryptFile(Me.txtDataToEncFile.Text, pgpKeyStore, privateKeyId, privateKeyPassword, recipientId, Me.txtEncryptedOutputFile.Text, asciiArmor, integrityCheck)

                    If System.IO.File.Exists(Trim(Me.txtEncryptedOutputFile.Text)) Then
                        MsgBox("Encrypt and sign operation completed successfully. The result file is a valid signed PGP file and the signature is OK", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Encrypt and sign operation result.")
                    Else
                        MsgBox("Encrypt and sign operation failed. The result file is NOT a valid PGP file. Maybe the original data file is protected or missing.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Encrypt and sign operation result.")
                    End If
                End If
            End If

        Catch ex As System.IO.IOException
            ioe = ex
            Dim resultOutput As MsgBoxResult = MsgBox(ioe.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Encrypt  error")

        Catch ex As WrongPasswordException
            wrongPassword = ex
            MsgBox("Cannot find the private key password in the key store. The passphrase may be invalid.")

        Catch ex As PGPException
            pgpError = ex
            MsgBox(pgpError.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Encrypt and sign error")
        End Try

    End Sub

    Private Sub GetIdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetIdButton.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
        Me.StartHereLabel.Visible = False
        Me.RecipientKeyIdTextBox.Enabled = True
        Me.StartupTimer.Stop()
    End Sub

    Private Sub btnBroDataFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBroDataFile.Click
        Helpers.BrowseOpenFileWithPattern(Me.txtDataToEncFile, Me.InputFileDialog)
        Me.txtEncryptedOutputFile.Enabled = True
        Me.btnOutputFile.Enabled = True
    End Sub

    Private Sub btnOutputFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputFile.Click
        If Me.AsciiArmorCheckBox.Checked Then
            Helpers.BrowseSaveFileFiltered(Me.txtEncryptedOutputFile, Me.saveFileDialog)
        Else
            Helpers.BrowseSaveFileOnly(Me.txtEncryptedOutputFile, Me.saveFileDialog)
        End If
        Me.btnEncrypt.Enabled = True
    End Sub

    Private Sub ShowPasswordCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPasswordCheckBox.CheckedChanged
        If Me.ShowPasswordCheckBox.Checked Then
            Me.txtPrivateKeyPW.PasswordChar = ChrW(8226)
        Else
            Me.txtPrivateKeyPW.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub RecipientKeyIdTextBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecipientKeyIdTextBox.DoubleClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If Me.RecipientKeyIdTextBox.TextLength > 0 Then
                If MessageBox.Show("More than one files are already selected for encryption." & vbCrLf & _
                    "Do you want to add the file to the list ?", "Paste", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Me.RecipientKeyIdTextBox.SelectionStart = Me.RecipientKeyIdTextBox.SelectionStart + Me.RecipientKeyIdTextBox.TextLength
                End If
            End If
            Me.RecipientKeyIdTextBox.Paste()
            Application.DoEvents()
            Me.PrivateKeyTextBox.Focus()
        End If
    End Sub

    Private Sub RecipientKeyIdTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecipientKeyIdTextBox.TextChanged
        Me.PrivateKeyTextBox.Enabled = True
    End Sub

    Private Sub PrivateKeyTextBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateKeyTextBox.DoubleClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If Me.PrivateKeyTextBox.TextLength > 0 Then
                If MessageBox.Show("More than one files are already selected for encryption." & vbCrLf & _
                    "Do you want to add the file to the list ?", "Paste", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Me.PrivateKeyTextBox.SelectionStart = Me.PrivateKeyTextBox.SelectionStart + Me.PrivateKeyTextBox.TextLength
                End If
            End If
            Me.PrivateKeyTextBox.Paste()
            Application.DoEvents()
            Dim focused As Boolean = Me.txtPrivateKeyPW.Focus()
        End If
    End Sub

    Private Sub PrivateKeyTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateKeyTextBox.TextChanged
        Me.txtPrivateKeyPW.Enabled = True
    End Sub

    Private Sub txtPrivateKeyPW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrivateKeyPW.TextChanged
        Me.txtDataToEncFile.Enabled = True
        Me.btnBroDataFile.Enabled = True
    End Sub

    Private Sub StartupTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartupTimer.Tick
        Me.StartHereLabel.Visible = (Me.StartHereLabel.Visible = False)
    End Sub

    Private Sub MaskKeyStoreCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaskKeyStoreCheckBox.CheckedChanged
        If Me.MaskKeyStoreCheckBox.Checked Then
            Me.KeyStorePathTextBox.PasswordChar = ChrW(8226)
        Else
            Me.KeyStorePathTextBox.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub KeyStorePathTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyStorePathTextBox.TextChanged
        Me.StartHereLabel.Visible = True
        Me.GetIdButton.Enabled = True
    End Sub

End Class
