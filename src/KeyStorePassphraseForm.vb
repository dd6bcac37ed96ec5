Imports DidiSoft.Pgp
Imports DidiSoft.Pgp.Exceptions

Imports System.IO

Public Class KeyStorePassphraseForm
    Private Const keyStoreFilename As String = "local.keystore"
    Private _keyStore As KeyStore
    Public Function GetKeyStore() As KeyStore
        Return _keyStore
    End Function


    Private _keyList As New List(Of KeyPairInformation)
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub BtnKeyStorePassPhrase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKeyStorePassPhrase.Click
        Dim passphrase As String

        Try
            If TxtKeyStorePassphrase.TextLength < 4 Then
                Dim iReply As MsgBoxResult = MsgBox(My.Resources.c6a5d9922758409fae0f0c6dedfb8c4bb, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Resources.c33462b767f24f219a7425e8a8376719e)
                TxtKeyStorePassphrase.Focus()
            Else
                passphrase = TxtKeyStorePassphrase.Text
                TxtKeyStorePassphrase.Text = passphrase
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As System.IO.IOException
            Dim iReply As MsgBoxResult = MsgBox(My.Resources.c52e66e4a855d429eb43c2fd089a8128d, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Resources.ccea182f43bf9985ab649882738ebe8cf)
        Catch ex2 As WrongPasswordException
            MsgBox(My.Resources.c40da33a9a9a44d4091c6be7511de37e7, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Resources.c586afca09094aa6b13299122c1d9deae)
            End
        End Try

    End Sub

    Private Sub ShowPasswordCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPasswordCheckBox.CheckedChanged
        If ShowPasswordCheckBox.Checked Then
            TxtKeyStorePassphrase.PasswordChar = ""
        Else
            TxtKeyStorePassphrase.PasswordChar = "*"
        End If
    End Sub

    Private Sub KeyStorePassphraseForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowPasswordCheckBox.Checked = False
        Try
            If Not File.Exists(Helpers.DataFolder + "local.keystore") Then
                CheckTimer.Start()
                CheckTimer.Interval = 500
            Else
                FirstTimeLabel.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Dim result As DialogResult

        Try
            If Not File.Exists(Helpers.DataFolder + "local.keystore") Then
                result = MessageBox.Show("No key store exists yet. Do you want to enter a passphrase now?", "Login", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    Dim focused As Boolean = TxtKeyStorePassphrase.Focus()
                ElseIf result = DialogResult.No Then
                    End
                End If
            Else
                End
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    Private Sub CheckTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckTimer.Tick
        FirstTimeLabel.Visible = If(FirstTimeLabel.Visible = False, True, False)
    End Sub
End Class
