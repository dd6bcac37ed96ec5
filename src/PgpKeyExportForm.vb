Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions

Public Class PgpKeyExportForm

    Private ownerForm As MainForm2
    Private Const KeyStoreFileName As String = "local.keystore"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub SetKeyStoreHolder(form As MainForm2)
        ownerForm = form
    End Sub

    Public Sub ApplyControlStates()
        Me.MaximizeBox = 0
        Me.MinimizeBox = 0
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = False
    End Sub

    Private Sub ExportKeysButton_Click(sender As Object, e As EventArgs) Handles ExportKeysButton.Click
        Try
            Dim ks As KeyStore = New KeyStore(IO.Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.ComputeSha256Hash(Trim(PasswordTextBox.Text)))
            ks.AsciiVersionHeader = Helpers.VersionHeader
            ks.AsciiCommentHeader = CommentTextBox.Text
            Dim isArmor As Boolean = True
            Dim AscArmor As Boolean = False
            If PgpBlockCheckBox.Checked Then
                Application.DoEvents()
                DisplayTextBox.Clear()
                DisplayTextBox.Text = ks.ExportPublicKeyAsString(KeyIdTextBox.Text)
                Dim keyText As String = Trim(DisplayTextBox.Text)
                DisplayTextBox.SelectAll()
                If DisplayTextBox.Text <> "" Then
                    Clipboard.SetText(DisplayTextBox.Text)
                    MsgBox(StringTable.ReadString(35317) & KeyIdTextBox.Text & StringTable.ReadString(35364), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, StringTable.ReadString(35435))
                Else
                    MsgBox(StringTable.ReadString(35454), MsgBoxStyle.Information, "")
                End If
            Else
                If Trim(ExportToTextBox.Text) = "" Then
                    Dim focused As Boolean = ExportToTextBox.Focus()
                    Exit Sub
                End If
                ks.ExportPublicKey(Trim(ExportToTextBox.Text), Trim(KeyIdTextBox.Text), isArmor)
                If IO.File.Exists(Trim(ExportToTextBox.Text)) Then
                    MsgBox(StringTable.ReadString(35553), MsgBoxStyle.Information, StringTable.ReadString(35606))
                Else
                    MsgBox(StringTable.ReadString(35633), MsgBoxStyle.Exclamation, StringTable.ReadString(35748))
                End If
            End If
        Catch ex As WrongPasswordException
            MsgBox(StringTable.ReadString(34731), MsgBoxStyle.Critical, StringTable.ReadString(33378))
            Beep()
        Catch ex As AggregateException
            MessageBox.Show(ex.Message)
            Beep()
        Catch ex As System.IO.IOException
            Dim rs As DialogResult = MessageBox.Show(ex.Message)
            Beep()
        Catch ex As PGPException
            MessageBox.Show(ex.Message)
            Beep()
        End Try
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        ApplyControlStates()
        GetIdButton.Enabled = False
        KeyIdTextBox.Enabled = False
        ExportToTextBox.Enabled = False
        LoadButton.Enabled = False
        ExportKeysButton.Enabled = False
        Application.DoEvents()
    End Sub

    Private Sub GetIdButton_Click(sender As Object, e As EventArgs) Handles GetIdButton.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub

    Private Sub KeyIdTextBox_MouseClick(sender As Object, e As MouseEventArgs) Handles KeyIdTextBox.MouseClick
        KeyIdTextBox.Clear()
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If KeyIdTextBox.SelectionLength > 0 Then
                If MessageBox.Show(StringTable.ReadString(14896), StringTable.ReadString(14985), MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    KeyIdTextBox.SelectionStart = KeyIdTextBox.SelectionStart + KeyIdTextBox.SelectionLength
                End If
            End If
            KeyIdTextBox.Paste()
            ExportToTextBox.Enabled = True
            LoadButton.Enabled = True
            Application.DoEvents()
        End If
        If PgpBlockCheckBox.Checked Then
            ExportToTextBox.Enabled = False
            LoadButton.Enabled = False
            ExportKeysButton.Enabled = True
        End If
    End Sub

    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Helpers.BrowseSaveFileFiltered(ExportToTextBox, ExportFileDialog)
        If ExportToTextBox.Text = "" Then
            MsgBox(StringTable.ReadString(34871), MsgBoxStyle.Information, StringTable.ReadString(34940))
            Exit Sub
        End If
        ExportKeysButton.Enabled = True
    End Sub

    Private Sub PasswordTextBox_TextChanged(sender As Object, e As EventArgs) Handles PasswordTextBox.TextChanged
        GetIdButton.Enabled = True
        KeyIdTextBox.Enabled = True
    End Sub

    Private Sub KeyIdTextBox_TextChanged(sender As Object, e As EventArgs) Handles KeyIdTextBox.TextChanged
        If KeyIdTextBox.Text.Length = 0 Then
            KeyIdTextBox.Text = ""
        End If
    End Sub

    Private Sub OptionsLabel_Click(sender As Object, e As EventArgs) Handles OptionsLabel.Click
    End Sub

    Private Sub ArmorCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles ArmorCheckBox.CheckedChanged
        If ArmorCheckBox.Checked Then
            PasswordTextBox.PasswordChar = Chr(08)
        Else
            PasswordTextBox.PasswordChar = Chr(42)
        End If
    End Sub

    Private Sub OptionsGroupBox_Enter(sender As Object, e As EventArgs) Handles OptionsGroupBox.Enter
    End Sub

    Private Sub KeyLabel_Click(sender As Object, e As EventArgs) Handles KeyLabel.Click
    End Sub

    Private Sub CommentLabel_Click(sender As Object, e As EventArgs) Handles CommentLabel.Click
    End Sub

    Private Sub CommentTextBox_TextChanged(sender As Object, e As EventArgs) Handles CommentTextBox.TextChanged
    End Sub

    Private Sub PgpBlockCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles PgpBlockCheckBox.CheckedChanged
        If PgpBlockCheckBox.Checked Then
            DisplayTextBox.Enabled = True
            ExportToTextBox.Enabled = False
            LoadButton.Enabled = False
        Else
            DisplayTextBox.Enabled = False
            ExportToTextBox.Enabled = True
            LoadButton.Enabled = True
        End If
    End Sub
End Class
