Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.VisualBasic.CompilerServices

' Small helpers the KeyGenerationForm window calls.

Friend NotInheritable Class TextComparer
    Friend Shared Function Run(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Operators.CompareString(left, right, textCompare)
    End Function
End Class

Friend NotInheritable Class EnabledSetter
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Enabled = value
    End Sub
End Class

Friend NotInheritable Class TextBoxChecker
    Friend Shared Sub Invoke(ByVal textBox As TextBox)
        textBox.Clear()
    End Sub
End Class

Friend NotInheritable Class DeltaResolver
    Friend Shared Function Invoke(ByVal comboBox As ComboBox) As Integer
        Return comboBox.SelectedIndex
    End Function
End Class

Friend NotInheritable Class KernelChannel
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return Len(text)
    End Function
End Class

Friend NotInheritable Class SingletonHolder562
    Friend Shared Sub Invoke(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
End Class

Friend NotInheritable Class CaptionSetter
    Friend Shared Sub Invoke(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
End Class

Friend NotInheritable Class ServiceHolder014
    Friend Shared Function Invoke(ByVal text As String) As String
        Return text.ToString()
    End Function
End Class

Friend NotInheritable Class MetricSink
    Friend Shared Function Run(ByVal text As String) As Integer
        Return CInt(text)
    End Function
End Class

Friend NotInheritable Class ServiceHolder131
    Friend Shared Sub Invoke(ByVal control As Control)
        control.Focus()
    End Sub
End Class

Friend NotInheritable Class ServiceHolder099
    Friend Shared Function Invoke(ByVal text As String) As Char()
        Return text.ToCharArray()
    End Function
End Class

Friend NotInheritable Class ServiceHolder042
    Friend Shared Function Run() As RNGCryptoServiceProvider
        Return New RNGCryptoServiceProvider()
    End Function
End Class

Friend NotInheritable Class SingletonHolder192
    Friend Shared Sub Invoke(ByVal rng As RandomNumberGenerator, ByVal data As Byte())
        rng.GetBytes(data)
    End Sub
End Class

Friend NotInheritable Class SingletonHolder482
    Friend Shared Function Run() As StringBuilder
        Return New StringBuilder()
    End Function
End Class

Friend NotInheritable Class ServiceHolder069
    Friend Shared Sub Invoke(ByVal builder As StringBuilder, ByVal value As Char)
        builder.Append(value)
    End Sub
End Class

Friend NotInheritable Class StringBuilderToString
    Friend Shared Function Invoke(ByVal builder As StringBuilder) As String
        Return builder.ToString()
    End Function
End Class

Friend NotInheritable Class FjordMast
    Friend Shared Function Run(ByVal input As String, ByVal pattern As String) As Boolean
        Return Regex.IsMatch(input, pattern)
    End Function
End Class

Friend NotInheritable Class ServiceHolder115
    Friend Shared Sub Invoke(ByVal control As Control, ByVal width As Integer)
        control.Width = width
    End Sub
End Class

Friend NotInheritable Class MetricCache
    Friend Shared Sub Invoke(ByVal label As Label, ByVal alignment As ContentAlignment)
        label.TextAlign = alignment
    End Sub
End Class

' The strength bar colours, from weakest (levels 0 and 1) to strongest (level 6).
Friend NotInheritable Class LabelHolder
    Friend Shared Function Run() As Color
        Return Color.Red
    End Function
End Class

Friend NotInheritable Class HarborStone
    Friend Shared Function Run() As Color
        Return Color.OrangeRed
    End Function
End Class

Friend NotInheritable Class ColorHolder
    Friend Shared Function Run() As Color
        Return Color.Orange
    End Function
End Class

Friend NotInheritable Class TimerHolder
    Friend Shared Function Run() As Color
        Return Color.Gold
    End Function
End Class

Friend NotInheritable Class OptionMonitor
    Friend Shared Function Run() As Color
        Return Color.YellowGreen
    End Function
End Class

Friend NotInheritable Class CacheHolder
    Friend Shared Function Run() As Color
        Return Color.Green
    End Function
End Class

Friend NotInheritable Class SingletonHolder90
    Friend Shared Function Invoke(ByVal e As KeyPressEventArgs) As Integer
        Return AscW(e.KeyChar)
    End Function
End Class

Friend NotInheritable Class ServiceHolder120
    Friend Shared Function Run(ByVal code As Integer) As Boolean
        Return Char.IsDigit(ChrW(code))
    End Function
End Class

Friend NotInheritable Class AccumulatorHolder
    Friend Shared Function Run(ByVal code As Integer) As String
        Return ChrW(code).ToString()
    End Function
End Class

Friend NotInheritable Class HandledSetter
    Friend Shared Sub Invoke(ByVal e As KeyPressEventArgs, ByVal value As Boolean)
        e.Handled = value
    End Sub
End Class

Friend NotInheritable Class SingletonHolder67
    Friend Shared Sub Invoke(ByVal keyStore As DidiSoft.Pgp.KeyStore, ByVal header As String)
        keyStore.AsciiVersionHeader = header
    End Sub
End Class

Friend NotInheritable Class KeyStoreFlagSetter
    Friend Shared Sub Invoke(ByVal keyStore As DidiSoft.Pgp.KeyStore, ByVal value As Boolean)
        keyStore.AutoSave = value
    End Sub
End Class

Friend NotInheritable Class SingletonHolder48
    Friend Shared Function Invoke(ByVal comboBox As ComboBox) As Object
        Return comboBox.SelectedItem
    End Function
End Class

Friend NotInheritable Class SingletonHolder36
    Friend Shared Function Invoke(ByVal value As Object) As String
        Return value.ToString()
    End Function
End Class

Friend NotInheritable Class SpinnerHolder
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return CInt(text)
    End Function
End Class

Friend NotInheritable Class ServiceHolder044
    Friend Shared Sub Invoke(ByVal timer As Timer)
        timer.Start()
    End Sub
End Class
