Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions
Public Partial Class PgpForm
#Region "Fields"
    'keys storage
    Const KEY_STORE_FILE_NAME As String = "local.keystore"
    Dim objKeyStore As DidiSoft.Pgp.KeyStore
    'loaded keys info
    Dim keys As New List(Of DidiSoft.Pgp.KeyPairInformation)
#End Region

#Region "Construcor"
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "Getters"
    Public Function GetKeyStore() As DidiSoft.Pgp.KeyStore
        Return objKeyStore
    End Function
#End Region

#Region "Public Procedures"
    Private Sub ApplySelectedAlgorithms(ByVal objPgpLib As PGPLib)
        'Cypher
        objPgpLib.Cypher = CType([Enum].Parse(GetType(CypherAlgorithm), cmbCypher.SelectedItem.ToString()), CypherAlgorithm)
        'Hash
        objPgpLib.Hash = CType([Enum].Parse(GetType(HashAlgorithm), cmbHash.SelectedItem.ToString()), HashAlgorithm)
        'Compression 
        objPgpLib.Compression = CType([Enum].Parse(GetType(CompressionAlgorithm), cmbCompression.SelectedItem.ToString()), CompressionAlgorithm)
    End Sub
    Public Sub ApplyFormSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = False
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub GlobalDataSigningOnLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyFormSettings()
        Dim objPgpLib As PGPLib = New PGPLib()
        AddHandler objPgpLib.LogEvent, AddressOf Helpers.WriteLogEntry
        For Each c As CypherAlgorithm In [Enum].GetValues(GetType(CypherAlgorithm))
            cmbCypher.Items.Add(c.ToString())
            If objPgpLib.Cypher.Equals(c) Then
                cmbCypher.SelectedIndex = cmbCypher.Items.Count - 1
            End If
        Next
        For Each h As HashAlgorithm In [Enum].GetValues(GetType(HashAlgorithm))
            cmbHash.Items.Add(h.ToString())
            If objPgpLib.Hash.Equals(h) Then
                cmbHash.SelectedIndex = cmbHash.Items.Count - 1
            End If
        Next
        For Each cmp As CompressionAlgorithm In [Enum].GetValues(GetType(CompressionAlgorithm))
            cmbCompression.Items.Add(cmp.ToString())
            If objPgpLib.Compression.Equals(cmp) Then
                cmbCompression.SelectedIndex = cmbCompression.Items.Count - 1
            End If
        Next
        cmbCypher.SelectedIndex = 0
        cmbHash.SelectedIndex = 0
        GetIdButton.Enabled = False
        RecipientKeyText.Enabled = True
        PrivateKeyIdText.Enabled = False
        txtStringSigningESPassword.Enabled = False
        EncryptedStringText.Enabled = False
        EncryptButton.Enabled = False
    End Sub
    Private Sub RecipientKeyText_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RecipientKeyText.MouseDoubleClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If RecipientKeyText.TextLength > 0 Then
                If MessageBox.Show("Text is already in the textbox. Are you sure you want to add the new data to the existing text?", "Warning", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    RecipientKeyText.SelectionStart = RecipientKeyText.SelectionStart + RecipientKeyText.TextLength
                End If
            End If
            RecipientKeyText.Paste()
            Clipboard.Clear()
        End If
    End Sub
    Private Sub btnEncryptS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptButton.Click
        Dim prompt As KeyPromptDialog
        Dim recepientKeyId As String
        Dim mainForm As MainForm2
        Dim store As KeyStore
        Dim isValid As Boolean
        Dim objPgpLib As PGPLib
        Dim passwrd As String
        Dim privateKeyId As String
        Dim plainString As String
        Dim encryptedString As String
        prompt = New KeyPromptDialog(KeyPromptMode.Confirm, "Encrypt and sign the data?")
        prompt.Message = prompt.Message & Helpers.ConfirmMessage
        Dim shown As Boolean = prompt.ShowPrompt()
        If prompt.Result <> Windows.Forms.DialogResult.OK Then
            MsgBox("The operation was cancelled.", MsgBoxStyle.Information, "Encryption")
        Else
            Try
                isValid = Helpers.ConfirmOverwrite(RecipientKeyText, "Please enter the recipient key.") AndAlso Helpers.ConfirmOverwrite(txtStringSigningESPassword, "Please enter the password.")
                If isValid Then
                    privateKeyId = Me.PrivateKeyIdText.Text
                    passwrd = Me.txtStringSigningESPassword.Text
                    recepientKeyId = Me.RecipientKeyText.Text
                    mainForm = New MainForm2()
                    store = New KeyStore(System.IO.Path.Combine(Helpers.DataFolder, KEY_STORE_FILE_NAME), Helpers.KeyStorePasswordHash)
                    objPgpLib = New PGPLib()
                    AddHandler objPgpLib.LogEvent, AddressOf Helpers.WriteLogEntry
                    objPgpLib.Pgp2Compatible = Me.Pgp2CompatibleCheck.Checked
                    objPgpLib.Comment = Me.CommentText.Text
                    objPgpLib.VersionHeader = Helpers.VersionHeader
                    ApplySelectedAlgorithms(objPgpLib)
                    If store.ContainsKey(recepientKeyId) Then
                        objPgpLib.VersionHeader = Helpers.VersionHeader
                        plainString = Me.PlanStringText.Text
                        encryptedString = objPgpLib.SignAndEncryptString(plainString, store, privateKeyId, passwrd, recepientKeyId)
                        EncryptedStringText.Enabled = True
                        EncryptedStringText.Text = encryptedString
                    Else
                        EncryptedStringText.Text = "No public key for " & recepientKeyId & " was found in the key store."
                    End If
                End If
            Catch ex As System.IO.IOException
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Catch ex As WrongPasswordException
                Dim keyInfo As KeyPairInformation = store.GetKey(PrivateKeyIdText.Text)
                MsgBox("The password for the private key " & keyInfo.UserId & " is not correct.", MsgBoxStyle.Exclamation, "Wrong password")
            Catch ex As WrongPrivateKeyException
                Dim keyInfo As KeyPairInformation = store.GetKey(PrivateKeyIdText.Text)
                MsgBox("The private key " & keyInfo.UserId & " cannot be used for signing.", MsgBoxStyle.Exclamation, "Wrong private key")
            End Try
        End If
    End Sub
    Private Sub btnGetID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetIdButton.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub
    Private Sub RecipientKeyText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecipientKeyText.Leave
        If RecipientKeyText.Text = "" Then
            PrivateKeyIdText.Enabled = False
        Else
            PrivateKeyIdText.Enabled = True
        End If
    End Sub
    Private Sub RecipientKeyText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecipientKeyText.TextChanged
        PrivateKeyIdText.Enabled = True
    End Sub
    Private Sub PrivateKeyIdText_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrivateKeyIdText.MouseDoubleClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If PrivateKeyIdText.TextLength > 0 Then
                If MessageBox.Show("Text is already in the textbox. Are you sure you want to add the new data to the existing text?", "Warning", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    PrivateKeyIdText.SelectionStart = RecipientKeyText.SelectionStart + PrivateKeyIdText.TextLength
                End If
            End If
            PrivateKeyIdText.Paste()
            Clipboard.Clear()
        End If
    End Sub
    Private Sub PrivateKeyIdText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrivateKeyIdText.Leave
        If PrivateKeyIdText.Text = "" Then
            txtStringSigningESPassword.Enabled = False
        Else
            txtStringSigningESPassword.Enabled = True
        End If
    End Sub
    Private Sub PrivateKeyIdText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrivateKeyIdText.TextChanged
        txtStringSigningESPassword.Enabled = True
    End Sub
    Private Sub txtStringSigningESPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStringSigningESPassword.Leave
        If txtStringSigningESPassword.Text = "" Then
            EncryptButton.Enabled = False
        Else
            EncryptButton.Enabled = True
        End If
    End Sub
    Private Sub txtStringSigningESPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStringSigningESPassword.TextChanged
        EncryptButton.Enabled = True
    End Sub
    Private Sub Label13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.Click
    End Sub
    Private Sub AsciiArmorCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AsciiArmorCheck.CheckedChanged
        If AsciiArmorCheck.Checked Then
            txtStringSigningESPassword.PasswordChar = "*"c
        Else
            txtStringSigningESPassword.PasswordChar = ChrW(0)
        End If
    End Sub
#End Region

End Class
