Imports DidiSoft.Pgp.Exceptions

Public Class ChangePassPhraseForm
    Const cKeystoreFilename As String = "local.keystore"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub ApplyFormDefaults()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    Private Sub BtnChangeStPass_Click(sender As Object, e As EventArgs) Handles BtnChangeStPass.Click
        Try
            If Me.TxtCurrent.Text = "" Or Me.TxtNewPassPhrase.Text = "" Then
                Dim iI As MsgBoxResult = MsgBox("PassPhrase not defined.", MsgBoxStyle.Exclamation, "Keystore PassPhrase")
                Exit Sub
            End If
            Dim KS As DidiSoft.Pgp.KeyStore = New DidiSoft.Pgp.KeyStore(Helpers.DataFolder & "keystore\local.keystore", Helpers.ComputeSha256Hash(Me.TxtCurrent.Text))
            KS.Password = Helpers.ComputeSha256Hash(Me.TxtNewPassPhrase.Text)
            KS.Save()

            If DidiSoft.Pgp.KeyStore.CheckPassword(Helpers.DataFolder & "keystore\local.keystore", Helpers.ComputeSha256Hash(Me.TxtNewPassPhrase.Text)) Then
                MsgBox("PassPhrase changed.", MsgBoxStyle.Information, "Keystore PassPhrase")
                Helpers.KeyStorePasswordHash = Helpers.ComputeSha256Hash(Me.TxtNewPassPhrase.Text)
                Exit Sub
            End If

            MsgBox("PassPhrase not changed.", MsgBoxStyle.Critical, "Keystore PassPhrase")

        Catch ex As AggregateException
            MessageBox.Show(ex.Message, "Error")
        Catch ex As IO.IOException
            MessageBox.Show(ex.Message, "Error")
        Catch ex As WrongPasswordException
            MsgBox("The current password you provided for the keystore """ & cKeystoreFilename & """ is incorrect.", MsgBoxStyle.Critical, "Keystore PassPhrase")
        End Try
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If Me.CheckBox5.Checked Then
            Me.TxtCurrent.PasswordChar = ChrW(&H2022)
        Else
            Me.TxtCurrent.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub ChangePassPhraseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ApplyFormDefaults()
        Me.CheckBox5.Checked = True
        Me.CheckBox1.Checked = True
        Me.BtnChangeStPass.Enabled = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked Then
            Me.TxtNewPassPhrase.PasswordChar = ChrW(&H2022)
        Else
            Me.TxtNewPassPhrase.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub TxtNewPassPhrase_MouseClick(sender As Object, e As MouseEventArgs) Handles TxtNewPassPhrase.MouseClick
        If Me.TxtNewPassPhrase.Text = "" Then
            Me.BtnChangeStPass.Enabled = False
        Else
            Me.BtnChangeStPass.Enabled = True
        End If
    End Sub

    Private Sub TxtNewPassPhrase_TextChanged(sender As Object, e As EventArgs) Handles TxtNewPassPhrase.TextChanged
        Me.BtnChangeStPass.Enabled = True
    End Sub
End Class
