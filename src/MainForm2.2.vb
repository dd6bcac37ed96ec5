Partial Public Class MainForm2
    Inherits Form

#Region "Class Variables"
    
#End Region
    
#Region "Methods"
    
    Private Sub DecryptFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
                
                promptDialog.Mode = CType(ResourceTable.ReadInt32(11432), KeyPromptMode)
                
                displayName = promptDialog.GetDisplayName()
                
                FormTextSetter.Invoke(Me, EmberMast.Concatenate(StringTable.ReadString(21583), displayName))
                
                promptDialog.Message = EmberMast.Concatenate(promptDialog.Message, StringTable.ReadString(3581))
                
                If Not promptDialog.HasSettings() Then
                    
                    promptDialog.SettingsName = StringTable.ReadString(21698)
                    
                    Dim settingsCreated As Boolean = promptDialog.CreateSettings()
                End If
                
                call_form = New SettingsPromptForm(promptDialog)
                
                call_form.HeaderText = StringTable.ReadString(22476)
                
                ' Only the message text uses the shortened name. The form title and marker keep
                ' the full displayName.
                If TextSearch.Invoke(displayName, StringTable.ReadString(22553)) Then
                    
                    shortName = AnchorField.Invoke(displayName, StringTable.ReadString(22553), StringTable.ReadString(22556))
                    
                    call_form.MessageText = EmberMast.Concatenate(StringTable.ReadString(22563), shortName)
                Else
                    
                    call_form.MessageText = EmberMast.Concatenate(StringTable.ReadString(22563), displayName)
                End If
                
                StartPositionSetter.Invoke(call_form, CType(ResourceTable.ReadInt32(11436), System.Windows.Forms.FormStartPosition))
                
                FormTextSetter.Invoke(call_form, StringTable.ReadString(22660))
                
                call_form.AllowCancel = (ResourceTable.ReadInt32(11440) <> 0)
                
                ServiceHolder119.Invoke(call_form, (ResourceTable.ReadInt32(11444) <> 0))
                
                ' A False result leaves the method before any store or folder is touched, so
                ' _keyStore keeps its previous value.
                If Not promptDialog.ShowPrompt(call_form) Then
                    
                    SingletonHolder09.Invoke()
                    
                    ServiceHolder122.Invoke(Me)
                    Return
                End If
                
                ' The prompt dialog is committed and released before the passphrase is asked for.
                Dim committed As Boolean = promptDialog.Commit()
                
                promptDialog.Release()
                
                ' The store and marker paths are built under this folder, so this step must run
                ' before either is used.
                dataFolder = Helpers.LogFilePath
                
                If Not IndexCatalog.Invoke(dataFolder) Then
                    
                    Dim createdFolder As System.IO.DirectoryInfo = ServiceHolder116.Invoke(dataFolder)
                End If
                
                passphraseForm = New KeyStorePassphraseForm()
                
                Dim passphraseResult As System.Windows.Forms.DialogResult = SingletonHolder26.Invoke(passphraseForm)
                
                ' A dialog closed without OK leaves the same way as a refused prompt, before its
                ' text can become the store's passphrase.
                If passphraseResult <> System.Windows.Forms.DialogResult.OK Then
                    SingletonHolder09.Invoke()
                    ServiceHolder122.Invoke(Me)
                    Return
                End If
                
                ' The true branch opens the existing store and the else branch creates one. Both
                ' must derive Helpers.DefaultFilePath the same way, or a store created here won't
                ' open on the next start.
                If ServiceHolder026.Run(MeterHolder.Invoke(Helpers.LogFilePath, StringTable.ReadString(7394))) Then
                    
                    ' DefaultFilePath holds the SHA-256 hash of the passphrase, not a path. It is
                    ' the second argument for every store call below.
                    Helpers.DefaultFilePath = Helpers.ComputeSha256Hash(TextEncoder.Invoke(ServiceHolder055.Invoke(passphraseForm.TxtKeyStorePassphrase)))
                    
                    openedListForm = New KeyListForm()
                    
                    IrisField.Invoke(openedListForm, Me)
                    
                    SingletonHolder812.Invoke(openedListForm)
                    
                    JournalCatalog.Invoke(openedListForm, (ResourceTable.ReadInt32(11448) <> 0))
                    
                    SliderHolder.Invoke(openedListForm, CType(ResourceTable.ReadInt32(11452), System.Windows.Forms.FormWindowState))
                    
                    ' _keyStore is assigned only when this check on the store path and hash
                    ' passes. Otherwise the failure message and ApplicationExit run instead.
                    If SingletonHolder1022.Invoke(MeterHolder.Invoke(Helpers.LogFilePath, StringTable.ReadString(7394)), Helpers.DefaultFilePath) Then
                        
                        _keyStore = SingletonHolder432.Invoke(MeterHolder.Invoke(Helpers.LogFilePath, StringTable.ReadString(7394)), Helpers.DefaultFilePath)
                    Else
                        
                        Dim failResult As Microsoft.VisualBasic.MsgBoxResult = ServiceHolder060.Run(StringTable.ReadString(22709), CType(ResourceTable.ReadInt32(11456), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(11851))
                        
                        ApplicationExit.Invoke(ResourceTable.ReadInt32(11460))
                    End If
                Else
                    
                    ' The message is built before the store exists but is shown only after
                    ' SingletonHolder432 returns.
                    createdMessage = SingletonHolder1222.Invoke(StringTable.ReadString(22836), Helpers.LogFilePath, StringTable.ReadString(22901))
                    
                    Helpers.DefaultFilePath = Helpers.ComputeSha256Hash(TextEncoder.Invoke(ServiceHolder055.Invoke(passphraseForm.TxtKeyStorePassphrase)))
                    
                    _keyStore = SingletonHolder432.Invoke(MeterHolder.Invoke(Helpers.LogFilePath, StringTable.ReadString(7394)), Helpers.DefaultFilePath)
                    
                    ServiceHolder060.Run(createdMessage, CType(ResourceTable.ReadInt32(11464), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(23195))
                    
                    createdListForm = New KeyListForm()
                    
                    IrisField.Invoke(createdListForm, Me)
                    
                    SingletonHolder812.Invoke(createdListForm)
                    
                    JournalCatalog.Invoke(createdListForm, (ResourceTable.ReadInt32(11468) <> 0))
                    
                    SliderHolder.Invoke(createdListForm, CType(ResourceTable.ReadInt32(11472), System.Windows.Forms.FormWindowState))
                End If
                
                ' Errors from RefreshKeyList are handled here so the pattern rules and marker
                ' still run. They never reach the IOException, wrong-password or outer handlers.
                Try
                    
                    Dim keysLoaded As Boolean = RefreshKeyList()
                Catch caughtError As System.Exception
                    
                    ServiceHolder133.Invoke(caughtError)
                    loadError = caughtError
                    SingletonHolder922.Invoke()
                End Try
                
                CircleHolder.Invoke(Helpers.PatternMatcher.PrimaryRule, ResourceTable.ReadInt32(11476))
                
                CircleHolder.Invoke(Helpers.PatternMatcher.SecondaryRule, ResourceTable.ReadInt32(11480))
                
                CircleHolder.Invoke(Helpers.PatternMatcher.TertiaryRule, ResourceTable.ReadInt32(11484))
                
                markerPath = EmberMast.Concatenate(Helpers.LogFilePath, StringTable.ReadString(23264))
                
                ' This is the same check applied to the store path above. When it holds, nothing
                ' is written to the marker.
                If ServiceHolder026.Run(markerPath) Then
                    Return
                End If
                
                output = GaleGate.Invoke(markerPath)
                
                ' The header text always starts with the table string followed by displayName,
                ' whether or not a short name was found.
                headerBytes = BannerHolder.Invoke(HarborGate.Invoke((ResourceTable.ReadInt32(11488) <> 0)), EmberMast.Concatenate(StringTable.ReadString(23305), displayName))
                
                StreamWriteHelper.Invoke(output, headerBytes, ResourceTable.ReadInt32(11492), headerBytes.Length)
                
                ServiceHolder045.Invoke(output)
            Catch ioCaught As System.IO.IOException
                
                ServiceHolder133.Invoke(ioCaught)
                ioError = ioCaught
                
                Dim ioResult As Microsoft.VisualBasic.MsgBoxResult = ServiceHolder060.Run(StringTable.ReadString(23360), CType(ResourceTable.ReadInt32(11496), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(23423))
                
                SingletonHolder922.Invoke()
            Catch passwordCaught As DidiSoft.Pgp.Exceptions.WrongPasswordException
                
                ServiceHolder133.Invoke(passwordCaught)
                passwordError = passwordCaught
                
                Dim passwordResult As Microsoft.VisualBasic.MsgBoxResult = ServiceHolder060.Run(StringTable.ReadString(23434), CType(ResourceTable.ReadInt32(11500), Microsoft.VisualBasic.MsgBoxStyle), StringTable.ReadString(7213))
                
                SingletonHolder09.Invoke()
                
                SingletonHolder922.Invoke()
            End Try
        Catch reportedError As System.Exception
            ' VB array bounds are upper indexes, so subtracting one yields exactly the count read
            ' from the table. Every index below must be distinct and under that count.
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
            Throw
        End Try
    End Sub
    
    Private Sub RestoreMdiLayout()
        Dim childControl As System.Windows.Forms.Control = Nothing
        Dim controlEnumerator As System.Collections.IEnumerator = Nothing
        Try
            Try
                
                controlEnumerator = EnumeratorFactory.Invoke(SingletonHolder152.Invoke(Me))
                While SingletonHolder1142.Invoke(controlEnumerator)
                    childControl = CType(SingletonHolder96.Invoke(controlEnumerator), System.Windows.Forms.Control)
                    If TypeOf childControl Is System.Windows.Forms.MdiClient Then
                        
                        ' Only MdiClient children get this call. Other controls are skipped.
                        JadeReed.Invoke(childControl, JadeGate.Invoke())
                    End If
                End While
            Finally
                ' TypeOf is False for Nothing, so disposal is skipped if EnumeratorFactory failed.
                If TypeOf controlEnumerator Is System.IDisposable Then
                    ServiceHolder097.Invoke(TryCast(controlEnumerator, System.IDisposable))
                End If
            End Try
            
            FormFlagSetter.Invoke(Me, (ResourceTable.ReadInt32(11580) <> 0))
            
            ' Helpers.LogWriter goes through the same IrisField and SingletonHolder812 calls as
            ' the key list forms.
            SliderHolder.Invoke(Helpers.LogWriter, CType(ResourceTable.ReadInt32(11584), System.Windows.Forms.FormWindowState))
            
            IrisField.Invoke(Helpers.LogWriter, Me)
            
            SingletonHolder812.Invoke(Helpers.LogWriter)
        Catch ex As System.Exception
            
            ' childControl is the last control enumerated, or Nothing if the failure came before
            ' the loop.
            ErrorReporter.Report(ex, Me, childControl)
            Throw
        End Try
    End Sub
#End Region
    
End Class
