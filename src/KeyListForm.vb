' On load, the form opens a keystore file in the data folder and fills a list view with one row
' per key. It then makes sure a Keys folder and a key.dat file exist, and reads two
' KeyPromptDialog records to manage a stored date that is pushed 30 days ahead. When that date is
' today or earlier and a1.TimeLimit is not 60, every key is deleted and the list is redrawn.
' GetKeyStore returns the store opened in Load, so it gives Nothing before Load has run.
Imports System.IO
Imports DidiSoft.Pgp

Partial Public Class KeyListForm
    Const LocalKeyStoreName As String = "local.keystore"
    Private PGP_KeyStore As KeyStore 'is an open interface to all keys in keystore
    ''' <summary>
    ''' Row i of KeysListView and entry i here refer to the same key, because PopulateKeyList
    ''' rebuilds both in one loop.
    ''' </summary>
    Private LocalKeync As New List(Of KeyPairInformation) 'list of keys in viewer order

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Function GetKeyStore() As KeyStore
        Return PGP_KeyStore
    End Function

    Public Sub ApplyFormSettings()
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        ControlBox = True
    End Sub

    Private Sub KeyListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ApplyFormSettings()

        ' The store must be opened before PopulateKeyList, which reads its keys.
        PGP_KeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, LocalKeyStoreName), Helpers.KeyStorePasswordHash)
        PopulateKeyList()

        'load key info file data
        Dim keyInfoString As String
        Try
            ' DataFolder is joined by plain concatenation here, unlike the Path.Combine call
            ' above, so it needs a trailing separator for Keys to land inside it.
            Dim keyFolder As String = Helpers.DataFolder & "Keys"
            If Not Directory.Exists(keyFolder) Then
                Directory.CreateDirectory(keyFolder)
            End If

            keyInfoString = Helpers.DataFolder & "key.dat"
            ' When key.dat already exists, Load returns at this point and skips the date check
            ' below. Only the run that creates the file goes on.
            If Not File.Exists(keyInfoString) Then
                File.Create(keyInfoString).Close()
            Else
                Return
            End If

            Dim sFileName As String
            sFileName = Helpers.DataFolder & "key.dat"

            Dim keyInfoFile As FileInfo = New FileInfo(Helpers.DataFolder & "key.dat")
            Dim fileLen As Long = keyInfoFile.Length

            If File.Exists(sFileName) Then
                If fileLen > 256 Then
                    keyInfoFile.Delete()
                End If
            ElseIf Not File.Exists(sFileName) Then
                Return
            End If

        Catch ex As Exception
            ' The full error is shown, and the date check still runs afterwards.
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly)
        End Try

        Try
            Dim today As DateTime = DateTime.Now
            Dim a1 As New KeyPromptDialog(KeyPromptMode.Standard, My.Resources.hardcodedTime126)
            Dim a2 As New KeyPromptDialog

            a2.Mode = KeyPromptMode.Standard
            a1.Mode = KeyPromptMode.Extended
            a2.FileName = a2.FileName & My.Resources.hardcodedDate126
            a1.FileName = a1.FileName & My.Resources.hardcodedDate3581

            a2.Read()
            a1.Read()

            ' An empty date gets now plus 30 days. For example, the 1st at 10:00 becomes the 31st
            ' at 10:00.
            If a2.ValidUntil = "" Then

                a2.ValidUntil = CStr(today.AddDays(30))
                a2.Save()
            ElseIf DateTime.Compare(CDate(a2.ValidUntil), today) = 0 Then

                ' Both branches save a new date 30 days ahead. Only TimeLimit other than 60 also
                ' deletes the keys.
                If a1.TimeLimit <> 60 Then
                    a2.ValidUntil = CStr(today.AddDays(30))
                    a2.Save()
                    RemoveKeysP()
                Else
                    a2.ValidUntil = CStr(today.AddDays(30))
                    a2.Save()
                End If

            ElseIf DateTime.Compare(CDate(a2.ValidUntil), today) < 0 Then

                If a1.TimeLimit <> 60 Then
                    a2.ValidUntil = CStr(today.AddDays(30))
                    a2.Save()
                    RemoveKeysP()
                Else
                    a2.ValidUntil = CStr(today.AddDays(30))
                    a2.Save()
                End If

            End If
        Catch ex As Exception
            MsgBox("The key validity period could not be checked.", MsgBoxStyle.Exclamation, "The key validity period could not be checked.")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes every key of the open key store, for a trial period that has run out.
    ''' </summary>
    Private Sub RemoveKeysP()
        ' GetKeys returns an array, so the loop walks that array while keys are removed from the
        ' store.
        For Each key As KeyPairInformation In PGP_KeyStore.GetKeys()
            PGP_KeyStore.DeleteKey(key.KeyId)
        Next
        ' The list is redrawn so deleted keys no longer show.
        PopulateKeyList()
    End Sub

    Public Sub PopulateKeyList()
        KeysListView.Items.Clear()
        LocalKeync.Clear() 'reset keys in list
        Dim keys() As KeyPairInformation = PGP_KeyStore.GetKeys()
        Dim i As Integer
        Dim vat As String
        For i = 0 To keys.Length - 1
            vat = ""
            'if Key is secret OR public
            If keys(i).PrivateKey IsNot Nothing Then
                ' The column is a single space for keys holding a private key and empty for
                ' public-only keys.
                vat = vat & " "
            End If
            ' Only the first user ID of each key is shown.
            Dim item() As String = {CStr(keys(i).KeyID), keys(i).KeyIDHex, keys(i).UserIDs(0), keys(i).Fingerprint, CStr(keys(i).KeySize), vat, CStr(keys(i).CreationTime), CStr(keys(i).ExpirationTime)}
            KeysListView.Items.Add(New ListViewItem(item, -1))
            LocalKeync.Add(keys(i))
        Next

    End Sub


End Class
