''' <summary>
''' A plain window that MainForm2 opens as an MDI child.
''' </summary>
Public Class DashboardForm
    Inherits Form

    Public Sub New()
        Text = "Dashboard"
    End Sub

End Class
