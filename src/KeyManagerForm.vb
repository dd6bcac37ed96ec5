' Lists the PGP keys held in a keystore and copies chosen columns of the selected rows to the
' clipboard. On load the form opens a DidiSoft KeyStore using Helpers.DataFolder and
' Helpers.KeyStorePasswordHash, then fills the list through RefreshKeyPairs. GetKeyStore returns
' that store, so it is Nothing until Load has run.
Imports System.IO
Imports DidiSoft.Pgp
Imports System.Runtime.InteropServices
Public Class KeyManagerForm
    Private Const KEY_STORE_FILE_NAME As String = "local.keystore"
    Private pgpKeyStore As DidiSoft.Pgp.KeyStore
    ''' <summary>
    ''' Holds the keys in the same order as the listKeys rows, because RefreshKeyPairs clears and
    ''' refills both together.
    ''' </summary>
    Private keysList As New List(Of KeyPairInformation)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Function GetKeyStore() As KeyStore
        Return pgpKeyStore
    End Function

    Private Sub CopyUserIdButton_Click(sender As Object, e As EventArgs) Handles CopyUserIdButton.Click
        Dim selItem As ListViewItem
        Dim selKeys As String = ""
        For Each selItem In Me.listKeys.SelectedItems
            ' Column 2 holds each key's first user ID. Every value ends with a carriage return,
            ' and the later Trim removes the final one.
            selKeys = selKeys & selItem.SubItems(2).Text.Trim & Chr(13)
        Next
        ' The string stays empty when no row is selected, and focus goes back to the list.
        If selKeys = "" Then
            MsgBox("")
            Dim s As Boolean = Me.listKeys.Focus()
        Else
            Clipboard.SetText(selKeys.Trim)
            MsgBox("" & selKeys.Trim & "", MsgBoxStyle.OkOnly, "")
            Me.Focus()
        End If
    End Sub

    Private Sub CopyHexButton_Click(sender As Object, e As EventArgs) Handles CopyHexButton.Click
        Dim selItem As ListViewItem
        Dim selKeys As String = ""
        For Each selItem In Me.listKeys.SelectedItems
            ' Column 1 holds KeyIdHex.
            selKeys = selKeys & selItem.SubItems(1).Text.Trim & Chr(13)
        Next
        If selKeys = "" Then
            MsgBox("")
            Dim s As Boolean = Me.listKeys.Focus()
        Else
            Clipboard.SetText(selKeys.Trim)
            MsgBox("" & selKeys.Trim & "", MsgBoxStyle.OkOnly, "")
            Me.Focus()
        End If

    End Sub


    Private Sub form_Load(sender As Object, e As EventArgs) Handles Me.Load
        pgpKeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, ""), Helpers.KeyStorePasswordHash)
        RefreshKeyPairs()
    End Sub


    ''' <summary>
    ''' Updates the visual controls with list of the keys, reading the keystore file
    ''' </summary>
    Public Sub RefreshKeyPairs()
        Me.listKeys.Items.Clear()
        keysList.Clear()
        Dim keys As KeyPairInformation() = pgpKeyStore.GetKeys()
        Dim i As Integer
        For i = 0 To keys.Length - 1 Step 1
            Dim keyType As String = ""
            If Not keys(i).PrivateKey Is Nothing Then
                keyType = keyType & ""
            End If
            ' This column order sets the SubItems indexes the copy buttons read: 0 KeyId, 1
            ' KeyIdHex, 2 first user ID. A key with no user IDs would make UserIds(0) throw.
            Dim listItem As String() = {CStr(keys(i).KeyId), keys(i).KeyIdHex, keys(i).UserIds(0), keys(i).Fingerprint, CStr(keys(i).KeySize), keyType, CStr(keys(i).CreationTime), CStr(keys(i).ExpirationTime)}
            Me.listKeys.Items.Add(New ListViewItem(listItem, -1))
            keysList.Add(keys(i))
        Next
    End Sub
End Class
