Imports System.IO

Partial Public Class EncryptionForm2

#Region "Classwide declarations"

    Private Const PublicKeyStore As String = "local.keystore"

#End Region

#Region "Public functions"

    Public Sub ConfigureForm()

        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        '
        ' Reset the Start Position
        '
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ControlBox = False

    End Sub
#End Region

#Region "Form load"

    Private Sub EncryptionForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ConfigureForm()
        '
        ' All disabled until the passwords are entered
        '
        Me.PrivateKeyPassword.Enabled = False
        Me.txtEncryptedFile.Enabled = False
        Me.btnEncFile.Enabled = False
        Me.txtDataEncryptionFile.Enabled = False
        Me.btnBroDataFile.Enabled = False
        Me.btnEncrypt4.Enabled = False

    End Sub

#End Region

#Region "Menu Call screens"

    Private Sub ShowHelpScreen(ByVal sender As Object, ByVal e As System.EventArgs)

        Helpers.DefaultKeyManagerForm.ShowDialog()
        Me.StartHereLabel.Visible = False
        Me.KeyStorePassword.Enabled = True

    End Sub

#End Region

#Region "Enable necessary things on check"

    Private Sub AsterisksCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsterisksCheck.CheckedChanged

        If Me.AsterisksCheck.Checked Then
            Me.PrivateKeyPassword.PasswordChar = "*"c
        Else
            Me.PrivateKeyPassword.PasswordChar = ChrW(0)
        End If

    End Sub

    Private Sub AsterisksKeyStoreCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsterisksKeyStoreCheck.CheckedChanged

        If Me.AsterisksKeyStoreCheck.Checked Then
            Me.KeyStorePassword.PasswordChar = "*"c
        Else
            Me.KeyStorePassword.PasswordChar = ChrW(0)
        End If

    End Sub

    Private Sub btnEncFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEncFile.Click

        If Me.AsciiEncryptCheck.Checked Then
            Helpers.BrowseOpenFileFiltered(txtEncryptedFile, OpenDialog)
        Else
            Helpers.BrowseSaveFileOnly(txtEncryptedFile, OpenDialog)
        End If

    End Sub

    Private Sub btnBroDataFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBroDataFile.Click

        Helpers.BrowseSaveFile(txtDataEncryptionFile, saveFileDialog)

    End Sub

#End Region

#Region "Button click"

    Private Sub btnEncrypt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt4.Click

        Dim keyPrompt As KeyPromptDialog
        Dim encryptedFile As String
        Dim keyStorePW As String
        Dim theKS As DidiSoft.Pgp.KeyStore
        Dim isValid As Boolean
        Dim dataFile As String
        Dim aPgp As DidiSoft.Pgp.PGPLib
        Dim priKeyPW As String

        Try
            keyPrompt = New KeyPromptDialog(CType(ResourceTable.ReadInt32(7976), KeyPromptMode), StringTable.ReadString(1778))
            keyPrompt.Message = keyPrompt.Message & Helpers.ConfirmMessage
            Dim resPrompt As Boolean = keyPrompt.ShowPrompt()
            If keyPrompt.Result <> DialogResult.OK Then
                Dim result As MsgBoxResult = MsgBox(StringTable.ReadString(7041), MsgBoxStyle.OkOnly, StringTable.ReadString(1657))
                Return
            End If

            keyStorePW = KeyStorePassword.Text

            '
            ' Check all values have been given and populated
            '
            isValid = Helpers.ConfirmOverwrite(KeyStorePassword, StringTable.ReadString(11369)) AndAlso _
                      Helpers.ConfirmOverwrite(PrivateKeyPassword, StringTable.ReadString(11432)) AndAlso _
                      Helpers.ConfirmOverwrite(txtEncryptedFile, StringTable.ReadString(11511)) AndAlso _
                      Helpers.ConfirmOverwrite(txtDataEncryptionFile, StringTable.ReadString(11580))
            If Not isValid Then
                Return
            End If

            '
            ' Load the KeyStore
            '
            theKS = New DidiSoft.Pgp.KeyStore(Helpers.DataFolder & StringTable.ReadString(7394), Helpers.ComputeSha256Hash(keyStorePW))

            'Initialize the Pgp Library object
            aPgp = New DidiSoft.Pgp.PGPLib()

            'Prepare necessary events handles for the logging
            AddHandler aPgp.LogEvent, AddressOf Helpers.WriteLogEntry

            aPgp.Pgp2Compatible = Pgp2CompatibleCheck.Checked

            encryptedFile = txtEncryptedFile.Text
            dataFile = txtDataEncryptionFile.Text
            priKeyPW = PrivateKeyPassword.Text

            Dim theOutputFile As String = aPgp.DecryptFile(encryptedFile, theKS, priKeyPW, dataFile)

            '
            ' Report to user success or not
            '
            If File.Exists(dataFile) Then
                Dim result As MsgBoxResult = MsgBox(StringTable.ReadString(11643) & dataFile, MsgBoxStyle.OkOnly, StringTable.ReadString(11710))
            Else
                Dim result As MsgBoxResult = MsgBox(StringTable.ReadString(11751), MsgBoxStyle.OkOnly, StringTable.ReadString(11751))
            End If

        Catch ex As System.IO.IOException
            'If we get this exception then a IO error happened. Probably some of the 
            ' files that we need are missing or not enough privileges to access, etc.
            Dim result As MsgBoxResult = MsgBox(ex.Message, MsgBoxStyle.Exclamation, Nothing)
            Beep()

        Catch ex As DidiSoft.Pgp.Exceptions.WrongPasswordException
            'We got this exception when the password that we specified to decrypt the private key
            ' is wrong.
            MsgBox("Encryption failed!" & ChrW(13) & ChrW(13) & "Please set file correctly", MsgBoxStyle.OkOnly, "File Encryption Failure")
            Beep()

        Catch ex As DidiSoft.Pgp.PGPException
            'In case of PGP Error (wrong file format or not PGP data at all)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Nothing)
            Beep()

        End Try

    End Sub

#End Region

#Region "All is ready"

    Private Sub PrivateKeyPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrivateKeyPassword.TextChanged

        Me.txtEncryptedFile.Enabled = True
        Me.btnEncFile.Enabled = True

    End Sub

    Private Sub KeyStorePassword_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyStorePassword.Leave

    End Sub

    Private Sub KeyStorePassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyStorePassword.TextChanged

        Me.PrivateKeyPassword.Enabled = True
        Me.StartHereLabel.Visible = False

    End Sub

    Private Sub txtEncryptedFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEncryptedFile.TextChanged

        Me.txtDataEncryptionFile.Enabled = True
        Me.btnBroDataFile.Enabled = True

    End Sub

    Private Sub txtDataEncryptionFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataEncryptionFile.TextChanged

        Me.btnEncrypt4.Enabled = True

    End Sub

#End Region


End Class
