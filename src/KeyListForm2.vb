' Opens the local key store when the form loads and fills the KeyList list view with one row per
' key pair. It also keeps those key pairs in mKeysInStore in the same order as the rows. The
' Properties button reads the key ID back from the selected row and passes it to a modal
' KeyDetailsForm.
Imports System.IO
Imports DidiSoft.Pgp

Public Class KeyListForm2

    Private mKeyStore As KeyStore
    ''' <summary>
    ''' Kept parallel to KeyList: entry i is the key shown in row i.
    ''' </summary>
    Private mKeysInStore As List(Of KeyPairInformation) = New List(Of KeyPairInformation)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function GetKeyStore() As KeyStore
        Return mKeyStore
    End Function

    Public Sub ApplyWindowLayout()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    Private Sub chooseKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyWindowLayout()
        ' The same store KeyDetailsForm opens to look up the selected key.
        mKeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, "local.keystore"), Helpers.KeyStorePasswordHash)
        LoadKeyPairs()
    End Sub

    Public Sub LoadKeyPairs()
        Dim keysInStore As KeyPairInformation()
        Dim i As Integer
        Dim values() As String
        Dim keyType As String

        ' Both lists are cleared together, so calling this again reloads without duplicate rows.
        KeyList.Items.Clear()
        mKeysInStore.Clear()

        keysInStore = mKeyStore.GetKeys()

        For i = 0 To keysInStore.Length - 1

            keyType = "Public"
            If keysInStore(i).PrivateKey IsNot Nothing Then
                ' A key that holds a private key shows as "Public/Secret".
                keyType += "/Secret"
            End If

            ' Column 0 holds the decimal KeyId, which the Properties handler parses back with
            ' CLng.
            values = New String() {CStr(keysInStore(i).KeyId), keysInStore(i).KeyIdHex, keysInStore(i).UserIds(0), keysInStore(i).Algorithm, CStr(keysInStore(i).KeySize), keyType, CStr(keysInStore(i).CreationTime), CStr(keysInStore(i).ExpirationTime)}
            KeyList.Items.Add(New ListViewItem(values, 0))
            mKeysInStore.Add(keysInStore(i))
        Next
    End Sub

    Private Sub btnProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesButton.Click
        Dim frmKeyProperties As KeyDetailsForm

        If KeyList.SelectedIndices.Count > 0 Then

            frmKeyProperties = New KeyDetailsForm()
            ' Only the first selected row is used, and its Text is column 0.
            frmKeyProperties.SetKeyId(CLng(KeyList.Items(KeyList.SelectedIndices(0)).Text))
            frmKeyProperties.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frmKeyProperties.Dispose()
        Else
            MessageBox.Show("You must select a key first.")
        End If

    End Sub
End Class
