Imports DidiSoft.Pgp

Public Class ExportKeysForm

#Region "Variables"
    Private master As MainForm2
    Private Const KEY_STORE_PATH As String = "local.keystore"

#End Region

#Region "New Functions"
    ''' <summary>
    ''' Stores the main form that opened this window.
    ''' </summary>
    ''' <param name="p_masterPath">The main form.</param>
    ''' <remarks></remarks>
    Public Sub SetExportContext(ByVal p_masterPath As MainForm2)
        master = p_masterPath
    End Sub
#End Region

#Region "Initialize"

    Public Sub ApplyInitialState()
        Me.MaximizeBox = ResourceTable.ReadInt32(15044) <> 0
        Me.MinimizeBox = ResourceTable.ReadInt32(15048) <> 0
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = ResourceTable.ReadInt32(15056) <> 0
    End Sub

    Private Sub ExportKeysForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyInitialState()
        Me.GetIdButton.Enabled = ResourceTable.ReadInt32(15140) <> 0
        Me.ExportIdTextBox.Enabled = ResourceTable.ReadInt32(15144) <> 0
        Me.ExportToTextBox.Enabled = ResourceTable.ReadInt32(15148) <> 0
        Me.ExportToLoadButton.Enabled = ResourceTable.ReadInt32(15152) <> 0
        Me.ExportKeysButton.Enabled = ResourceTable.ReadInt32(15156) <> 0
        Application.DoEvents()
    End Sub

#End Region

#Region "Button Click"

    Private Sub ExportKeysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportKeysButton.Click
        Try
            'Open the local keystore with the hashed password.
            Dim masterKeyStore As KeyStore = New KeyStore(Helpers.DataFolder & StringTable.ReadString(7394), Helpers.ComputeSha256Hash(Trim(Me.PasswordTextBox.Text)))
            masterKeyStore.AsciiVersionHeader = Helpers.VersionHeader
            masterKeyStore.AsciiCommentHeader = Me.CommentTextBox.Text

            Dim asciiArmor As Boolean = ResourceTable.ReadInt32(15060) <> 0
            Dim IsVerifyKey As Boolean = ResourceTable.ReadInt32(15064) <> 0

            Me.ExportToLoadButton.Enabled = ResourceTable.ReadInt32(15068) <> 0

            'Without a target file there is nothing to export.
            If Trim(Me.ExportToTextBox.Text) = "" Then
                Me.ExportToTextBox.Focus()
                Exit Sub
            End If

            Me.ExportDisplayTextBox.Clear()

            'Export the keys 
            masterKeyStore.ExportKeyRing(Trim(Me.ExportToTextBox.Text), Trim(Me.ExportIdTextBox.Text), asciiArmor)

            'Show the exported content.
            Dim reader As IO.StreamReader = New IO.StreamReader(Trim(Me.ExportToTextBox.Text))
            Me.ExportDisplayTextBox.Text = reader.ReadToEnd()
            reader.Close()

            If IO.File.Exists(Trim(Me.ExportToTextBox.Text)) Then
                MsgBox(StringTable.ReadString(34471), CType(ResourceTable.ReadInt32(15080), MsgBoxStyle), StringTable.ReadString(34532))
            Else
                MsgBox(StringTable.ReadString(34567), CType(ResourceTable.ReadInt32(15084), MsgBoxStyle), StringTable.ReadString(34690))
            End If

        Catch ex As DidiSoft.Pgp.Exceptions.WrongPasswordException
            MsgBox(StringTable.ReadString(34731), MsgBoxStyle.Critical, StringTable.ReadString(33378))

        Catch ex As AggregateException
            MessageBox.Show(ex.Message)

        Catch ex As IO.IOException
            MessageBox.Show(ex.Message)

        Catch ex As DidiSoft.Pgp.PGPException
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub ExportToLoadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToLoadButton.Click

        'Let the user choose the path of the save
        Helpers.BrowseSaveFileFiltered(Me.ExportToTextBox, Me.SaveFileDialogKeys)

        'If the user canceled the choice of a file we will simply return.
        If Me.ExportToTextBox.Text = "" Then
            MsgBox(StringTable.ReadString(34871), CType(ResourceTable.ReadInt32(15188), MsgBoxStyle), StringTable.ReadString(34940))
            Exit Sub
        End If

        Me.ExportKeysButton.Enabled = ResourceTable.ReadInt32(15192) <> 0
    End Sub

    Private Sub OptionCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCheckBox.CheckedChanged
        If Me.OptionCheckBox.Checked Then
            Me.PasswordTextBox.PasswordChar = ChrW(ResourceTable.ReadInt32(15204))
        Else
            Me.PasswordTextBox.PasswordChar = ChrW(ResourceTable.ReadInt32(15208))
        End If
    End Sub

    Private Sub GetIdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetIdButton.Click

        Helpers.DefaultKeyManagerForm.ShowDialog()

    End Sub
#End Region

#Region "Text Link"
    Private Sub ExportIdTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExportIdTextBox.MouseDown

        Me.ExportIdTextBox.Clear()

        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            If ExportIdTextBox.TextLength > 30 Then
                If MessageBox.Show(StringTable.ReadString(14896), StringTable.ReadString(14985), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ExportIdTextBox.SelectionStart = ExportIdTextBox.SelectionLength + ExportIdTextBox.TextLength
                End If
            End If

            ExportIdTextBox.Paste()

            ExportToTextBox.Enabled = ResourceTable.ReadInt32(15172) <> 0
            ExportToLoadButton.Enabled = ResourceTable.ReadInt32(15176) <> 0
            Application.DoEvents()
        End If
    End Sub

    Private Sub ExportIdTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportIdTextBox.LostFocus
        If Len(Me.ExportIdTextBox.Text) = ResourceTable.ReadInt32(15212) Then
            Me.ExportIdTextBox.Text = ""
        End If
    End Sub

    Private Sub PasswordTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasswordTextBox.LostFocus
        Me.GetIdButton.Enabled = ResourceTable.ReadInt32(15196) <> 0
        Me.ExportIdTextBox.Enabled = ResourceTable.ReadInt32(15200) <> 0
    End Sub

#End Region
End Class
