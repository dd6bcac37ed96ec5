Imports System.Reflection
Imports System.Windows.Forms

' Windows Forms tests share one collection, so xunit never runs two of them at once.
<Collection("Windows")>
Public Class KeyStorePassphraseFormTests

    <Fact>
    Public Sub Ok_PassphraseOfFourOrMore_AnswersOk()
        ' MainForm2 goes on to hash the text only when the dialog answers OK. Load reads the hidden
        ' tables here, so the form is not shown and the OK button's Click is raised directly.
        Using form As New KeyStorePassphraseForm()
            form.TxtKeyStorePassphrase.Text = "secret"
            GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.BtnKeyStorePassPhrase, {EventArgs.Empty})
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.Equal("secret", form.TxtKeyStorePassphrase.Text)
        End Using
    End Sub

End Class
