Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    Private Sub OnUserNameKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UserNameBox.KeyDown
        Try
            ' KeyDown fires before the key reaches the box, so this tests the input text as it was
            ' before this keystroke.
            If Operators.CompareString(UserNameBox.Text, "", ResourceTable.ReadInt32(6476) <> 0) = ResourceTable.ReadInt32(6480) Then
                EmailBox.Enabled = ResourceTable.ReadInt32(6484) <> 0
            Else
                EmailBox.Enabled = ResourceTable.ReadInt32(6488) <> 0
            End If
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            ' Bare Throw rethrows after reporting and keeps the original stack trace; every
            ' handler here does the same.
            Throw
        End Try
    End Sub
    Private Sub OnInputLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            EmailBox.Enabled = ResourceTable.ReadInt32(6492) <> 0
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub
    Private Sub OnEmailKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EmailBox.KeyDown
        Try
            ' Only the else branch touches GeneratePassphraseButton, so the first branch leaves it in whatever
            ' state it already had.
            If Operators.CompareString(EmailBox.Text, "", ResourceTable.ReadInt32(6496) <> 0) = ResourceTable.ReadInt32(6500) Then
                PassphraseBox.Enabled = ResourceTable.ReadInt32(6504) <> 0
            Else
                PassphraseBox.Enabled = ResourceTable.ReadInt32(6508) <> 0
                GeneratePassphraseButton.Enabled = ResourceTable.ReadInt32(6512) <> 0
            End If
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub
    Private Sub OnSubmitClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A matching key text ends the click here, with no prompt and no change to
            ' PassphraseBox.
            If Helpers.IsMatchPattern(EmailBox.Text) Then
                Return
            End If
            MsgBox(StringTable.ReadString(8132), CType(ResourceTable.ReadInt32(6516), MsgBoxStyle), StringTable.ReadString(8203))
            PassphraseBox.Enabled = ResourceTable.ReadInt32(6520) <> 0
            EmailBox.Clear()
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub
    Private Sub OnPasswordChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            PassphraseBox.Enabled = ResourceTable.ReadInt32(6524) <> 0
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub
    Private Sub OnKeyTypeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyTypeCombo.SelectedIndexChanged
        Try
            ' Or evaluates both sides, so DeltaResolver is called twice on every change.
            If KeyTypeCombo.SelectedIndex = ResourceTable.ReadInt32(6528) Or KeyTypeCombo.SelectedIndex = ResourceTable.ReadInt32(6532) Then
                KeySizeCombo.Enabled = ResourceTable.ReadInt32(6536) <> 0
                CurveCombo.Enabled = ResourceTable.ReadInt32(6540) <> 0
            Else
                CurveCombo.Enabled = ResourceTable.ReadInt32(6544) <> 0
                KeySizeCombo.Enabled = ResourceTable.ReadInt32(6548) <> 0
            End If
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub
    Private Sub OnPassphraseTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PassphraseBox.TextChanged
        Try
            ' This only ever enables CreateKeyButton once the length passes the threshold; shortening
            ' the text never disables it here.
            If Len(PassphraseBox.Text) > ResourceTable.ReadInt32(6552) Then
                CreateKeyButton.Enabled = ResourceTable.ReadInt32(6556) <> 0
            End If
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub
    Public Function CountChar(ByVal text As String, ByVal target As Char) As Integer
        Dim count As Integer, position As Integer, ch As Char
        Try
            count = ResourceTable.ReadInt32(6560)
            ' Nothing for text throws here and is reported with the locals; an empty string
            ' returns the starting count unchanged.
            For Each ch In text
                If ch = target Then
                    count += ResourceTable.ReadInt32(6568)
                End If
            Next ch
            Return count
        Catch ex As Exception
            ErrorReporter.ReportLocals(ex, Me, text, target, count, position, ch)
            Throw
        End Try
    End Function

    Private Sub OnGeneratePassphraseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeneratePassphraseButton.Click
        Dim lengthText As String, err As Exception
        Try
            Try
                ' Too short a value stops here, before PassphraseBox is cleared or refilled.
                If Len(PassphraseLengthBox.Text) <= ResourceTable.ReadInt32(6576) Then
                    MsgBox(StringTable.ReadString(8236), CType(ResourceTable.ReadInt32(6580), MsgBoxStyle), StringTable.ReadString(8335))
                    PassphraseLengthBox.Clear()
                    Return
                End If
                lengthText = PassphraseLengthBox.Text
                PassphraseBox.Enabled = ResourceTable.ReadInt32(6584) <> 0
                PassphraseBox.Clear()
                PassphraseBox.Text = GenerateRandomString(CInt(lengthText))
                PassphraseBox.Focus()
                UpdateStrength()
            Catch err
                MsgBox(err.Message, CType(ResourceTable.ReadInt32(6588), MsgBoxStyle), Nothing)
            End Try
        Catch ex As Exception
            ErrorReporter.ReportHandler(ex, Me, sender, e, lengthText, err)
            Throw
        End Try
    End Sub

    Private Function GenerateRandomString(ByVal length As Integer) As String
        Dim buffer As Byte(), chars As Char(), charsStr As String, rng As RNGCryptoServiceProvider, result As String, sb As StringBuilder, b As Byte
        Try
            charsStr = StringTable.ReadString(8346)
            chars = charsStr.ToCharArray()
            rng = New RNGCryptoServiceProvider()
            ' The array bound is an upper index, so the buffer holds length - ReadInt32(6592) +
            ' ReadInt32(6596) bytes, one output character each; a bound of -1 gives an empty
            ' string.
            buffer = New Byte(length - ResourceTable.ReadInt32(6592) + ResourceTable.ReadInt32(6596) - 1) {}
            rng.GetBytes(buffer)
            sb = New StringBuilder()
            For Each b In buffer
                ' Each random byte picks a character by remainder; an empty character set makes
                ' Mod throw DivideByZeroException.
                sb.Append(chars(b Mod chars.Length))
            Next b
            Return sb.ToString()
        Catch ex As Exception
            ErrorReporter.ReportFunction(ex, Me, length, buffer, chars, charsStr, rng, result, sb, b)
            Throw
        End Try
    End Function

    Private Sub OnPassphraseKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PassphraseBox.KeyDown
        Try
            ' Running on KeyDown, this rates the text as it was before the pressed key.
            UpdateStrength()
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub

