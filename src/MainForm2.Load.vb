' Runs the startup sequence of the main MDI window. It configures and shows a settings prompt,
' ensures the data folder exists, and asks for the key store passphrase. It then opens or creates
' the PGP key store under that folder and shows a key list child form. After loading keys it
' presets the key generation rules and, once per data folder, writes a marker file holding the
' display name. RestoreMdiLayout separately recolours the MDI client area and reattaches the
' default key list form to this window.
Imports System.IO
Imports System.Text

Partial Public Class MainForm2
    Inherits Form

#Region "Class Variables"
    
#End Region
    
#Region "Methods"
    
    ''' <summary>
    ''' Every local is declared before both Try blocks so the outer Catch can pass each one, holding
    ''' whatever was assigned before the failure, to ErrorReporter.
    ''' </summary>
    Private Sub MainForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim passphraseForm As KeyStorePassphraseForm = Nothing
        Dim call_form As SettingsPromptForm = Nothing
        Dim promptDialog As KeyPromptDialog = Nothing
        Dim displayName As String = Nothing
        Dim markerPath As String = Nothing
        Dim dataFolder As String = Nothing
        Dim shortName As String = Nothing
        Dim openedListForm As KeyListForm = Nothing
        Dim createdListForm As KeyListForm = Nothing
        Dim createdMessage As String = Nothing
        Dim loadError As System.Exception = Nothing
        Dim output As System.IO.FileStream = Nothing
        Dim headerBytes As Byte() = Nothing
        Dim ioError As System.IO.IOException = Nothing
        Dim passwordError As DidiSoft.Pgp.Exceptions.WrongPasswordException = Nothing
        Try
            Try
                
                promptDialog = Helpers.CreateConfigSection()
                
                ' The prompt object is configured before the form that displays it is built, and
                ' its display name is read once and reused for the window title, the prompt
                ' message and the marker file.
                promptDialog.Mode = CType(ResourceTable.ReadInt32(11432), KeyPromptMode)
                
                displayName = promptDialog.GetDisplayName()
                
                Me.Text = String.Concat(StringTable.ReadString(21583), displayName)
                
                promptDialog.Message = String.Concat(promptDialog.Message, StringTable.ReadString(3581))
                
                ' A False result from CreateSettings does not stop startup; the prompt is still
                ' built and shown.
                If Not promptDialog.HasSettings() Then
                    
                    promptDialog.SettingsName = StringTable.ReadString(21698)
                    
                    Dim settingsCreated As Boolean = promptDialog.CreateSettings()
                End If
                
                call_form = New SettingsPromptForm(promptDialog)
                
                call_form.HeaderText = StringTable.ReadString(22476)
                
                ' Only the prompt message uses the substituted name; displayName itself stays
                ' unchanged for the title and the marker file.
                If displayName.Contains(StringTable.ReadString(22553)) Then
                    
                    shortName = displayName.Replace(StringTable.ReadString(22553), StringTable.ReadString(22556))
                    
                    call_form.MessageText = String.Concat(StringTable.ReadString(22563), shortName)
                Else
                    
                    call_form.MessageText = String.Concat(StringTable.ReadString(22563), displayName)
                End If
                
                call_form.StartPosition = CType(ResourceTable.ReadInt32(11436), System.Windows.Forms.FormStartPosition)
                
                call_form.Text = StringTable.ReadString(22660)
                
                ' The boolean form settings are stored as integers, where any nonzero value means
                ' True.
                call_form.AllowCancel = (ResourceTable.ReadInt32(11440) <> 0)
                
                call_form.TopMost = (ResourceTable.ReadInt32(11444) <> 0)
                
                ' Application.Exit alone would let Load keep running, so Close and Return end it
                ' here before any folder or store work happens.
                If Not promptDialog.ShowPrompt(call_form) Then
                    
                    Application.Exit()
                    
                    Me.Close()
                    Return
                End If
                
                ' Commit's result is not checked, so startup goes on to the passphrase step even
                ' when it returns False.
                Dim committed As Boolean = promptDialog.Commit()
                
                promptDialog.Release()
                
                dataFolder = Helpers.DataFolder
                
                ' The folder must exist before the store path inside it is used; CreateDirectory
                ' also creates any missing parent folders.
                If Not Directory.Exists(dataFolder) Then
                    
                    Directory.CreateDirectory(dataFolder)
                End If
                
                passphraseForm = New KeyStorePassphraseForm()
                
                Dim passphraseResult As System.Windows.Forms.DialogResult = passphraseForm.ShowDialog()
                
                ' A dialog closed without OK leaves the same way as a refused prompt, before its
                ' text can become the store's passphrase.
                If passphraseResult <> System.Windows.Forms.DialogResult.OK Then
                    Application.Exit()
                    Me.Close()
                    Return
                End If
                
                ' The true branch opens the existing store and the else branch creates one. Both
                ' must derive Helpers.KeyStorePasswordHash the same way, or a store created here won't
                ' open on the next start.
                If File.Exists(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394))) Then
                    
                    ' KeyStorePasswordHash holds the SHA-256 hash of the passphrase, not a path. It is
                    ' the second argument for every store call below.
                    Helpers.KeyStorePasswordHash = Helpers.ComputeSha256Hash(Trim(passphraseForm.TxtKeyStorePassphrase.Text))
                    
                    ' The list form is shown before CheckPassword runs, so on a wrong passphrase
                    ' it is already visible when the message box appears.
                    openedListForm = New KeyListForm()
                    
                    openedListForm.MdiParent = Me
                    
                    openedListForm.Show()
                    
                    ' ControlBox and WindowState are applied after Show, with values taken from
                    ' the resource table.
                    openedListForm.ControlBox = (ResourceTable.ReadInt32(11448) <> 0)
                    
                    openedListForm.WindowState = CType(ResourceTable.ReadInt32(11452), System.Windows.Forms.FormWindowState)
                    
                    ' The hash is checked against the existing file before the store is
                    ' constructed. On failure Environment.Exit ends the process at once with a
                    ' table-supplied exit code, so none of the Catch blocks or later steps run.
                    If DidiSoft.Pgp.KeyStore.CheckPassword(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.KeyStorePasswordHash) Then
                        
                        _keyStore = New DidiSoft.Pgp.KeyStore(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.KeyStorePasswordHash)
                    Else
                        
                        MsgBox(StringTable.ReadString(22709), CType(ResourceTable.ReadInt32(11456), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(11851))
                        
                        Environment.Exit(ResourceTable.ReadInt32(11460))
                    End If
                Else
                    
                    ' The message is built before the store exists but is shown only after
                    ' the KeyStore constructor returns.
                    createdMessage = String.Concat(StringTable.ReadString(22836), Helpers.DataFolder, StringTable.ReadString(22901))
                    
                    Helpers.KeyStorePasswordHash = Helpers.ComputeSha256Hash(Trim(passphraseForm.TxtKeyStorePassphrase.Text))
                    
                    ' Here the constructor makes a new store file keyed by the hash; unlike the
                    ' open branch, the list form is shown only after the store exists.
                    _keyStore = New DidiSoft.Pgp.KeyStore(Path.Combine(Helpers.DataFolder, StringTable.ReadString(7394)), Helpers.KeyStorePasswordHash)
                    
                    MsgBox(createdMessage, CType(ResourceTable.ReadInt32(11464), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(23195))
                    
                    createdListForm = New KeyListForm()
                    
                    createdListForm.MdiParent = Me
                    
                    createdListForm.Show()
                    
                    createdListForm.ControlBox = (ResourceTable.ReadInt32(11468) <> 0)
                    
                    createdListForm.WindowState = CType(ResourceTable.ReadInt32(11472), System.Windows.Forms.FormWindowState)
                End If
                
                Try
                    
                    ' Errors from RefreshKeyList are kept in loadError so the rule presets and
                    ' marker file still happen; loadError only reaches ErrorReporter if a later
                    ' step fails into the outer Catch.
                    Dim keysLoaded As Boolean = RefreshKeyList()
                Catch caughtError As System.Exception
                    
                    loadError = caughtError
                End Try
                
                ' These presets sit after both branches, so they apply whether the store was
                ' opened or created.
                Helpers.DefaultKeyGenerationForm.PrimaryRule.SelectedIndex = ResourceTable.ReadInt32(11476)
                
                Helpers.DefaultKeyGenerationForm.SecondaryRule.SelectedIndex = ResourceTable.ReadInt32(11480)
                
                Helpers.DefaultKeyGenerationForm.TertiaryRule.SelectedIndex = ResourceTable.ReadInt32(11484)
                
                ' The path is joined by string concatenation rather than Path.Combine, so any
                ' separator between folder and file name must come from the table string.
                markerPath = String.Concat(Helpers.DataFolder, StringTable.ReadString(23264))
                
                ' An existing marker makes Load return here, so the header is written only on the
                ' first start that gets this far.
                If File.Exists(markerPath) Then
                    Return
                End If
                
                output = File.Create(markerPath)
                
                ' The constructor flag only affects the preamble; GetBytes never adds a byte order
                ' mark, so the bytes are just the encoded prefix followed by the display name.
                headerBytes = New UTF8Encoding(ResourceTable.ReadInt32(11488) <> 0).GetBytes(String.Concat(StringTable.ReadString(23305), displayName))
                
                ' The count is always the full array length, so Write accepts the call only when
                ' the table offset is 0; any other offset throws ArgumentException, which goes to
                ' the outer Catch.
                output.Write(headerBytes, ResourceTable.ReadInt32(11492), headerBytes.Length)
                
                output.Close()
            Catch ioCaught As System.IO.IOException
                
                ' After the message Load simply ends, leaving the main window open with whatever
                ' was set up before the failure.
                ioError = ioCaught
                
                MsgBox(StringTable.ReadString(23360), CType(ResourceTable.ReadInt32(11496), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(23423))
                
            Catch passwordCaught As DidiSoft.Pgp.Exceptions.WrongPasswordException
                
                ' RefreshKeyList cannot raise this here, because its own Catch takes every
                ' exception; it can come from the store calls before it. Application.Exit then
                ' closes the forms without a Return.
                passwordError = passwordCaught
                
                MsgBox(StringTable.ReadString(23434), CType(ResourceTable.ReadInt32(11500), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(7213))
                
                Application.Exit()
                
            End Try
        Catch reportedError As System.Exception
            ' The array size and each slot index come from the resource table, so the report
            ' layout depends on those values.
            Dim reportedLocals As Object() = New Object(ResourceTable.ReadInt32(11504) - 1) {}
            reportedLocals(ResourceTable.ReadInt32(11508)) = Me
            reportedLocals(ResourceTable.ReadInt32(11512)) = sender
            reportedLocals(ResourceTable.ReadInt32(11516)) = e
            reportedLocals(ResourceTable.ReadInt32(11520)) = passphraseForm
            reportedLocals(ResourceTable.ReadInt32(11524)) = call_form
            reportedLocals(ResourceTable.ReadInt32(11528)) = promptDialog
            reportedLocals(ResourceTable.ReadInt32(11532)) = displayName
            reportedLocals(ResourceTable.ReadInt32(11536)) = markerPath
            reportedLocals(ResourceTable.ReadInt32(11540)) = dataFolder
            reportedLocals(ResourceTable.ReadInt32(11544)) = shortName
            reportedLocals(ResourceTable.ReadInt32(11548)) = openedListForm
            reportedLocals(ResourceTable.ReadInt32(11552)) = createdListForm
            reportedLocals(ResourceTable.ReadInt32(11556)) = createdMessage
            reportedLocals(ResourceTable.ReadInt32(11560)) = loadError
            reportedLocals(ResourceTable.ReadInt32(11564)) = output
            reportedLocals(ResourceTable.ReadInt32(11568)) = headerBytes
            reportedLocals(ResourceTable.ReadInt32(11572)) = ioError
            reportedLocals(ResourceTable.ReadInt32(11576)) = passwordError
            ErrorReporter.ReportLocals(reportedError, reportedLocals)
            ' Throw without an argument rethrows reportedError with its original stack trace after
            ' reporting.
            Throw
        End Try
    End Sub
    
    ''' <summary>
    ''' The colour loop runs before IsMdiContainer is assigned, so only an MdiClient already present
    ''' among Controls is turned white.
    ''' </summary>
    Private Sub RestoreMdiLayout()
        Dim childControl As System.Windows.Forms.Control = Nothing
        Dim controlEnumerator As System.Collections.IEnumerator = Nothing
        Try
            Try
                
                controlEnumerator = Me.Controls.GetEnumerator()
                While controlEnumerator.MoveNext()
                    childControl = CType(controlEnumerator.Current, System.Windows.Forms.Control)
                    If TypeOf childControl Is System.Windows.Forms.MdiClient Then
                        
                        childControl.BackColor = Color.White
                    End If
                End While
            Finally
                ' Disposing the enumerator in Finally mirrors what For Each does, and it runs even
                ' if a cast in the loop throws.
                If TypeOf controlEnumerator Is System.IDisposable Then
                    TryCast(controlEnumerator, System.IDisposable).Dispose()
                End If
            End Try
            
            ' MdiParent = Me below requires this form to be an MDI container; if the table value
            ' is 0, that assignment throws ArgumentException.
            Me.IsMdiContainer = (ResourceTable.ReadInt32(11580) <> 0)
            
            ' Helpers.DefaultKeyListForm gets the same MdiParent and Show calls as
            ' the key list forms.
            Helpers.DefaultKeyListForm.WindowState = CType(ResourceTable.ReadInt32(11584), System.Windows.Forms.FormWindowState)
            
            Helpers.DefaultKeyListForm.MdiParent = Me
            
            Helpers.DefaultKeyListForm.Show()
        Catch ex As System.Exception
            
            ' childControl is the last control examined, or Nothing if the failure happened before
            ' the loop read one.
            ErrorReporter.Report(ex, Me, childControl)
            Throw
        End Try
    End Sub
#End Region
    
End Class
