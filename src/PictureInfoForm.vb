''' <summary>
''' Centers the window on screen and removes the maximize and minimize buttons, keeping the close
''' box.
''' </summary>
Public Class PictureInfoForm

    Public Sub ApplyFormSettings()
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = True
    End Sub

    ''' <summary>
    ''' Runs before the form is first shown, so the centering takes effect.
    ''' </summary>
    Private Sub About_dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyFormSettings()
    End Sub
End Class
