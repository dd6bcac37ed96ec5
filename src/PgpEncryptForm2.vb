Public Class PgpEncryptForm2
    Private Const KeyStoreFileName As String = "local.keystore"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ApplyAlgorithms(ByVal pgpLib As DidiSoft.Pgp.PGPLib)
        pgpLib.Cypher = CType([Enum].Parse(GetType(DidiSoft.Pgp.CypherAlgorithm), CStr(cmbCypher.SelectedItem)), DidiSoft.Pgp.CypherAlgorithm)
        pgpLib.Hash = CType([Enum].Parse(GetType(DidiSoft.Pgp.HashAlgorithm), CStr(cmbHash.SelectedItem)), DidiSoft.Pgp.HashAlgorithm)
        pgpLib.Compression = CType([Enum].Parse(GetType(DidiSoft.Pgp.CompressionAlgorithm), CStr(cmbCompression.SelectedItem)), DidiSoft.Pgp.CompressionAlgorithm)
    End Sub

    Public Sub LoadFormSettings()
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        ControlBox = True
    End Sub

    Private Sub PgpEncryptForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pgpLib As DidiSoft.Pgp.PGPLib
        Dim cypher As DidiSoft.Pgp.CypherAlgorithm
        Dim hash As DidiSoft.Pgp.HashAlgorithm
        Dim compression As DidiSoft.Pgp.CompressionAlgorithm

        LoadFormSettings()
        EncryptButton.Enabled = False
        EncryptedStringBox.Enabled = False

        Application.DoEvents()

        pgpLib = New DidiSoft.Pgp.PGPLib
        AddHandler pgpLib.LogEvent, AddressOf Helpers.WriteLogEntry

        For Each cypher In [Enum].GetValues(GetType(DidiSoft.Pgp.CypherAlgorithm))
            Dim index As Integer = cmbCypher.Items.Add(cypher.ToString())

            If pgpLib.Cypher = cypher Then
                cmbCypher.SelectedIndex = cmbCypher.Items.Count - 1
            End If
        Next

        For Each hash In [Enum].GetValues(GetType(DidiSoft.Pgp.HashAlgorithm))
            Dim index As Integer = cmbHash.Items.Add(hash.ToString())

            If pgpLib.Hash = hash Then
                cmbHash.SelectedIndex = cmbHash.Items.Count - 1
            End If
        Next

        For Each compression In [Enum].GetValues(GetType(DidiSoft.Pgp.CompressionAlgorithm))
            Dim index As Integer = cmbCompression.Items.Add(compression.ToString())

            If pgpLib.Compression = compression Then
                cmbCompression.SelectedIndex = cmbCompression.Items.Count - 1
            End If
        Next

        cmbCypher.SelectedIndex = 0
        cmbHash.SelectedIndex = 0
    End Sub

    Private Sub GetIdButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetIdButton.Click
        Helpers.DefaultKeyManagerForm.Show()
    End Sub

    Private Sub RecipientKeyBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RecipientKeyBox.MouseDown
        If Clipboard.GetDataObject().GetDataPresent(System.Windows.Forms.DataFormats.Text) Then

            If RecipientKeyBox.SelectionLength > 0 Then
                If MessageBox.Show("Only one ID can be used at time. Do you want to replace the existing ID?", "Replace", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                    RecipientKeyBox.SelectionStart = RecipientKeyBox.SelectionStart + RecipientKeyBox.SelectionLength
                End If
            End If

            RecipientKeyBox.Paste()
            Application.DoEvents()
        End If
    End Sub

    Private Sub RecipientKeyBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecipientKeyBox.TextChanged
        Application.DoEvents()
        CommentBox.Focus()
    End Sub

    Private Sub EncryptButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EncryptButton.Click
        Dim dialog As KeyPromptDialog
        Dim lboolIsNotCancel As Boolean
        Dim key As DidiSoft.Pgp.KeyPairInformation
        Dim keyStore As DidiSoft.Pgp.KeyStore
        Dim pgpLib As DidiSoft.Pgp.PGPLib
        Dim dialogResult As System.Windows.Forms.DialogResult
        Dim encryptedString As String
        Try
            dialog = New KeyPromptDialog(KeyPromptMode.Confirm, "Encrypt text")
            dialog.Message = dialog.Message & Helpers.ConfirmMessage
            dialog.ShowPrompt()
            If dialog.Result <> System.Windows.Forms.DialogResult.OK Then
                MsgBox("The operation was canceled.", MsgBoxStyle.Information, "Error")
                Exit Sub
            End If
            Try
                If RecipientKeyBox.Text = "" Then
                    MsgBox("Please enter the recipient key ID.", MsgBoxStyle.Exclamation, "Missing key ID")
                    RecipientKeyBox.Focus()
                    Exit Sub
                End If
                If PlanStringBox.Text = "" Then
                    MsgBox("Please enter the text to encrypt.", MsgBoxStyle.Exclamation, "Missing text")
                    PlanStringBox.Focus()
                    Exit Sub
                End If

                ' Open the key store
                keyStore = New DidiSoft.Pgp.KeyStore(System.IO.Path.Combine(Helpers.DataFolder, KeyStoreFileName), Helpers.KeyStorePasswordHash)
                keyStore.AutoSave = False

                ' Initialize the library instance and report all logging events
                pgpLib = New DidiSoft.Pgp.PGPLib()
                AddHandler pgpLib.LogEvent, AddressOf Helpers.WriteLogEntry

                ' Encrypt the string with the specified key using the specified options
                pgpLib.Pgp2Compatible = Pgp2CompatibleBox.Checked
                pgpLib.Comment = CommentBox.Text
                pgpLib.VersionHeader = Helpers.VersionHeader
                lboolIsNotCancel = False
                ApplyAlgorithms(pgpLib)

                key = keyStore.GetKey(RecipientKeyBox.Text)
                dialogResult = MessageBox.Show(String.Format("Key {0} will be used for encryption.{1}Do you want to review it first?", key.UserId, " "), "Encrypt", MessageBoxButtons.YesNoCancel)

                If dialogResult = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                If dialogResult = System.Windows.Forms.DialogResult.No Then
                    encryptedString = pgpLib.EncryptString(PlanStringBox.Text, keyStore, RecipientKeyBox.Text)
                    EncryptedStringBox.Text = encryptedString
                    EncryptedStringBox.Enabled = True
                End If
            Catch exIO As IO.IOException
                MsgBox(exIO.Message, MsgBoxStyle.Critical)
            Catch pgpEx As DidiSoft.Pgp.PGPException
                MsgBox(pgpEx.Message, MsgBoxStyle.Critical)
            End Try
        Catch ex As Exception
            MsgBox("Error", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub EncryptedStringBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EncryptedStringBox.TextChanged
        If EncryptedStringBox.Text = "" Then
            EncryptedStringBox.Enabled = False
        Else
            EncryptedStringBox.Enabled = True
        End If
    End Sub

    Private Sub LogDialogResult(ByVal dialog As KeyPromptDialog)
        Trace.WriteLine("Dialog closed with button: " & dialog.GetButtonType(), Me.Text)
    End Sub

    Private Sub ShowError(ByVal message As String, ByVal ex As System.Exception)
        If ex Is Nothing Then
            MessageBox.Show(message)
        Else
            MessageBox.Show(String.Format(message, "Error encountered", ex.Message))
        End If
    End Sub

    Private Sub PlanStringBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlanStringBox.TextChanged
        EncryptButton.Enabled = True
    End Sub

    Private Sub CommentBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommentBox.TextChanged
    End Sub
End Class
