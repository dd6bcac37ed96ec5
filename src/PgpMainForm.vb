Imports System.IO
Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions

Public Class PgpMainForm

    Private Const KEY_RING_FILE As String = "local.keystore"

#Region "Private Methods"
    Private Sub ApplyTheUserPreferences(ByVal pgpLib As PGPLib)
        pgpLib.Cypher = DirectCast([Enum].Parse(GetType(CypherAlgorithm), CStr(Me.cmbCypher.SelectedItem)), DidiSoft.Pgp.CypherAlgorithm)
        pgpLib.Hash = DirectCast([Enum].Parse(GetType(HashAlgorithm), CStr(Me.cmbHash.SelectedItem)), DidiSoft.Pgp.HashAlgorithm)
        pgpLib.Compression = DirectCast([Enum].Parse(GetType(CompressionAlgorithm), CStr(Me.cmbCompression.SelectedItem)), DidiSoft.Pgp.CompressionAlgorithm)
    End Sub
#End Region

    Private Sub PgpMainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ApplyFormDefaults()
        DecryptButton.Enabled = False
        PlanStringBox.Enabled = False

        Dim pgp As New PGPLib()
        AddHandler pgp.LogEvent, AddressOf Helpers.WriteLogEntry
        pgp.Pgp2Compatible = False

        For Each itm As CypherAlgorithm In System.Enum.GetValues(GetType(CypherAlgorithm))
            cmbCypher.Items.Add(itm)
            If pgp.Cypher.Equals(itm) Then
                cmbCypher.SelectedIndex = cmbCypher.Items.Count - 1
            End If
        Next

        For Each itm As HashAlgorithm In System.Enum.GetValues(GetType(HashAlgorithm))
            cmbHash.Items.Add(itm)
            If pgp.Hash.Equals(itm) Then
                cmbHash.SelectedIndex = cmbHash.Items.Count - 1
            End If
        Next

        For Each itm As CompressionAlgorithm In System.Enum.GetValues(GetType(CompressionAlgorithm))
            cmbCompression.Items.Add(itm)
            If pgp.Compression.Equals(itm) Then
                cmbCompression.SelectedIndex = cmbCompression.Items.Count - 1
            End If
        Next

        cmbCypher.SelectedIndex = ResourceTable.ReadInt32(26648)
        cmbHash.SelectedIndex = ResourceTable.ReadInt32(26652)
    End Sub

    Public Sub ApplyFormDefaults()
        Me.MaximizeBox = ResourceTable.ReadInt32(26656) <> 0
        Me.MinimizeBox = ResourceTable.ReadInt32(26660) <> 0
        Me.StartPosition = CType(ResourceTable.ReadInt32(26664), FormStartPosition)
        Me.ShowInTaskbar = ResourceTable.ReadInt32(26668) <> 0
    End Sub

    Private Sub ShowStreamHelper(ByVal sender As Object, ByVal e As EventArgs)
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub

    Private Sub DecryptButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DecryptButton.Click
        Dim keyPrompt As New KeyPromptDialog(CType(ResourceTable.ReadInt32(26672), KeyPromptMode), StringTable.ReadString(1778))
        keyPrompt.Message = keyPrompt.Message & Helpers.ConfirmMessage
        keyPrompt.ShowPrompt()
        If CInt(keyPrompt.Result) <> ResourceTable.ReadInt32(26676) Then
            MsgBox(StringTable.ReadString(7041), CType(ResourceTable.ReadInt32(26680), MsgBoxStyle), StringTable.ReadString(1657))
        Else
            Try
                If PrivateKeyPasswordBox.Text = "" Then
                    MsgBox(StringTable.ReadString(50228), CType(ResourceTable.ReadInt32(26692), MsgBoxStyle), StringTable.ReadString(49582))
                    PrivateKeyPasswordBox.Focus()
                    Exit Sub
                End If
                If EncryptedStringBox.Text = "" Then
                    MsgBox(StringTable.ReadString(50335), CType(ResourceTable.ReadInt32(26704), MsgBoxStyle), StringTable.ReadString(50454))
                    EncryptedStringBox.Focus()
                    Exit Sub
                End If

                Dim mainForm As New MainForm2()
                Dim keyStore As New KeyStore(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.KeyStorePasswordHash)
                keyStore.AutoSave = ResourceTable.ReadInt32(26708) <> 0

                ' create new instance of the main class for all PGP
                ' related operations
                Dim pgp As New PGPLib()
                AddHandler pgp.LogEvent, AddressOf Helpers.WriteLogEntry
                pgp.Pgp2Compatible = Pgp2CompatibleCheckBox.Checked
                pgp.Comment = CommentBox.Text
                pgp.VersionHeader = Helpers.VersionHeader
                Dim armored As Boolean = ResourceTable.ReadInt32(26712) <> 0
                ApplyTheUserPreferences(pgp)

                Dim decryptedText As String = pgp.DecryptString(EncryptedStringBox.Text, keyStore, PrivateKeyPasswordBox.Text)
                ' now just set the text of the output textbox
                PlanStringBox.Text = decryptedText
            Catch ex As IOException
                MsgBox(ex.Message, CType(ResourceTable.ReadInt32(26716), MsgBoxStyle))
            Catch ex As WrongPasswordException
                MsgBox(StringTable.ReadString(50491), CType(ResourceTable.ReadInt32(26720), MsgBoxStyle), StringTable.ReadString(50610))
            Catch ex As DataException
                MsgBox(StringTable.ReadString(50639), CType(ResourceTable.ReadInt32(26724), MsgBoxStyle), StringTable.ReadString(50773))
            Catch ex As PGPException
                MsgBox(ex.Message, CType(ResourceTable.ReadInt32(26728), MsgBoxStyle))
            End Try
        End If
    End Sub

    Private Sub PrivateKeyPasswordBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles PrivateKeyPasswordBox.Leave
        If PrivateKeyPasswordBox.Text = "" Then
            DecryptButton.Enabled = False
        Else
            DecryptButton.Enabled = True
        End If
    End Sub

    Private Sub PrivateKeyPasswordBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PrivateKeyPasswordBox.TextChanged
        DecryptButton.Enabled = True
    End Sub

    Private Sub EncryptedStringBox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles EncryptedStringBox.Leave
        If EncryptedStringBox.Text = "" Then
            PlanStringBox.Enabled = False
            PlanStringBox.Clear()
        Else
            PlanStringBox.Enabled = True
        End If
    End Sub

    Private Sub EncryptedStringBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles EncryptedStringBox.TextChanged
        PlanStringBox.Enabled = True
    End Sub

    Private Sub ArmoredCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ArmoredCheckBox.CheckedChanged
        If ArmoredCheckBox.Checked Then
            PrivateKeyPasswordBox.PasswordChar = ChrW(ResourceTable.ReadInt32(26828))
        Else
            PrivateKeyPasswordBox.PasswordChar = ChrW(ResourceTable.ReadInt32(26832))
        End If
    End Sub
End Class
