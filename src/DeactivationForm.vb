Imports System.IO
Imports System.Text

Partial Class DeactivationForm

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub ApplyFormSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    Private Sub formInactivation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ApplyFormSettings()
        Me.RefreshTimer.Start()
        Me.RefreshTimer.Interval = 500
        Me.FirstLabel.ForeColor = Color.Red
        Me.SecondLabel.ForeColor = Color.Red
    End Sub

    Private Sub ActivateCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ActivateCheckBox.CheckedChanged
        If Me.ActivateCheckBox.Checked Then
            Me.DeactivateNowButton.Enabled = True
            Me.DeactivateCodeTextBox.Enabled = True
        Else
            Me.DeactivateNowButton.Enabled = False
            Me.DeactivateCodeTextBox.Enabled = False
        End If
    End Sub

    Private Sub DeactivateNowButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DeactivateNowButton.Click
        Dim prompt As KeyPromptDialog
        Dim deactivationKey As String
        Dim filePath As String
        Dim stream As FileStream
        Dim bytes As Byte()
        Try
            prompt = Helpers.CreateConfigSection()
            prompt.Message = prompt.Message & Helpers.ConfirmMessage
            prompt.ShowPrompt()
            If prompt.Result <> DialogResult.OK Then
                MessageBox.Show("", "")
                Exit Sub
            End If
            deactivationKey = prompt.GetDeactivationKey()
            Me.DeactivateCodeTextBox.Text = "" & deactivationKey & "" & prompt.GetSoftwareNumber()
            filePath = Helpers.DataFolder & ""
            If File.Exists(filePath) Then
                Exit Sub
            End If
            stream = File.Create(filePath)
            bytes = New UTF8Encoding(True).GetBytes("" & prompt.GetSoftwareNumber())
            stream.Write(bytes, 0, bytes.Length)
            stream.Close()
            If Len(Me.DeactivateCodeTextBox.Text) > 0 Then
                Clipboard.SetText(Me.DeactivateCodeTextBox.Text)
                MsgBox("", MsgBoxStyle.Information, "")
            Else
                MsgBox("", MsgBoxStyle.Exclamation, "")
            End If
        Catch ex As Exception
            MsgBox("", MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub RefreshTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        Me.FirstLabel.Visible = (Me.FirstLabel.Visible = False)
        Me.SecondLabel.Visible = (Me.SecondLabel.Visible = False)
    End Sub

    Private Sub ToggleCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToggleCheckBox.CheckedChanged
        If Me.ToggleCheckBox.Checked Then
            Me.RefreshTimer.Stop()
            Me.ToggleCheckBox.Font = New Font("", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Me.FirstLabel.Visible = True
            Me.SecondLabel.Visible = True
            Me.FirstLabel.ForeColor = Color.Empty
            Me.SecondLabel.ForeColor = Color.Empty
        Else
            Me.RefreshTimer.Start()
            Me.ToggleCheckBox.Font = New Font("", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            Me.FirstLabel.ForeColor = Color.Red
            Me.SecondLabel.ForeColor = Color.Red
        End If
    End Sub

End Class
