Imports DidiSoft.Pgp
Imports System.IO

Public Partial Class KeyDetailsForm
    Private mainForm As MainForm2
    Private keyId As Long
    ' the key store location
    Private Const KeyStoreFileName As String = "local.keystore"

    Private currentKeyStore As KeyStore
    Private keyPairs As New List(Of KeyPairInformation)
    ' Save settings for the key store; Load clears both, as this window only reads the store.
    Public AutoSave As Boolean
    Public BackupOnSave As Boolean
    Public Sub New()
        InitializeComponent
    End Sub
    ''' <summary>
    ''' Returns Nothing until Load has opened the key store.
    ''' </summary>
    Public Function GetKeyStore() As KeyStore
        Return currentKeyStore
    End Function
    Public Sub SetPasswordProvider(ByVal form As MainForm2)
        mainForm = form
    End Sub

    ''' <summary>
    ''' Call this before the form is shown, because Load looks up the key by this id.
    ''' </summary>
    Public Sub SetKeyId(ByVal id As Long)
        keyId = id
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub KeyDetailsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Helpers.DefaultKeyDetailsForm.AutoSave = False
        Helpers.DefaultKeyDetailsForm.BackupOnSave = False

        ' open the current key store
        currentKeyStore = New KeyStore(Path.Combine(Helpers.DataFolder, KeyStoreFileName), Helpers.KeyStorePasswordHash)

        ' get the information of the current key pair
        Dim userKey As KeyPairInformation = GetKeyStore().GetKey(keyId)

        lblKeyIDHex.Text = userKey.KeyIdHex

        ' list the user ids of the key pair
        For Each userId As String In userKey.UserIds
            txtUserIDs.Text &= userId
            txtUserIDs.Text &= Environment.NewLine
        Next

        lblAlgorithm.Text = userKey.Algorithm
        lblKeySize.Text = CStr(userKey.KeySize)
        lblCreated.Text = userKey.CreationTime.ToString
        lblTrust.Text = userKey.Trust.ToString

        ' prefered cipher algorithms
        For Each keyCypher As DidiSoft.Pgp.CypherAlgorithm In userKey.PreferredCyphers
            Dim id As Integer = cmbCiphers.Items.Add(keyCypher.ToString)
        Next
        ' The check is needed because setting SelectedIndex 0 on an empty ComboBox throws
        ' ArgumentOutOfRangeException.
        If cmbCiphers.Items.Count > 0 Then
            cmbCiphers.SelectedIndex = 0
        End If
        'prefered hash algorithms
        For Each keyHash As DidiSoft.Pgp.HashAlgorithm In userKey.PreferredHashes
            Dim id As Integer = cmbHashes.Items.Add(keyHash.ToString)
        Next
        If cmbHashes.Items.Count > 0 Then
            cmbHashes.SelectedIndex = 0
        End If
        'prefered compresions
        For Each keyCompresion As DidiSoft.Pgp.CompressionAlgorithm In userKey.PreferredCompressions
            cmbCompressions.Items.Add(keyCompresion.ToString)
        Next
        If cmbCompressions.Items.Count > 0 Then
            cmbCompressions.SelectedIndex = 0
        End If

        ' Zero or negative ExpireDays is shown as no expiration. Otherwise a key with 30
        ' ExpireDays expires 30 days after CreateDate, and if that moment has passed the label
        ' gets the "EXPIRED at" prefix.
        If userKey.ExpireDays <= 0 Then
            lblExpired.Text = "N/A (The key has no expiration date)"
        Else
            ' the expiration date is the creation date plus the valid days
            Dim dtExpires As DateTime = userKey.CreationTime.AddDays(userKey.ExpireDays)

            ' show the expire date of the key
            If dtExpires.Ticks < DateTime.Now.Ticks Then
                lblExpired.Text = "EXPIRED at " & dtExpires.ToString
            Else
                lblExpired.Text = dtExpires.ToString
            End If
        End If

        ' A subkey with neither flag gets just its id. One with both gets "(sign &
        ' certificate)(encrypt/decrypt)".
        For Each subKy As KeyPairInformation.SubKey In userKey.SubKeys
            Dim str As String = String.Empty
            If subKy.CanSign Then
                str = str & "(sign & certificate)"
            End If
            If subKy.CanEncrypt Then
                str = str & "(encrypt/decrypt)"
            End If

            ' add the subkey with its usage
            txtSubKeys.Text &= subKy.KeyIdHex & " " & str & Environment.NewLine
        Next

        ' show the photo of the key owner
        If userKey.PhotoCount > 0 Then
            ' Only the first photo is shown. The MemoryStream is left open because an Image made
            ' with Image.FromStream needs its stream for as long as the image is used.
            keyPhoto1.Image = Image.FromStream(New MemoryStream(userKey.GetPhoto(0)))
        End If
    End Sub


End Class
