Imports DidiSoft.Pgp
Imports System.Management
Imports System.Drawing.Printing
Partial Public Class MainForm2
    Inherits Form

    Private Sub OnActiveTabChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainRibbon.ActiveTabChanged
        Try
            If MainRibbon.ActiveTab.Text = StringTable.ReadString(17598) Then
                ' This loop ends only when ActiveMdiChild is Nothing, so
                ' Close must eventually make that happen or the click never finishes.
                While Me.ActiveMdiChild IsNot Nothing
                    Me.ActiveMdiChild.Close()
                End While
                ' Only one window of each type is kept: an open one is brought forward and the sub
                ' exits before a second is created.
                For Each child As Form In Me.MdiChildren
                    ' The comparison is on the exact type, so a form derived from PictureInfoForm
                    ' would not count as already open.
                    If child.GetType() = GetType(PictureInfoForm) Then
                        child.Activate()
                        Exit Sub
                    End If
                Next
                Dim frm As New PictureInfoForm
                ' MdiParent is set before Show so the window opens inside the main window rather
                ' than as a separate top-level one.
                frm.MdiParent = Me
                frm.Show()
                frm.ControlBox = ResourceTable.ReadInt32(11604) <> 0
                ' The window state is applied only to a newly created window; an existing one
                ' keeps its current state.
                frm.WindowState = CType(ResourceTable.ReadInt32(11608), FormWindowState)
            ElseIf MainRibbon.ActiveTab.Text = StringTable.ReadString(17550) Then
                While Me.ActiveMdiChild IsNot Nothing
                    Me.ActiveMdiChild.Close()
                End While
                For Each child As Form In Me.MdiChildren
                    If child.GetType() = GetType(KeyGenerationForm) Then
                        child.Activate()
                        Exit Sub
                    End If
                Next
                Dim frm As New KeyGenerationForm
                frm.MdiParent = Me
                frm.Show()
                frm.ControlBox = ResourceTable.ReadInt32(11628) <> 0
                frm.WindowState = CType(ResourceTable.ReadInt32(11632), FormWindowState)
            ElseIf MainRibbon.ActiveTab.Text = StringTable.ReadString(17777) Then
                While Me.ActiveMdiChild IsNot Nothing
                    Me.ActiveMdiChild.Close()
                End While
                For Each child As Form In Me.MdiChildren
                    If child.GetType() = GetType(PgpEncryptForm2) Then
                        child.Activate()
                        Exit Sub
                    End If
                Next
                Dim frm As New PgpEncryptForm2
                frm.MdiParent = Me
                frm.Show()
                frm.ControlBox = ResourceTable.ReadInt32(11652) <> 0
                frm.WindowState = CType(ResourceTable.ReadInt32(11656), FormWindowState)
            ElseIf MainRibbon.ActiveTab.Text = StringTable.ReadString(17342) Then
                While Me.ActiveMdiChild IsNot Nothing
                    Me.ActiveMdiChild.Close()
                End While
                For Each child As Form In Me.MdiChildren
                    If child.GetType() = GetType(KeyListForm) Then
                        child.Activate()
                        Exit Sub
                    End If
                Next
                Dim frm As New KeyListForm
                frm.MdiParent = Me
                frm.Show()
                frm.ControlBox = ResourceTable.ReadInt32(11676) <> 0
                frm.WindowState = CType(ResourceTable.ReadInt32(11680), FormWindowState)
            ElseIf MainRibbon.ActiveTab.Text = StringTable.ReadString(17922) Then
                While Me.ActiveMdiChild IsNot Nothing
                    Me.ActiveMdiChild.Close()
                End While
                For Each child As Form In Me.MdiChildren
                    If child.GetType() = GetType(ChangePassPhraseForm) Then
                        child.Activate()
                        Exit Sub
                    End If
                Next
                Dim frm As New ChangePassPhraseForm
                frm.MdiParent = Me
                frm.Show()
                frm.ControlBox = ResourceTable.ReadInt32(11700) <> 0
                frm.WindowState = CType(ResourceTable.ReadInt32(11704), FormWindowState)
            End If

        Catch ex As Exception
            ' Any exception from opening a window is shown in a message box instead of reaching
            ' the ribbon. If the ribbon value matches none of the branches, nothing happens.
            MsgBox(ex.Message, CType(ResourceTable.ReadInt32(11708), MsgBoxStyle))
        End Try
    End Sub

    Private Sub OpenPgpEncryptForm2(ByVal sender As Object, ByVal e As System.EventArgs) Handles PgpEncryptForm2Button.Click
        ' There is no check for an open window here, so each click opens another one.
        Dim frm As New PgpEncryptForm2
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub RefreshCompressionBox(ByVal sender As Object, ByVal e As System.EventArgs)
        CompressionComboBox.Enabled = ResourceTable.ReadInt32(11772) <> 0
    End Sub

    Private Sub OpenKeyGenerationForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyGenerationButton.Click
        ' Same single-window rule as the ribbon handler, but no window state is set afterwards.
        For Each child As Form In Me.MdiChildren
            If child.GetType() = GetType(KeyGenerationForm) Then
                child.Activate()
                Exit Sub
            End If
        Next
        Dim frm As New KeyGenerationForm
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Public Function GetCompressionAlgorithms() As CompressionAlgorithm()
        'create a new array list
        Dim temp As New ArrayList

        ' Each ticked box adds one algorithm, and the order of these checks is the order of the
        ' returned array.
        If Helpers.DefaultKeyGenerationForm.ZipCheck.Checked Then
            temp.Add(CType(ResourceTable.ReadInt32(11784), CompressionAlgorithm))
        End If
        If Helpers.DefaultKeyGenerationForm.ZlibCheck.Checked Then
            temp.Add(CType(ResourceTable.ReadInt32(11788), CompressionAlgorithm))
        End If
        If Helpers.DefaultKeyGenerationForm.Bzip2Check.Checked Then
            temp.Add(CType(ResourceTable.ReadInt32(11792), CompressionAlgorithm))
        End If
        If Helpers.DefaultKeyGenerationForm.UncompressedCheck.Checked Then
            temp.Add(CType(ResourceTable.ReadInt32(11796), CompressionAlgorithm))
        End If
        'translate the arraylist to array
        Dim result(temp.Count - ResourceTable.ReadInt32(11804)) As CompressionAlgorithm

        For i As Integer = ResourceTable.ReadInt32(11812) To temp.Count - ResourceTable.ReadInt32(11816)
            'copy the i-th element of the arraylist to the i-th element of the array
            result(i) = CType(temp(i), CompressionAlgorithm)
        Next
        'return the array
        Return result
    End Function

    Private Sub OpenChangePrivateKeyPassphraseForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangePrivateKeyPassphraseButton.Click
        Dim frm As New ChangePrivateKeyPassphraseForm
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub OpenKeyImportForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyImportButton.Click
        Dim frm As New KeyImportForm
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub OpenPgpKeyExportForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles PgpKeyExportButton.Click
        Dim frm As New PgpKeyExportForm
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub OpenKeyExportForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyExportButton.Click
        Dim frm As New KeyExportForm
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub OpenExportKeysForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportKeysButton.Click
        Dim frm As New ExportKeysForm
        frm.MdiParent = Me
        frm.Show()
    End Sub

End Class
