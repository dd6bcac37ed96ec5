Imports System.IO
Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.KeyStore
Imports DidiSoft.Pgp.Exceptions

Public Class KeyManagerForm2

    Const KEY_STORE_FILE_NAME As String = "local.keystore"

    ' globals
    Dim myKeyStore As KeyStore
    Dim myListOfKeys As New List(Of KeyPairInformation)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function GetKeyStore() As KeyStore
        Return myKeyStore
    End Function

    Public Sub ApplyStartupSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    Private Sub KeyManagerForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ApplyStartupSettings()

        KeyStorePasswordBox.Enabled = True
        KeyStorePasswordBox.Focus()

        ' load KeyStore from this file
        myKeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, KEY_STORE_FILE_NAME), Helpers.KeyStorePasswordHash)

        DeleteButton.Enabled = False

        PopulateKeyList()

    End Sub

    Public Sub PopulateKeyList()

        ' reset UI
        ListKeys.Items.Clear()
        myListOfKeys.Clear()

        Dim listKeyPairs() As KeyPairInformation = myKeyStore.GetKeys()

        For i = 0 To listKeyPairs.Length - 1 Step 1
            Dim purpose As String = "Encryption/Decryption"
            If Not (listKeyPairs(i).PrivateKey Is Nothing) Then
                purpose += ", Digital Signature"
            End If
            Dim item() As String = {Convert.ToString(listKeyPairs(i).KeyId), listKeyPairs(i).KeyIdHex, listKeyPairs(i).UserIds(0), listKeyPairs(i).Algorithm, Convert.ToString(listKeyPairs(i).KeySize), purpose, Convert.ToString(listKeyPairs(i).CreationTime), Convert.ToString(listKeyPairs(i).ExpirationTime)}
            Dim row As New System.Windows.Forms.ListViewItem(item, 0)
            ListKeys.Items.Add(row)
            ' simply add this to a List(Of KeyPairInformation)
            ' to allow later deletion of entries via selection
            myListOfKeys.Add(listKeyPairs(i))
        Next

    End Sub

    ' Event-Prozeduren
#Region "Events"

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click

        ' check for password - if the KeyStore is password protected,
        ' then reading keys without password will most likely cause an error
        If KeyStorePasswordBox.Text = "" Then
            Dim result As MsgBoxResult = MsgBox("Please enter your key store password first.", MsgBoxStyle.Exclamation, "Error")
            KeyStorePasswordBox.Focus()
            Return
        End If

        Try
            ' read KeyStore from this file
            Dim checkedKeyStore As KeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, KEY_STORE_FILE_NAME), Helpers.ComputeSha256Hash(KeyStorePasswordBox.Text.Trim()))

            ' still a question for deleting keys
            Dim result As DialogResult
            result = MessageBox.Show("Do you really want to delete the selected key?", "Delete Key", MessageBoxButtons.YesNo)

            If result = DialogResult.No Then
                Return
            End If

            If Me.ListKeys.SelectedItems.Count > 0 Then
                myKeyStore.DeleteKey(myListOfKeys(Me.ListKeys.SelectedIndices(0)).KeyId)
                PopulateKeyList()
            Else
                MessageBox.Show("Please select a key from the list.")
            End If

        Catch ioex As IOException
            MessageBox.Show(ioex.Message)

        Catch wpe As WrongPasswordException
            MsgBox("The key store password is incorrect.", MsgBoxStyle.OkOnly, "Wrong Password")

        Catch ex As PGPException
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub OptionCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox.CheckedChanged
        If OptionCheckBox.Checked Then
            KeyStorePasswordBox.PasswordChar = "*"c
        Else
            KeyStorePasswordBox.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub ListKeys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListKeys.SelectedIndexChanged
        If KeyStorePasswordBox.Text = "" Then
            MsgBox("Please enter your key store password first.", MsgBoxStyle.Exclamation, "Key Store Password")
            KeyStorePasswordBox.Focus()
            KeyStorePasswordBox.Enabled = True
            Return
        End If

        If ListKeys.SelectedItems.Count > 0 Then
            DeleteButton.Enabled = True
            HintLabel.Visible = False
            Return
        End If

        DeleteButton.Enabled = False
        HintLabel.Visible = True
    End Sub

    Private Sub KeyStorePasswordBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyStorePasswordBox.Leave
        If KeyStorePasswordBox.Text = "" Then
            DeleteButton.Enabled = False
        Else
            DeleteButton.Enabled = True
        End If
    End Sub

    Private Sub KeyStorePasswordBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyStorePasswordBox.TextChanged
        DeleteButton.Enabled = True
    End Sub

#End Region

End Class
