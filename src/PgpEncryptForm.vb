Imports System.IO
Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions
Imports DidiSoft.Pgp.Logging

Public Class PgpEncryptForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Const STR_KEY_STORE As String = "local.keystore"

    Private m_KeyStore As KeyStore

    Public Function GetKeyStore() As KeyStore
        Return m_KeyStore
    End Function

    Private Sub SetupPGPObject(ByVal Pgp As PGPLib)
        'Set selected cypher
        Pgp.Cypher = CType(System.Enum.Parse(GetType(CypherAlgorithm), cmbCypher.SelectedItem.ToString()), CypherAlgorithm)

        'Set selected hash
        Pgp.Hash = CType(System.Enum.Parse(GetType(HashAlgorithm), cmbHash.SelectedItem.ToString()), HashAlgorithm)

        'Set selected compression
        Pgp.Compression = CType(System.Enum.Parse(GetType(CompressionAlgorithm), cmbCompression.SelectedItem.ToString()), CompressionAlgorithm)
    End Sub

    Public Sub ConfigureFormBehavior()
        Me.MaximizeBox = ResourceTable.ReadInt32(9696) <> 0
        Me.MinimizeBox = ResourceTable.ReadInt32(9700) <> 0
        Me.StartPosition = CType(ResourceTable.ReadInt32(9704), FormStartPosition)
        Me.ControlBox = ResourceTable.ReadInt32(9708) <> 0
    End Sub

    Private Sub FillDropDowns(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfigureFormBehavior()
        Application.DoEvents()
        IdTextBox.Enabled = ResourceTable.ReadInt32(9712) <> 0
        PassPhraseBox.Enabled = ResourceTable.ReadInt32(9716) <> 0
        txtDataEncryptionFile.Enabled = ResourceTable.ReadInt32(9720) <> 0
        txtEncryptedFile.Enabled = ResourceTable.ReadInt32(9724) <> 0
        btnEncrypt4.Enabled = ResourceTable.ReadInt32(9728) <> 0
        btnBroDataFile.Enabled = ResourceTable.ReadInt32(9732) <> 0
        btnEncFile.Enabled = ResourceTable.ReadInt32(9736) <> 0
        WipeButton.Enabled = ResourceTable.ReadInt32(9740) <> 0

        Dim pgp As New PGPLib()

        'Fill the cypher list and select the library default
        For Each cypher As CypherAlgorithm In System.Enum.GetValues(GetType(CypherAlgorithm))
            Dim index As Integer = cmbCypher.Items.Add(cypher.ToString())
            If pgp.Cypher.Equals(cypher) Then
                cmbCypher.SelectedIndex = cmbCypher.Items.Count - ResourceTable.ReadInt32(9744)
            End If
        Next

        'Fill the hash list and select the library default
        For Each hash As HashAlgorithm In System.Enum.GetValues(GetType(HashAlgorithm))
            Dim index As Integer = cmbHash.Items.Add(hash.ToString())
            If pgp.Hash.Equals(hash) Then
                cmbHash.SelectedIndex = cmbHash.Items.Count - ResourceTable.ReadInt32(9748)
            End If
        Next

        'Fill the compression list and select the library default
        For Each compression As CompressionAlgorithm In System.Enum.GetValues(GetType(CompressionAlgorithm))
            Dim index As Integer = cmbCompression.Items.Add(compression.ToString())
            If pgp.Compression.Equals(compression) Then
                cmbCompression.SelectedIndex = cmbCompression.Items.Count - ResourceTable.ReadInt32(9752)
            End If
        Next

        cmbCypher.SelectedIndex = ResourceTable.ReadInt32(9756)
        cmbHash.SelectedIndex = ResourceTable.ReadInt32(9760)
    End Sub

    Private Sub btnEncrypt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt4.Click
        Dim passPhrase As String = PassPhraseBox.Text
        Dim dialog As New KeyPromptDialog(CType(ResourceTable.ReadInt32(9764), KeyPromptMode), StringTable.ReadString(1778))
        dialog.Message &= Helpers.ConfirmMessage
        Dim shown As Boolean = dialog.ShowPrompt()
        If CInt(dialog.Result) <> ResourceTable.ReadInt32(9768) Then
            MsgBox(StringTable.ReadString(7041), CType(ResourceTable.ReadInt32(9772), MsgBoxStyle), StringTable.ReadString(1657))
        Else
            Try
                m_KeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.ComputeSha256Hash(passPhrase))

                Dim pgp As New PGPLib()

                AddHandler pgp.LogEvent, AddressOf Helpers.WriteLogEntry

                pgp.Pgp2Compatible = PgpCompatibleCheck.Checked
                pgp.VersionHeader = Helpers.VersionHeader
                pgp.Comment = CommentBox.Text
                m_KeyStore.AutoSave = ResourceTable.ReadInt32(9776) <> 0

                Dim keyId As String = IdTextBox.Text.Trim()

                Dim isValid As Boolean
                If Not Helpers.ConfirmOverwrite(IdTextBox, StringTable.ReadString(14326)) OrElse Not Helpers.ConfirmOverwrite(txtEncryptedFile, StringTable.ReadString(14383)) OrElse Not Helpers.ConfirmOverwrite(txtDataEncryptionFile, StringTable.ReadString(14454)) Then
                    isValid = ResourceTable.ReadInt32(9780) <> 0
                Else
                    isValid = ResourceTable.ReadInt32(9784) <> 0
                End If
                If Not isValid Then
                    Exit Sub
                End If

                If File.Exists(txtEncryptedFile.Text) Then
                    Dim result As DialogResult = MessageBox.Show(StringTable.ReadString(12651) & txtEncryptedFile.Text & StringTable.ReadString(12670), StringTable.ReadString(12761), CType(ResourceTable.ReadInt32(9788), MessageBoxButtons))
                    If CInt(result) = ResourceTable.ReadInt32(9792) Then
                        Exit Sub
                    End If
                End If

                SetupPGPObject(pgp)

                'Encrypt
                If m_KeyStore.ContainsKey(keyId) Then
                    Dim asciiArmor As Boolean = AsciiEncryptCheck.Checked
                    Dim integrity As Boolean = IntegrityCheck.Checked
                    pgp.EncryptFile(txtDataEncryptionFile.Text, m_KeyStore, keyId, txtEncryptedFile.Text, AsciiEncryptCheck.Checked, IntegrityCheck.Checked)
                End If

                If File.Exists(txtEncryptedFile.Text.Trim()) Then
                    MsgBox(StringTable.ReadString(14501), CType(ResourceTable.ReadInt32(9796), MsgBoxStyle), StringTable.ReadString(14556))
                Else
                    MsgBox(StringTable.ReadString(14601), CType(ResourceTable.ReadInt32(9800), MsgBoxStyle), StringTable.ReadString(14718))
                End If
            Catch ex As IOException
                MsgBox(ex.Message, CType(ResourceTable.ReadInt32(9804), MsgBoxStyle))
            Catch ex As WrongPasswordException
                MsgBox(StringTable.ReadString(14741) & passPhrase & StringTable.ReadString(14792), CType(ResourceTable.ReadInt32(9808), MsgBoxStyle))
            Catch ex As PGPException
                MsgBox(ex.Message, CType(ResourceTable.ReadInt32(9812), MsgBoxStyle), StringTable.ReadString(14863))
            End Try
        End If
    End Sub

    Private Sub btnBroDataFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBroDataFile.Click
        Helpers.BrowseOpenFileWithPattern(txtDataEncryptionFile, OpenDialog)
        txtEncryptedFile.Enabled = ResourceTable.ReadInt32(9876) <> 0
        btnEncFile.Enabled = ResourceTable.ReadInt32(9880) <> 0
    End Sub

    Private Sub btnEncFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncFile.Click
        If AsciiEncryptCheck.Checked Then
            Helpers.BrowseSaveFileFiltered(txtEncryptedFile, SaveDialog)
        Else
            Helpers.BrowseSaveFileOnly(txtEncryptedFile, SaveDialog)
        End If
        btnEncrypt4.Enabled = ResourceTable.ReadInt32(9884) <> 0
    End Sub

    Private Sub GetIdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetIdButton.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
        IdTextBox.Enabled = ResourceTable.ReadInt32(9888) <> 0
        StepOneLabel.Visible = ResourceTable.ReadInt32(9892) <> 0
        StartHereLabel.Visible = ResourceTable.ReadInt32(9896) <> 0
    End Sub

    Private Sub IdTextBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdTextBox.DoubleClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If IdTextBox.SelectionLength > ResourceTable.ReadInt32(9900) Then
                If CInt(MessageBox.Show(StringTable.ReadString(14896), StringTable.ReadString(14985), CType(ResourceTable.ReadInt32(9904), MessageBoxButtons))) = ResourceTable.ReadInt32(9908) Then
                    IdTextBox.SelectionStart = IdTextBox.SelectionStart + IdTextBox.SelectionLength
                End If
            End If
            IdTextBox.Paste()
        End If
    End Sub

    Private Sub IdTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdTextBox.Leave
        If IdTextBox.TextLength < ResourceTable.ReadInt32(9912) Then
            IdTextBox.Focus()
            PassPhraseBox.Enabled = ResourceTable.ReadInt32(9916) <> 0
            Application.DoEvents()
        End If
    End Sub

    Private Sub IdTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdTextBox.TextChanged
        PassPhraseBox.Enabled = ResourceTable.ReadInt32(9920) <> 0
        Dim focused As Boolean = PassPhraseBox.Focus()
    End Sub

    Private Sub PassPhraseBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PassPhraseBox.TextChanged
        txtDataEncryptionFile.Enabled = ResourceTable.ReadInt32(9924) <> 0
        btnBroDataFile.Enabled = ResourceTable.ReadInt32(9928) <> 0
    End Sub

    Private Sub AsteriskCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsteriskCheck.CheckedChanged
        If AsteriskCheck.Checked Then
            PassPhraseBox.PasswordChar = ChrW(ResourceTable.ReadInt32(9932))
        Else
            PassPhraseBox.PasswordChar = ChrW(ResourceTable.ReadInt32(9936))
        End If
    End Sub

    Private Sub AsciiEncryptCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsciiEncryptCheck.CheckedChanged
        If Not AsciiEncryptCheck.Checked Then
            CommentBox.Text = ""
            CommentBox.Enabled = ResourceTable.ReadInt32(9940) <> 0
        Else
            CommentBox.Enabled = ResourceTable.ReadInt32(9944) <> 0
        End If
    End Sub

    Private Sub WipeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WipeButton.Click
        Dim pass As Integer
        Dim passCount As Integer
        Dim content As String
        Dim data As Byte()
        Dim toggle As Integer
        Dim writer As StreamWriter
        Dim b As Byte

        passCount = ResourceTable.ReadInt32(9948)
        pass = ResourceTable.ReadInt32(9952)
        While pass <> passCount
            pass = pass + ResourceTable.ReadInt32(9956)
            data = File.ReadAllBytes(txtDataEncryptionFile.Text)
            toggle = ResourceTable.ReadInt32(9960)
            content = String.Empty
            For Each b In data
                If toggle = ResourceTable.ReadInt32(9968) Then
                    b = CByte(StringTable.ReadString(15008))
                    toggle = ResourceTable.ReadInt32(9972)
                ElseIf toggle = ResourceTable.ReadInt32(9976) Then
                    b = CByte(StringTable.ReadString(15011))
                    toggle = ResourceTable.ReadInt32(9980)
                End If
                content = content & CStr(b)
            Next
            writer = New StreamWriter(txtDataEncryptionFile.Text)
            writer.Write(content)
            writer.Close()
        End While

        If File.Exists(txtDataEncryptionFile.Text) Then
            MsgBox(StringTable.ReadString(15014), CType(ResourceTable.ReadInt32(9988), MsgBoxStyle), StringTable.ReadString(15071))
        Else
            MsgBox(StringTable.ReadString(15100), CType(ResourceTable.ReadInt32(9992), MsgBoxStyle), StringTable.ReadString(15169))
        End If
    End Sub

    Private Sub SecureDeleteCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecureDeleteCheck.CheckedChanged
        If SecureDeleteCheck.Checked Then
            WipeButton.Enabled = ResourceTable.ReadInt32(9996) <> 0
        Else
            WipeButton.Enabled = ResourceTable.ReadInt32(10000) <> 0
        End If
    End Sub

    Private Sub txtDataEncryptionFile_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtDataEncryptionFile.DragDrop
        Dim i As Integer
        Dim files As String()
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            files = CType(e.Data.GetData(DataFormats.FileDrop), String())
            For i = ResourceTable.ReadInt32(10004) To files.Length - ResourceTable.ReadInt32(10008) Step ResourceTable.ReadInt32(10016)
                txtDataEncryptionFile.Text = files(i)
                btnEncFile.Enabled = ResourceTable.ReadInt32(10012) <> 0
            Next
        End If
    End Sub

    Private Sub txtDataEncryptionFile_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtDataEncryptionFile.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = CType(ResourceTable.ReadInt32(10020), DragDropEffects)
        End If
    End Sub

    Private Sub txtDataEncryptionFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataEncryptionFile.TextChanged
    End Sub

End Class
