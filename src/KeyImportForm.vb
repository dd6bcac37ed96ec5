Imports DidiSoft.Pgp
Imports System.io
Imports DidiSoft.Pgp.KeyStore
Imports DidiSoft.Pgp.Exceptions
Public Class KeyImportForm

#Region "Object Declarations"
    'Form Globals
    ' declare a keystore path for the current Keystore 
    Private Const CURRENT_KEYSTORE_NAME As String = "local.keystore"
    ' Declare a global layer to track the keystore object
    Private m_oPGP As KeyStore
    ' declare a list of keypairinformation for the keystore 
    Private keyPairInformations As New List(Of KeyPairInformation)


#End Region

    Public Sub New()

        InitializeComponent()

    End Sub


    Public Function GetKeyStore() As KeyStore

        Return m_oPGP

    End Function


    Public Sub RestoreWindowSettings()

        MaximizeBox = True

        MinimizeBox = True

        StartPosition = FormStartPosition.CenterScreen

        ControlBox = True

    End Sub


    Private Sub ImportKeyButton_Click(sender As Object, e As EventArgs) Handles ImportKeyButton.Click

        ' the key data is imported into the keystore, either from the pasted import string or from the located key file

        Try
            m_oPGP = New KeyStore(Path.Combine(Helpers.DataFolder, CURRENT_KEYSTORE_NAME), Helpers.KeyStorePasswordHash)

            If (PgpBlockCheckBox.Checked And PublicKeyRadioButton.Checked) Then

                If ImportStringTextBox.Text = "" Then
                    MsgBox("Please paste the public key import string", MsgBoxStyle.Exclamation, "Import Public Keys")
                    ImportStringTextBox.Focus()
                    Exit Sub
                End If

                Dim pgpInfo As KeyPairInformation = m_oPGP.ImportPublicKey(ImportStringTextBox.Text)

            ElseIf (PgpBlockCheckBox.Checked And PrivateKeyRadioButton.Checked) Then

                If ImportStringTextBox.Text = "" Then
                    MsgBox("Please paste the private key import string", MsgBoxStyle.Exclamation, "Import Private Keys")
                    ImportStringTextBox.Focus()
                    Exit Sub
                End If

                Dim pgpInfo As KeyPairInformation = m_oPGP.ImportPrivateKey(ImportStringTextBox.Text)

            ElseIf (PgpBlockCheckBox.Checked And KeypairRadioButton.Checked) Then

                If ImportStringTextBox.Text = "" Then
                    MsgBox("Please paste the key pair import string", MsgBoxStyle.Exclamation, "Import Key Pairs")
                    ImportStringTextBox.Focus()
                    Exit Sub
                End If

                Dim pgpInfo As KeyPairInformation() = m_oPGP.ImportKeyRing(ImportStringTextBox.Text)

            ElseIf (PgpBlockCheckBox.Checked = False And PublicKeyRadioButton.Checked) Then

                If ImportPgpTextBox.Text = "" Then
                    MsgBox("Please paste the public key import string", MsgBoxStyle.Exclamation, "Import Public Keys")
                    LocateKeysButton.Focus()
                    Exit Sub
                End If

                m_oPGP.ImportPublicKey(ImportPgpTextBox.Text)

            ElseIf (PgpBlockCheckBox.Checked = False And PrivateKeyRadioButton.Checked) Then

                If ImportPgpTextBox.Text = "" Then
                    MsgBox("Please paste the private key import string", MsgBoxStyle.Exclamation, "Import Private Keys")
                    LocateKeysButton.Focus()
                    Exit Sub
                End If

                Dim pgpInfo As KeyPairInformation = m_oPGP.ImportPrivateKey(ImportPgpTextBox.Text)

            ElseIf (PgpBlockCheckBox.Checked = False And KeypairRadioButton.Checked) Then

                If ImportPgpTextBox.Text = "" Then
                    MsgBox("Please paste the key pair import string", MsgBoxStyle.Exclamation, "Import Key Pairs")
                    LocateKeysButton.Focus()
                    Exit Sub
                End If

                m_oPGP.ImportKeyRing(ImportPgpTextBox.Text)

                m_oPGP.Save()

            Else

                Exit Sub

            End If

            MessageBox.Show("Imported Success")


        Catch fex As IOException

            MessageBox.Show(fex.Message)

        Catch cex As PGPException

            If (TypeOf cex Is NonPGPDataException) Then
                MessageBox.Show("Not PGP")

            ElseIf (TypeOf cex Is IntegrityCheckException) Then
                MessageBox.Show("File has been altered or corrupted")

            ElseIf (TypeOf cex Is FileIsPBEEncryptedException) Then
                ' File is encrypted with password only 

                MessageBox.Show("File is encrypted with password only")

            ElseIf (TypeOf cex Is WrongPrivateKeyException) Then

                Dim rex = MessageBox.Show("Either wrong key is used or one of the key pairs is revoked")

                MessageBox.Show(cex.Message)

            ElseIf (TypeOf cex Is WrongPasswordException) Then

                MessageBox.Show("Wrong Password ", "PGPLib")

                '   This exception is thrown when a wrong password is entered.

            Else

                MessageBox.Show("")

            End If

        End Try


    End Sub


    Private Sub LocateKeysButton_Click(sender As Object, e As EventArgs) Handles LocateKeysButton.Click

        Try

            If PublicKeyRadioButton.Checked Or PrivateKeyRadioButton.Checked Then
                Dim dialogTitle As String = "Locate the Public Keys"
                Dim keyDialog As New OpenFileDialog
                keyDialog.Filter = "PGP Key Files (*.asc)|*.asc|All Files (*.*)|*.*"
                keyDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                keyDialog.Title = dialogTitle
                keyDialog.FilterIndex = 1
                keyDialog.Multiselect = False

                If keyDialog.ShowDialog() = DialogResult.OK Then
                    Dim PkeyLoaction As String = keyDialog.FileName
                    ' Set to Key location
                    ImportPgpTextBox.Text = PkeyLoaction
                End If

                ImportKeyButton.Enabled = True

                If ImportPgpTextBox.Text = "" Then
                    ImportKeyButton.Enabled = False
                End If

            Else
                Dim keyDialog As New OpenFileDialog
                keyDialog.Filter = "PGP Key Files (*.asc)|*.asc|All Files (*.*)|*.*"
                keyDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                keyDialog.Title = "Locate the Key Pair"
                keyDialog.FilterIndex = 1
                keyDialog.Multiselect = False

                If keyDialog.ShowDialog() = DialogResult.OK Then
                    Dim PkeyLoaction As String = keyDialog.FileName
                    ImportPgpTextBox.Text = PkeyLoaction
                End If

                ImportKeyButton.Enabled = True

                If ImportPgpTextBox.Text = "" Then
                    ImportKeyButton.Enabled = False
                End If

            End If

        Catch fexf As Exception
            MessageBox.Show(fexf.Message)

        End Try


    End Sub


    Private Sub KeyImportForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        RestoreWindowSettings()

        PublicKeyRadioButton.Checked = True

        PgpBlockCheckBox.Checked = False

        ImportKeyButton.Enabled = False

        ImportStringTextBox.Enabled = False

    End Sub


    Private Sub CloseForm(sender As Object, e As EventArgs)

        Close()

    End Sub


    Private Sub PgpBlockCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles PgpBlockCheckBox.CheckedChanged

        If PgpBlockCheckBox.Checked Then
            ImportKeyButton.Enabled = True
            ImportPgpTextBox.Text = ""
            ImportPgpTextBox.Enabled = False
        ElseIf ImportPgpTextBox.Text = "" Then
            ImportKeyButton.Enabled = False
        End If

        ImportStringTextBox.Enabled = True

    End Sub

End Class
