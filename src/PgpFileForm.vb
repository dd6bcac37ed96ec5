Imports System.IO
Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions


Public Class PgpFileForm

    Private Const KeyStoreFileName As String = "local.keystore"
    Private loadedKeyStore As DidiSoft.Pgp.KeyStore
    Private privateKeys As List(Of KeyPairInformation) = New List(Of KeyPairInformation)

    Public Function GetKeyStore() As DidiSoft.Pgp.KeyStore
        Return loadedKeyStore
    End Function


    '*** Initialization
    Public Sub ApplyFormSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    Private Sub PgpFileForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyFormSettings()
        Me.txtPrivateKeyPW.Enabled = False
        Me.txtDataToEncFile.Enabled = False
        Me.btnBroDataFile.Enabled = False
        Me.btnDecrypt.Enabled = False
        Me.txtEncryptedFile.Enabled = False
        Me.btnEncFile.Enabled = False
    End Sub

    Private Sub btnEncFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEncFile.Click

        If (Me.CheckAsciiEncrypt2.Checked) Then
            Helpers.BrowseOpenFileFiltered(Me.txtEncryptedFile, Me.SourceFileDialog)
        Else
            Helpers.BrowseOpenFile(Me.txtEncryptedFile, Me.SourceFileDialog)
        End If


        Me.txtDataToEncFile.Enabled = True
        Me.btnBroDataFile.Enabled = True
    End Sub

    Private Sub btnBroDataFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBroDataFile.Click
        Helpers.BrowseSaveFile(Me.txtDataToEncFile, Me.TargetFileDialog)
        Me.btnDecrypt.Enabled = True
    End Sub


    ' *** Perform the Decryption Process ***
    Private Sub btnDecrypt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        Dim keyPrompt As KeyPromptDialog = Nothing

        Try
            If txtEncryptedFile.Text = "" Or txtDataToEncFile.Text = "" Or txtPrivateKeyPW.Text = "" Then
                btnDecrypt.Enabled = False
                MsgBox("Please fill in all required fields before decrypting.", MsgBoxStyle.Exclamation, "Missing Input")
                Exit Sub
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.ToString, "Error")
            Application.Exit()
        End Try

        keyPrompt = New KeyPromptDialog(KeyPromptMode.Decrypt, "Decrypt File")
        keyPrompt.Message = keyPrompt.Message & Helpers.ConfirmMessage
        Dim shown As Boolean = keyPrompt.ShowPrompt()

        If keyPrompt.Result <> DialogResult.OK Then
            MsgBox("The decryption was cancelled.", MsgBoxStyle.Information, "Error")
        Else
            Try
                If File.Exists(txtDataToEncFile.Text) Then
                    Dim overwrite As DialogResult = MessageBox.Show("The target file " & txtDataToEncFile.Text & " already exists. Cancel the decryption?", "File Exists", MessageBoxButtons.YesNo)
                    If overwrite = DialogResult.Yes Then
                        Exit Sub
                    End If
                Else
                    Dim pgpKeyStore As DidiSoft.Pgp.KeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, KeyStoreFileName), Helpers.ComputeSha256Hash(TextKeyStore.Text))
                    Dim pgp As PGPLib = New PGPLib
                    AddHandler pgp.LogEvent, AddressOf Helpers.WriteLogEntry
                    pgp.Pgp2Compatible = CheckPgp2Compatible.Checked

                    Dim mainWindow As MainForm2 = New MainForm2

                    Dim PGPPassword As String = txtPrivateKeyPW.Text
                    Dim asciiArmor As Boolean = CheckAsciiEncrypt2.Checked
                    pgp.Comment = Helpers.VersionHeader

                    Dim ret As Boolean = pgp.DecryptAndVerifyFile(txtEncryptedFile.Text, pgpKeyStore, PGPPassword, txtDataToEncFile.Text)

                    If ret Then
                        If File.Exists(txtDataToEncFile.Text) Then
                            Dim confirm As DialogResult = MessageBox.Show("The file was decrypted to " & txtDataToEncFile.Text & " and the signature is valid.", "Decrypt")
                        Else
                            Dim confirm As DialogResult = MessageBox.Show("The signature is valid.", "Decrypt")
                        End If
                    Else
                        If File.Exists(txtDataToEncFile.Text) Then
                            Dim confirm As DialogResult = MessageBox.Show("The file was decrypted, but the signature could not be verified.", "Verification")
                        Else
                            Dim confirm As DialogResult = MessageBox.Show("The file could not be decrypted or verified.", "Verification")
                        End If
                    End If
                End If
            Catch i As IOException
                Dim confirm As MsgBoxResult = MsgBox(i.ToString, MsgBoxStyle.Critical, "Error")
                Application.Exit()
            Catch p As WrongPrivateKeyException
                Dim confirm As MsgBoxResult = MsgBox("The file was not encrypted with a key from this key store.", MsgBoxStyle.Critical, "Key Error")
                Application.Exit()
            Catch p As WrongPasswordException
                MsgBox("The secret key password is wrong.", MsgBoxStyle.Critical, "Key Error")
                Application.Exit()
            Catch p As NonPGPDataException
                MsgBox("The selected file does not contain PGP data.", MsgBoxStyle.Critical, "Invalid Data")
                Application.Exit()
            End Try
        End If
    End Sub

    Private Sub OnPromptCancelled(ByVal sender As Object, ByVal e As System.EventArgs)
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub

    Private Sub txtDataToEncFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataToEncFile.TextChanged
    End Sub

    Private Sub CheckUsePassword_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckUsePassword.CheckedChanged
        If (Me.CheckUsePassword.Checked) Then
            txtPrivateKeyPW.PasswordChar = "*"c
        Else
            txtPrivateKeyPW.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub txtEncryptedFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEncryptedFile.TextChanged
        Me.txtDataToEncFile.Enabled = True
        Me.btnBroDataFile.Enabled = True
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If (Me.CheckBox1.Checked) Then
            TextKeyStore.PasswordChar = "*"c
        Else
            TextKeyStore.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub TextKeyStore_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextKeyStore.TextChanged
        Me.txtPrivateKeyPW.Enabled = True
    End Sub

    Private Sub txtPrivateKeyPW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrivateKeyPW.TextChanged
        Me.txtEncryptedFile.Enabled = True
        Me.btnEncFile.Enabled = True
    End Sub
End Class
