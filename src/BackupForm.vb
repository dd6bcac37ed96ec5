''' <summary>
''' A plain window that MainForm2 opens as an MDI child.
''' </summary>
Public Class BackupForm
    Inherits Form

    Public Sub New()
        Text = "Backup"
    End Sub

End Class
