''' <summary>
''' A plain window that MainForm2 opens as an MDI child.
''' </summary>
Public Class StatusForm
    Inherits Form

    Public Sub New()
        Text = "Status"
    End Sub

End Class
