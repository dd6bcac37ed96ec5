Imports System.IO
Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions


Public Class PgpToolForm

    Dim EncryptionOptions As MainForm2
    Const KEY_STORE_FILE As String = "local.keystore"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub SetStatusListener(ByVal eopti As MainForm2)
        EncryptionOptions = eopti

    End Sub


    Private Sub SelectEncryptionAlgorithms(ByVal PGPLib As PGPLib)
        PGPLib.Cypher = DirectCast([Enum].Parse(GetType(CypherAlgorithm), CStr(cmbCypher.SelectedItem)), CypherAlgorithm)

        PGPLib.Hash = DirectCast([Enum].Parse(GetType(HashAlgorithm), CStr(cmbHash.SelectedItem)), HashAlgorithm)

        PGPLib.Compression = DirectCast([Enum].Parse(GetType(CompressionAlgorithm), CStr(cmbCompression.SelectedItem)), CompressionAlgorithm)

    End Sub


    Public Sub InitializeFormSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' Handles the Load event of the form.
    ''' </summary>
    ''' <param name="_sender">The _sender.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub Form1_Load(ByVal _sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InitializeFormSettings()

        Dim PGPLib As PGPLib = New PGPLib()
        ' Attach the logging event handler
        AddHandler PGPLib.LogEvent, AddressOf Helpers.WriteLogEntry

        For Each cypher As CypherAlgorithm In [Enum].GetValues(GetType(CypherAlgorithm))
            Dim _int As Integer = cmbCypher.Items.Add(cypher.ToString())

            If PGPLib.Cypher.Equals(cypher) Then
                cmbCypher.SelectedIndex = cmbCypher.Items.Count - 1
            End If
        Next

        For Each hash As HashAlgorithm In [Enum].GetValues(GetType(HashAlgorithm))
            Dim _int As Integer = cmbHash.Items.Add(hash.ToString())

            If PGPLib.Hash.Equals(hash) Then
                cmbHash.SelectedIndex = cmbHash.Items.Count - 1
            End If
        Next

        For Each compression As CompressionAlgorithm In [Enum].GetValues(GetType(CompressionAlgorithm))
            Dim _int As Integer = cmbCompression.Items.Add(compression.ToString())

            If PGPLib.Compression.Equals(compression) Then
                cmbCompression.SelectedIndex = cmbCompression.Items.Count - 1
            End If
        Next

        cmbCypher.SelectedIndex = 0
        cmbHash.SelectedIndex = 0
        txtStringSigningESPassword.Enabled = False
        _txtPlanString.Enabled = False
        _btnDecryptS.Enabled = False
    End Sub

    Private Sub btnDecryptS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnDecryptS.Click
        Dim passwordDialog As KeyPromptDialog = New KeyPromptDialog(KeyPromptMode.Password, "Private Key Password")
        passwordDialog.Message = passwordDialog.Message & Helpers.ConfirmMessage
        passwordDialog.ShowPrompt()
        If passwordDialog.Result <> DialogResult.OK Then
            MsgBox("The operation was cancelled.", MsgBoxStyle.Information, "Decrypt String")
        Else
            Try
                Dim encryptedString As String = _txtEncryptedString.Text
                Dim password As String = txtStringSigningESPassword.Text
                Dim plainString As String = ""
                Dim pgp As PGPLib = New PGPLib()
                AddHandler pgp.LogEvent, AddressOf Helpers.WriteLogEntry
                pgp.Pgp2Compatible = PGP2Compatible.Checked
                pgp.Comment = _txtComment.Text
                pgp.VersionHeader = Helpers.VersionHeader
                Dim store As KeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, KEY_STORE_FILE), Helpers.KeyStorePasswordHash)
                store.AutoSave = False
                Dim signatureValid As Boolean = pgp.DecryptAndVerifyString(encryptedString, store, password, plainString)
                _txtPlanString.Text = plainString
                If signatureValid Then
                    MsgBox("The string was decrypted and the signature is valid.", MsgBoxStyle.Information)
                    _txtPlanString.Enabled = True
                Else
                    MsgBox("The string was decrypted but the signature could not be verified.", MsgBoxStyle.Exclamation)
                End If
            Catch ex As IOException
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Catch ex As WrongPrivateKeyException
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Catch ex As WrongPasswordException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Wrong Password")
            End Try
        End If
    End Sub

    Private Sub txtPrivKeyID_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _txtPrivKeyID2.MouseDoubleClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If _txtPrivKeyID2.SelectionLength > 0 Then
                If MessageBox.Show("Do you want to keep the selected text?", "Paste", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    _txtPrivKeyID2.SelectionStart = _txtPrivKeyID2.SelectionStart + _txtPrivKeyID2.SelectionLength
                End If
            End If
            _txtPrivKeyID2.Paste()
            Application.DoEvents()
        End If
    End Sub

    Private Sub txtPrivKeyID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _txtPrivKeyID2.Leave
        If _txtPrivKeyID2.Text = "" Then
            txtStringSigningESPassword.Enabled = False
        Else
            txtStringSigningESPassword.Enabled = True
        End If
    End Sub

    Private Sub txtPrivKeyID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _txtPrivKeyID2.TextChanged
        txtStringSigningESPassword.Enabled = True
    End Sub

    Private Sub btnGetID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnGetID.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub

    Private Sub txtStringSigningESPassword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStringSigningESPassword.Leave
        If txtStringSigningESPassword.Text = "" Then
            _btnDecryptS.Enabled = False
        Else
            _btnDecryptS.Enabled = True
        End If
    End Sub

    Private Sub txtStringSigningESPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStringSigningESPassword.TextChanged
        _btnDecryptS.Enabled = True
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            txtStringSigningESPassword.PasswordChar = " "c
        Else
            txtStringSigningESPassword.PasswordChar = "*"c
        End If
    End Sub

    Private Sub txtPlanString_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _txtPlanString.TextChanged
    End Sub

End Class