#Region "Identify Strong Password"
    Public Sub UpdateStrength()
        ' strength starts at 0 on every call and only grows, so the label reflects this call's
        ' checks alone.
        Dim password As String, strength As Integer
        Try
            password = PassphraseBox.Text
            If Len(password) > ResourceTable.ReadInt32(6608) Then
                strength += ResourceTable.ReadInt32(6612)
            End If
            ' And evaluates both pattern checks, and both must match to add this score.
            If Regex.IsMatch(password, StringTable.ReadString(8443)) And Regex.IsMatch(password, StringTable.ReadString(8454)) Then
                strength += ResourceTable.ReadInt32(6616)
            End If
            If Regex.IsMatch(password, StringTable.ReadString(8465)) Then
                strength += ResourceTable.ReadInt32(6620)
            End If
            If Regex.IsMatch(password, StringTable.ReadString(8472)) Then
                strength += ResourceTable.ReadInt32(6624)
            End If
            If Len(password) >= ResourceTable.ReadInt32(6628) Then
                strength += ResourceTable.ReadInt32(6632)
            End If
            If Len(password) > ResourceTable.ReadInt32(6636) Then
                strength += ResourceTable.ReadInt32(6640)
            End If
            StrengthLabel.Width = ResourceTable.ReadInt32(6644) * strength
            ' strength indexes _keyTypeNames directly, so the array must have an entry for every
            ' reachable total or this throws.
            StrengthLabel.Text = _keyTypeNames(strength)
            StrengthLabel.TextAlign = CType(ResourceTable.ReadInt32(6648), ContentAlignment)
            StrengthLabel.BackColor = StrengthColor(strength)
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, password, strength)
            Throw
        End Try
    End Sub
    Private Function StrengthColor(ByVal level As Integer) As Color
        Dim result As Color
        Try
            Select Case level
                ' Levels 0 and 1 share one colour.
                Case 0 : Return Color.Red
                Case 1 : Return Color.Red
                Case 2 : Return Color.OrangeRed
                Case 3 : Return Color.Orange
                Case 4 : Return Color.Gold
                Case 5 : Return Color.YellowGreen
                Case 6 : Return Color.Green
                ' Levels outside 0 to 6 return the default Color, which is Color.Empty.
                Case Else : Return result
            End Select
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, level, result)
            Throw
        End Try
    End Function
#End Region 'End Identify Strong Password


    Private Sub OnDigitKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PassphraseLengthBox.KeyPress
        Try
            ' Keys equal to the table value skip this, which leaves Handled as it was; for the
            ' rest, Handled set to True drops the character before it reaches the box.
            If AscW(e.KeyChar) <> ResourceTable.ReadInt32(6652) Then
                e.Handled = If(Char.IsDigit(e.KeyChar) Or Operators.CompareString(e.KeyChar.ToString(), StringTable.ReadString(3819), ResourceTable.ReadInt32(6656) <> 0) = ResourceTable.ReadInt32(6660), 1, 0) = ResourceTable.ReadInt32(6664)
            End If
        Catch ex As Exception
            ErrorReporter.Report(ex, Me, sender, e)
            Throw
        End Try
    End Sub

End Class
