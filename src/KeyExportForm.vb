Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions
Imports System.IO

Public Class KeyExportForm
    Private controller As MainForm2
    Const LOCAL_KEY_STORE As String = "local.keystore"

    Public Sub SetController(mainForm As MainForm2)
        controller = mainForm
    End Sub

    Public Sub ApplyFormDefaults()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    Private Sub ExportKeysButton_Click(sender As System.Object, e As System.EventArgs) Handles ExportKeysButton.Click
        Dim asciiArmored As Boolean
        Dim store As KeyStore
        Try
            store = New KeyStore(Path.Combine(Helpers.DataFolder, LOCAL_KEY_STORE), Helpers.ComputeSha256Hash(Trim(Me.ExportPasswordBox.Text)))
            store.AsciiVersionHeader = Helpers.VersionHeader
            store.AsciiCommentHeader = Me.CommentBox.Text
            asciiArmored = True
            If Me.PgpBlockCheckBox.Checked Then
                Application.DoEvents()
                Me.DisplayBox.Clear()
                Me.DisplayBox.Text = store.ExportPublicKeyAsString(Me.ExportIdBox.Text)
                Me.DisplayBox.SelectAll()
                If Me.DisplayBox.SelectedText <> "" Then
                    Clipboard.SetText(Me.DisplayBox.SelectedText)
                    MsgBox("" & Me.ExportIdBox.Text & "", MsgBoxStyle.Information, "")
                    Return
                End If
                MsgBox("", MsgBoxStyle.Exclamation, "")
                Return
            End If
            If Trim(Me.ExportToBox.Text) = "" Then
                Me.ExportToBox.Focus()
                Return
            End If
            store.ExportPublicKey(Trim(Me.ExportToBox.Text), Trim(Me.ExportIdBox.Text), asciiArmored)
            If File.Exists(Trim(Me.ExportToBox.Text)) Then
                MsgBox("", MsgBoxStyle.Information, "")
            Else
                MsgBox("", MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As WrongPasswordException
            MsgBox("", MsgBoxStyle.Critical, "")

        Catch ex As AggregateException
            MessageBox.Show(ex.ToString())

        Catch ex As IOException
            MessageBox.Show(ex.ToString())

        Catch ex As PGPException
            MessageBox.Show(ex.ToString())
        End Try
    End Sub

    Private Sub KeyExportForm_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ApplyFormDefaults()
        Me.GetIdButton.Enabled = False
        Me.ExportIdBox.Enabled = False
        Me.ExportToBox.Enabled = False
        Me.ExportToLoadButton.Enabled = False
        Me.ExportKeysButton.Enabled = False
        Application.DoEvents()
    End Sub

    Private Sub GetIdButton_Click(sender As System.Object, e As System.EventArgs) Handles GetIdButton.Click
        Helpers.DefaultKeyManagerForm.ShowDialog()
    End Sub

    Private Sub ExportIdBox_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ExportIdBox.MouseClick
        Me.ExportIdBox.Clear()
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If Me.ExportIdBox.TextLength > 0 Then
                If MessageBox.Show("", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Me.ExportIdBox.SelectionStart = Me.ExportIdBox.SelectionStart + Me.ExportIdBox.TextLength
                End If
            End If
            Me.ExportIdBox.Paste()
            If Me.PgpBlockCheckBox.Checked Then
                Me.ExportKeysButton.Enabled = True
            Else
                Me.ExportToBox.Enabled = True
                Me.ExportToLoadButton.Enabled = True
            End If
            Application.DoEvents()
        End If
    End Sub

    Private Sub ExportToLoadButton_Click(sender As System.Object, e As System.EventArgs) Handles ExportToLoadButton.Click
        Helpers.BrowseSaveFileFiltered(Me.ExportToBox, Me.ExportFileDialog)
        If Me.ExportToBox.Text = "" Then
            MsgBox("", MsgBoxStyle.Exclamation, "")
            Return
        End If
        Me.ExportKeysButton.Enabled = True
    End Sub

    Private Sub ExportPasswordBox_TextChanged(sender As Object, e As System.EventArgs) Handles ExportPasswordBox.TextChanged
        Me.GetIdButton.Enabled = True
        Me.ExportIdBox.Enabled = True
    End Sub

    Private Sub OptionCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptionCheckBox.CheckedChanged
        If Me.OptionCheckBox.Checked Then
            Me.ExportPasswordBox.PasswordChar = "*"c
        Else
            Me.ExportPasswordBox.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub ExportIdBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles ExportIdBox.TextChanged
        If Len(Me.ExportIdBox.Text) = 0 Then
            Me.ExportIdBox.Text = ""
        End If
        If Me.PgpBlockCheckBox.Checked Then
            Me.ExportToLoadButton.Enabled = False
            Me.ExportKeysButton.Enabled = True
        Else
            Me.ExportToBox.Enabled = True
            Me.ExportToLoadButton.Enabled = True
        End If
    End Sub

    Private Sub PgpBlockCheckBox_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles PgpBlockCheckBox.CheckedChanged
        If Me.PgpBlockCheckBox.Checked Then
            Me.DisplayBox.Enabled = True
            Me.ExportToBox.Enabled = False
            Me.ExportToLoadButton.Enabled = False
        Else
            Me.DisplayBox.Enabled = False
            Me.ExportToBox.Enabled = True
            Me.ExportToLoadButton.Enabled = True
        End If
    End Sub
End Class
