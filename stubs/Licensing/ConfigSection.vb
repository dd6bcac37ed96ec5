' Stands in for the program's licence component (the dialog Helpers.CreateConfigSection fills).
' No licence key exists, so every licence check refuses.

Public Class ConfigSection
    Inherits KeyPromptDialog

    Public Property UserforU As String
    Public Property UserforP As String

End Class
