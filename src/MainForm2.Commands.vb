Imports System.IO

Partial Public Class MainForm2
    Inherits Form

    Friend WithEvents TrayIcon As NotifyIcon


    ''' <summary>
    ''' Handlers without the closing loop open their form next to any child forms already open.
    ''' </summary>
    Private Sub OpenKeyListForm2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyListForm2Button.Click

        Dim childForm As Form = New KeyListForm2()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub OpenKeyManagerForm2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyManagerForm2Button.Click

        Dim childForm As Form = New KeyManagerForm2()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub OpenPgpMainForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PgpMainButton.Click

        Dim childForm As Form = New PgpMainForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenKeyListForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyListButton.Click

        ' The loop reads Me.ActiveMdiChild again on every pass and stops only when it
        ' returns Nothing. Each Close call must therefore change what the next read
        ' gives, or this loop never ends.
        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        ' The new form is created only after the loop has ended, so it is never among the forms
        ' passed to Close. Moving this line above the loop would hand the new form to
        ' that loop as well.
        Dim childForm As Form = New KeyListForm()
        childForm.MdiParent = Me
        childForm.Show()
        ' Unlike the other close-and-open handlers, this one also sets
        ' KeyListForm2Button.Enabled, with a flag taken from ResourceTable entry 11824.
        KeyListForm2Button.Enabled = ResourceTable.ReadInt32(11824) <> 0

    End Sub


    Private Sub CloseChildrenAndOpenPgpForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PgpButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New PgpForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenPgpToolForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PgpToolButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New PgpToolForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenPgpEncryptForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PgpEncryptButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New PgpEncryptForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenEncryptionForm2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptionForm2Button.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New EncryptionForm2()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenEncryptionForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptionButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New EncryptionForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenPgpFileForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PgpFileButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New PgpFileForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuItem.Click

        Me.Close()

    End Sub


    Private Sub CloseChildrenAndOpenBackupForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New BackupForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub StartExternalProgram(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExternalProgramButton.Click

        Dim objStartInfo As ProcessStartInfo

        ' StringTable entry 23519 is both the value checked here and the value given to FileName
        ' below. Change both together, or the check and the start will refer to different values.
        If File.Exists(StringTable.ReadString(23519)) Then

            objStartInfo = New ProcessStartInfo()
            objStartInfo.FileName = StringTable.ReadString(23519)
            objStartInfo.WindowStyle = CType(ResourceTable.ReadInt32(11828), ProcessWindowStyle)
            Process.Start(objStartInfo)

        Else
            ' When the check fails, a message is shown and no process is started.
            MsgBox(StringTable.ReadString(23536), CType(ResourceTable.ReadInt32(11832), MsgBoxStyle), StringTable.ReadString(23617))
            Exit Sub
        End If

    End Sub


    Private Sub CloseChildrenAndOpenComputerInfoForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerInfoButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New ComputerInfoForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub CloseChildrenAndOpenDeactivationForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeactivationButton.Click

        While Me.ActiveMdiChild IsNot Nothing
            Me.ActiveMdiChild.Close()
        End While
        Dim childForm As Form = New DeactivationForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub OpenDashboardForm(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim childForm As Form = New DashboardForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub MinimizeToTray(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Try
            ' The form and tray icon change only when the CInt of Me.WindowState
            ' equals ResourceTable entry 11836. Any other value leaves both unchanged.
            If CInt(Me.WindowState) = ResourceTable.ReadInt32(11836) Then
                Me.Visible = ResourceTable.ReadInt32(11840) <> 0
                TrayIcon.Visible = ResourceTable.ReadInt32(11844) <> 0
                TrayIcon.ShowBalloonTip(ResourceTable.ReadInt32(11848), StringTable.ReadString(18230), StringTable.ReadString(23642), CType(ResourceTable.ReadInt32(11852), ToolTipIcon))
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message, CType(ResourceTable.ReadInt32(11856), MsgBoxStyle), Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' RestoreFromTrayIcon and RestoreFromTray run the same three steps in the same order, each with its
    ''' own ResourceTable entries. Keep each pair of entries consistent when editing either handler.
    ''' </summary>
    Private Sub RestoreFromTrayIcon(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrayIcon.MouseDoubleClick

        Try
            Me.Visible = ResourceTable.ReadInt32(11860) <> 0
            Me.WindowState = CType(ResourceTable.ReadInt32(11864), FormWindowState)
            TrayIcon.Visible = ResourceTable.ReadInt32(11868) <> 0
        Catch ex As System.Exception
            MsgBox(ex.Message, CType(ResourceTable.ReadInt32(11872), MsgBoxStyle), Nothing)
        End Try

    End Sub


    Private Sub ShutdownApplication(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitTrayMenuItem.Click

        Application.Exit()

    End Sub


    Private Sub RestoreFromTray(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreTrayMenuItem.Click

        Try
            Me.Visible = ResourceTable.ReadInt32(11876) <> 0
            Me.WindowState = CType(ResourceTable.ReadInt32(11880), FormWindowState)
            TrayIcon.Visible = ResourceTable.ReadInt32(11884) <> 0
        Catch ex As System.Exception
            MsgBox(ex.Message, CType(ResourceTable.ReadInt32(11888), MsgBoxStyle), Nothing)
        End Try

    End Sub


    Private Sub OpenFileListerForm(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim childForm As Form = New FileListerForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


    Private Sub OpenUserDataFolder(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The path is built before the Try. An exception from Environment.GetFolderPath or
        ' String.Concat is therefore not caught by the handler below.
        Dim folderPath As String = String.Concat(Environment.GetFolderPath(CType(ResourceTable.ReadInt32(11892), Environment.SpecialFolder)), StringTable.ReadString(21480))

        Try
            ' The folder is opened only when File.Exists accepts the path. Otherwise the
            ' message from entry 23688 is shown and nothing is started.
            If File.Exists(folderPath) Then
                Process.Start(folderPath, StringTable.ReadString(23677))
            Else
                MessageBox.Show(StringTable.ReadString(23688), "", CType(ResourceTable.ReadInt32(11896), MessageBoxButtons))
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "", CType(ResourceTable.ReadInt32(11900), MessageBoxButtons))
        End Try

    End Sub


    ''' <summary>
    ''' Any event wired to this handler has no effect.
    ''' </summary>
    Private Sub NoOpHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub OpenStatusForm(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim childForm As Form = New StatusForm()
        childForm.MdiParent = Me
        childForm.Show()

    End Sub


End Class
