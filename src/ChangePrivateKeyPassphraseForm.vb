Partial Public Class ChangePrivateKeyPassphraseForm


#Region " Form Events "
    Private Const _keyStoreFileName As String = "local.keystore"
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub ApplyFormSettings()
        Me.MaximizeBox = ResourceTable.ReadInt32(19628) <> 0
        Me.MinimizeBox = ResourceTable.ReadInt32(19632) <> 0
        Me.StartPosition = CType(ResourceTable.ReadInt32(19636), FormStartPosition)
        Me.ControlBox = ResourceTable.ReadInt32(19640) <> 0
    End Sub
#End Region

#Region " User Methods "

    Private Sub ButtonChangePassphrase_Click(sender As Object, e As System.EventArgs) Handles ButtonChangePassphrase.Click
        Dim keyPrompt As KeyPromptDialog
        Dim currentPassword As String
        Dim changed As Boolean
        Dim keyStore As DidiSoft.Pgp.KeyStore
        Dim newPassword, userId As String

        Try
            keyPrompt = New KeyPromptDialog(CType(ResourceTable.ReadInt32(19644), KeyPromptMode), StringTable.ReadString(1778))
            keyPrompt.Message = keyPrompt.Message & Helpers.ConfirmMessage
            keyPrompt.ShowPrompt()
            If keyPrompt.Result <> ResourceTable.ReadInt32(19648) Then
                MsgBox(StringTable.ReadString(7041), CType(ResourceTable.ReadInt32(19652), MsgBoxStyle), StringTable.ReadString(1657))
            ElseIf TextBoxKeyStorePath.Text = "" Then
                MsgBox(StringTable.ReadString(41487), CType(ResourceTable.ReadInt32(19664), MsgBoxStyle), StringTable.ReadString(41560))
                TextBoxKeyStorePath.Focus()
            ElseIf TextBoxPrivateKeyUserId.Text = "" Then
                MsgBox(StringTable.ReadString(41581), CType(ResourceTable.ReadInt32(19676), MsgBoxStyle), StringTable.ReadString(41672))
                TextBoxPrivateKeyUserId.Focus()
            ElseIf TextBoxCurrentPassword.Text = "" Then
                MsgBox(StringTable.ReadString(41711), CType(ResourceTable.ReadInt32(19688), MsgBoxStyle), StringTable.ReadString(41560))
                TextBoxCurrentPassword.Focus()
            ElseIf TextBoxNewPassword.Text = "" Then
                MsgBox(StringTable.ReadString(41855) & TextBoxPrivateKeyUserId.Text & StringTable.ReadString(41944), CType(ResourceTable.ReadInt32(19700), MsgBoxStyle), StringTable.ReadString(41560))
                TextBoxNewPassword.Focus()
            Else
                keyStore = New DidiSoft.Pgp.KeyStore(System.IO.Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.ComputeSha256Hash(TextBoxKeyStorePath.Text))
                userId = TextBoxPrivateKeyUserId.Text
                currentPassword = TextBoxCurrentPassword.Text
                newPassword = TextBoxNewPassword.Text

                changed = ResourceTable.ReadInt32(19704) <> 0
                changed = keyStore.ChangePrivateKeyPassword(userId, currentPassword, newPassword)

                keyStore.Dispose()

                If changed Then
                    MsgBox(StringTable.ReadString(41971) & TextBoxPrivateKeyUserId.Text & StringTable.ReadString(3819), CType(ResourceTable.ReadInt32(19708), MsgBoxStyle), StringTable.ReadString(42040))
                Else
                    MsgBox(StringTable.ReadString(42065) & userId, CType(ResourceTable.ReadInt32(19712), MsgBoxStyle), StringTable.ReadString(42144))
                End If
            End If

        Catch ex As DidiSoft.Pgp.Exceptions.WrongPasswordException
            MsgBox(StringTable.ReadString(42169), CType(ResourceTable.ReadInt32(19716), MsgBoxStyle), StringTable.ReadString(33378))
        End Try

    End Sub

    Private Sub ButtonGetId_Click(sender As Object, e As System.EventArgs) Handles ButtonGetId.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub

    Private Sub CheckBoxShowKeyStore_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxShowKeyStore.CheckedChanged
        If CheckBoxShowKeyStore.Checked Then
            TextBoxKeyStorePath.PasswordChar = ChrW(ResourceTable.ReadInt32(19720))
        Else
            TextBoxKeyStorePath.PasswordChar = ChrW(ResourceTable.ReadInt32(19724))
        End If
    End Sub

    Private Sub CheckBoxShowCurrentPassword_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxShowCurrentPassword.CheckedChanged
        If CheckBoxShowCurrentPassword.Checked Then
            TextBoxCurrentPassword.PasswordChar = ChrW(ResourceTable.ReadInt32(19728))
        Else
            TextBoxCurrentPassword.PasswordChar = ChrW(ResourceTable.ReadInt32(19732))
        End If
    End Sub

    Private Sub CheckBoxShowNewPassword_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxShowNewPassword.CheckedChanged
        If CheckBoxShowNewPassword.Checked Then
            TextBoxNewPassword.PasswordChar = ChrW(ResourceTable.ReadInt32(19736))
        Else
            TextBoxNewPassword.PasswordChar = ChrW(ResourceTable.ReadInt32(19740))
        End If
    End Sub

    Private Sub ChangePassphraseForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        '//Initiate User Controls
        Me.ApplyFormSettings()
        CheckBoxShowKeyStore.Checked = ResourceTable.ReadInt32(19744) <> 0
        CheckBoxShowCurrentPassword.Checked = ResourceTable.ReadInt32(19748) <> 0
        CheckBoxShowNewPassword.Checked = ResourceTable.ReadInt32(19752) <> 0

        ButtonChangePassphrase.Enabled = ResourceTable.ReadInt32(19756) <> 0
    End Sub

    Private Sub TextBoxPrivateKeyUserId_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxPrivateKeyUserId.MouseClick
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then

            If TextBoxPrivateKeyUserId.SelectionLength > ResourceTable.ReadInt32(19760) Then
                If MessageBox.Show(StringTable.ReadString(14896), StringTable.ReadString(14985), CType(ResourceTable.ReadInt32(19764), MessageBoxButtons)) = ResourceTable.ReadInt32(19768) Then
                    TextBoxPrivateKeyUserId.SelectionStart = TextBoxPrivateKeyUserId.SelectionStart + TextBoxPrivateKeyUserId.SelectionLength
                End If
            End If

            TextBoxPrivateKeyUserId.Paste()

        End If
    End Sub

    Private Sub TextBoxPrivateKeyUserId_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxPrivateKeyUserId.TextChanged
    End Sub

    Private Sub TextBoxNewPassword_Leave(sender As Object, e As System.EventArgs) Handles TextBoxNewPassword.Leave
        If TextBoxNewPassword.Text = "" Then
            ButtonChangePassphrase.Enabled = ResourceTable.ReadInt32(19780) <> 0
        Else
            ButtonChangePassphrase.Enabled = ResourceTable.ReadInt32(19784) <> 0
        End If
    End Sub

    Private Sub TextBoxNewPassword_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxNewPassword.TextChanged
        ButtonChangePassphrase.Enabled = ResourceTable.ReadInt32(19788) <> 0
    End Sub

#End Region

End Class
