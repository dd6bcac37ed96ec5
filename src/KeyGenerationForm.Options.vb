' Reads the compression checkboxes into an array, sets each control's starting state when the form
' loads, switches passphrase masking, and advances a progress bar on a timer until it reaches a
' target. All numbers, flags and characters come from ResourceTable.ReadInt32, and message text
' from StringTable.ReadString, by fixed index.
Imports System.Threading
Imports DidiSoft.Pgp

Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the checked methods in a fixed order (ZipCheck, ZlibCheck,
    ''' Bzip2Check, UncompressedCheck), not in the order the user ticked them.
    ''' </summary>
    Public Function GetSelectedAlgorithms() As CompressionAlgorithm()
        ' Gathers the ticked algorithms untyped, then copies them into a typed array so callers
        ' get CompressionAlgorithm values.
        Dim list As ArrayList = New ArrayList()
        If Me.ZipCheck.Checked Then
            list.Add(CType(ResourceTable.ReadInt32(5988), CompressionAlgorithm))
        End If
        If Me.ZlibCheck.Checked Then
            list.Add(CType(ResourceTable.ReadInt32(5992), CompressionAlgorithm))
        End If
        If Me.Bzip2Check.Checked Then
            list.Add(CType(ResourceTable.ReadInt32(5996), CompressionAlgorithm))
        End If
        If Me.UncompressedCheck.Checked Then
            list.Add(CType(ResourceTable.ReadInt32(6000), CompressionAlgorithm))
        End If
        Dim result As CompressionAlgorithm() = New CompressionAlgorithm(list.Count - ResourceTable.ReadInt32(6008) + ResourceTable.ReadInt32(6012) - 1) {}
        ' The loop's start, end and step all come from the table, and each index copies the list
        ' entry at the same position into result.
        For m As Integer = ResourceTable.ReadInt32(6016) To list.Count - ResourceTable.ReadInt32(6020) Step ResourceTable.ReadInt32(6024)
            result(m) = CType(list(m), CompressionAlgorithm)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Runs on Load. InitializeComponent is called first, then each control gets a table value,
    ''' where any nonzero integer means True.
    ''' </summary>
    Private Sub InitializeControlStates(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.InitializeComponent()
        Me.HidePassphraseCheck.Checked = (ResourceTable.ReadInt32(6028) <> 0)
        Me.KeyTypeCombo.SelectedIndex = ResourceTable.ReadInt32(6032)
        Me.KeySizeCombo.SelectedIndex = ResourceTable.ReadInt32(6036)
        Me.CurveCombo.SelectedIndex = ResourceTable.ReadInt32(6040)
        Me.CurveCombo.Enabled = (ResourceTable.ReadInt32(6044) <> 0)
        Me.EmailBox.Enabled = (ResourceTable.ReadInt32(6048) <> 0)
        ' The user name is simply emptied, not read from the table.
        Me.UserNameBox.Clear()
        Me.PassphraseBox.Enabled = (ResourceTable.ReadInt32(6052) <> 0)
        Me.CreateKeyButton.Enabled = (ResourceTable.ReadInt32(6056) <> 0)
        Me.GeneratePassphraseButton.Enabled = (ResourceTable.ReadInt32(6060) <> 0)
        Me.PassphraseLengthBox.Text = CStr(ResourceTable.ReadInt32(6064))
    End Sub

    ''' <summary>
    ''' Assigning Checked during Load also raises this handler if the value changes.
    ''' </summary>
    Private Sub OnHidePassphraseChanged(sender As Object, e As EventArgs) Handles HidePassphraseCheck.CheckedChanged
        If Me.HidePassphraseCheck.Checked Then
            Me.PassphraseBox.PasswordChar = ChrW(ResourceTable.ReadInt32(6068))
        Else
            Me.PassphraseBox.PasswordChar = ChrW(ResourceTable.ReadInt32(6072))
        End If
    End Sub

    Private Sub OnProgressTick(sender As Object, e As EventArgs) Handles ProgressTimer.Tick
        ' Equality is exact, so the timer stops only when the running total lands on the table
        ' target.
        Me.GenerationProgress.Value = Me.GenerationProgress.Value + ResourceTable.ReadInt32(6076)
        If (Me.GenerationProgress.Value = ResourceTable.ReadInt32(6080)) Then
            Me.ProgressTimer.Stop()
            Me.GenerationProgress.Value = ResourceTable.ReadInt32(6084)
            ' The message wraps the entered email between two table strings.
            MessageBox.Show(StringTable.ReadString(6876) & Me.EmailBox.Text & StringTable.ReadString(6911))
        End If
    End Sub

End Class
