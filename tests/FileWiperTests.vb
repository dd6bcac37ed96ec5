Imports System.Linq
Imports System.Windows.Forms

<Collection("Windows")>
Public Class MainFormOverWipeTests

    ''' <summary>
    ''' Answers the windows the over-wipe click opens: enters fileName in the open dialog, or
    ''' cancels it when fileName is Nothing, and confirms every message box, counting them.
    ''' </summary>
    Private Class DialogAnswerer
        Private ReadOnly _fileName As String
        Public ReadOnly Timer As New Timer With {.Interval = 100}
        Public MessageCount As Integer

        Public Sub New(fileName As String)
            _fileName = fileName
            AddHandler Timer.Tick, AddressOf Answer
            Timer.Start()
        End Sub

        Private Sub Answer(sender As Object, e As EventArgs)
            For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If TypeOf dialog Is MainForm OrElse Not dialog.Visible Then Continue For
                Dim nameBox As ComboBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                Dim buttons = dialog.Controls.OfType(Of Button)()
                If nameBox Is Nothing Then
                    MessageCount += 1
                    buttons.First(Function(b) b.Text = "OK").PerformClick()
                ElseIf _fileName Is Nothing Then
                    buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                Else
                    nameBox.Text = _fileName
                    buttons.First(Function(b) b.Text = "Open").PerformClick()
                End If
            Next
        End Sub
    End Class

    Private Shared Function ClickOverWipe(form As MainForm, fileName As String) As Integer
        Dim answerer As New DialogAnswerer(fileName)
        Try
            form.Show()
            form.OverWipeButton.PerformClick()
        Finally
            answerer.Timer.Dispose()
        End Try
        Return answerer.MessageCount
    End Function

    <Fact>
    Public Sub OverWipe_ChosenFile_IsOverwrittenThenDeleted()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim target As String = Path.Combine(folder, "secret.txt")
            Dim original As Byte() = Enumerable.Repeat(CByte(65), 200000).ToArray()
            File.WriteAllBytes(target, original)
            Dim changed As String = File.GetLastWriteTime(target).ToString()
            ' A second name for the same data shows what the wipe left on disk after the delete.
            Dim link As String = Path.Combine(folder, "link.txt")
            Process.Start("ln", """" & target & """ """ & link & """").WaitForExit()

            Using form As New MainForm()
                Assert.Equal(1, ClickOverWipe(form, target))
                Assert.Equal(changed, form.OverWipeLabel.Text)
            End Using

            Assert.False(File.Exists(target))
            Dim left As Byte() = File.ReadAllBytes(link)
            Assert.Equal(original.Length, left.Length)
            Assert.NotEqual(original, left)
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub OverWipe_FileInUse_EndsQuietlyAndLeavesFile()
        Dim target As String = Path.GetTempFileName()
        Try
            File.WriteAllText(target, "kept")
            ' The open handle shares nothing, so the wipe cannot open the file for writing.
            Using lock As New FileStream(target, FileMode.Open, FileAccess.Read, FileShare.None)
                Using form As New MainForm()
                    Assert.Equal(1, ClickOverWipe(form, target))
                End Using
            End Using
            Assert.Equal("kept", File.ReadAllText(target))
        Finally
            File.Delete(target)
        End Try
    End Sub

    <Fact>
    Public Sub OverWipe_DialogCancelled_ReportsMissingFileWithoutError()
        Using form As New MainForm()
            ' "File Does Not Exist" first, then the final message.
            Assert.Equal(2, ClickOverWipe(form, Nothing))
            Assert.Equal("", form.OverWipeLabel.Text)
        End Using
    End Sub

End Class
