''' <summary>
''' A plain window that MainForm2 opens as an MDI child.
''' </summary>
Public Class FileListerForm
    Inherits Form

    Public Sub New()
        Text = "File List"
    End Sub

End Class
