' Stands in for the program's licence component (its settings prompt window). No licence key
' exists, so every licence check refuses, whatever button this window closes with.

Public Class SettingsPromptForm
    Inherits Form

    Private ReadOnly HeaderLabel As New Label()
    Private ReadOnly MessageLabel As New Label()
    Private ReadOnly OkPromptButton As New Button()
    Private ReadOnly CancelPromptButton As New Button()

    Public Sub New(dialog As KeyPromptDialog)
        HeaderLabel.SetBounds(12, 12, 360, 20)
        HeaderLabel.Font = New Font(Font, FontStyle.Bold)
        MessageLabel.SetBounds(12, 40, 360, 60)
        OkPromptButton.SetBounds(216, 110, 75, 23)
        OkPromptButton.Text = "OK"
        OkPromptButton.DialogResult = DialogResult.OK
        CancelPromptButton.SetBounds(297, 110, 75, 23)
        CancelPromptButton.Text = "Cancel"
        CancelPromptButton.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {HeaderLabel, MessageLabel, OkPromptButton, CancelPromptButton})
        ClientSize = New Size(384, 145)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        AcceptButton = OkPromptButton
        CancelButton = CancelPromptButton
        Text = dialog.Name
        MessageText = dialog.Message
    End Sub

    Public Property HeaderText As String
        Get
            Return HeaderLabel.Text
        End Get
        Set(value As String)
            HeaderLabel.Text = value
        End Set
    End Property

    Public Property MessageText As String
        Get
            Return MessageLabel.Text
        End Get
        Set(value As String)
            MessageLabel.Text = value
        End Set
    End Property

    ' Without cancel the window can be closed only with OK.
    Public Property AllowCancel As Boolean
        Get
            Return CancelPromptButton.Enabled
        End Get
        Set(value As Boolean)
            CancelPromptButton.Enabled = value
            ControlBox = value
            CancelButton = If(value, CancelPromptButton, Nothing)
        End Set
    End Property

End Class
