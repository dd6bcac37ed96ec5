Imports System.IO
Imports System.Text

' Small helpers the MainForm2 window calls.

Friend NotInheritable Class FormTextSetter
    Friend Shared Sub Invoke(ByVal form As Form, ByVal text As String)
        form.Text = text
    End Sub
End Class

Friend NotInheritable Class EmberMast
    Friend Shared Function Concatenate(ByVal str0 As String, ByVal str1 As String) As String
        Return String.Concat(str0, str1)
    End Function
End Class

Friend NotInheritable Class SingletonHolder1222
    Friend Shared Function Invoke(ByVal str0 As String, ByVal str1 As String, ByVal str2 As String) As String
        Return String.Concat(str0, str1, str2)
    End Function
End Class

Friend NotInheritable Class TextSearch
    Friend Shared Function Invoke(ByVal text As String, ByVal value As String) As Boolean
        Return text.Contains(value)
    End Function
End Class

Friend NotInheritable Class AnchorField
    Friend Shared Function Invoke(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return text.Replace(oldValue, newValue)
    End Function
End Class

Friend NotInheritable Class StartPositionSetter
    Friend Shared Sub Invoke(ByVal form As Form, ByVal position As FormStartPosition)
        form.StartPosition = position
    End Sub
End Class

Friend NotInheritable Class ServiceHolder119
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.TopMost = value
    End Sub
End Class

Friend NotInheritable Class FormFlagSetter
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.IsMdiContainer = value
    End Sub
End Class

Friend NotInheritable Class JournalCatalog
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.ControlBox = value
    End Sub
End Class

Friend NotInheritable Class SingletonHolder09
    Friend Shared Sub Invoke()
        Application.Exit()
    End Sub
End Class

Friend NotInheritable Class ApplicationExit
    Friend Shared Sub Invoke(ByVal exitCode As Integer)
        Environment.Exit(exitCode)
    End Sub
End Class

Friend NotInheritable Class ServiceHolder122
    Friend Shared Sub Invoke(ByVal form As Form)
        form.Close()
    End Sub
End Class

Friend NotInheritable Class SingletonHolder442
    Friend Shared Sub Invoke(ByVal form As Form)
        form.Close()
    End Sub
End Class

Friend NotInheritable Class SingletonHolder1092
    Friend Shared Function Invoke(ByVal form As Form) As Form
        Return form.ActiveMdiChild
    End Function
End Class

Friend NotInheritable Class IrisField
    Friend Shared Sub Invoke(ByVal child As Form, ByVal parent As Form)
        child.MdiParent = parent
    End Sub
End Class

Friend NotInheritable Class SingletonHolder812
    Friend Shared Sub Invoke(ByVal form As Form)
        form.Show()
    End Sub
End Class

Friend NotInheritable Class SingletonHolder26
    Friend Shared Function Invoke(ByVal form As Form) As DialogResult
        Return form.ShowDialog()
    End Function
End Class

Friend NotInheritable Class SliderHolder
    Friend Shared Sub Invoke(ByVal form As Form, ByVal state As FormWindowState)
        form.WindowState = state
    End Sub
End Class

Friend NotInheritable Class SingletonHolder342
    Friend Shared Function Invoke(ByVal form As Form) As FormWindowState
        Return form.WindowState
    End Function
End Class

Friend NotInheritable Class ShowSetter
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.Visible = value
    End Sub
End Class

Friend NotInheritable Class IndexCatalog
    Friend Shared Function Invoke(ByVal path As String) As Boolean
        Return Directory.Exists(path)
    End Function
End Class

Friend NotInheritable Class ServiceHolder116
    Friend Shared Function Invoke(ByVal path As String) As DirectoryInfo
        Return Directory.CreateDirectory(path)
    End Function
End Class

Friend NotInheritable Class ServiceHolder026
    Friend Shared Function Run(ByVal path As String) As Boolean
        Return File.Exists(path)
    End Function
End Class

Friend NotInheritable Class SingletonHolder1022
    Friend Shared Function Invoke(ByVal path As String, ByVal password As String) As Boolean
        Return DidiSoft.Pgp.KeyStore.CheckPassword(path, password)
    End Function
End Class

Friend NotInheritable Class GaleGate
    Friend Shared Function Invoke(ByVal path As String) As FileStream
        Return File.Create(path)
    End Function
End Class

Friend NotInheritable Class HarborGate
    Friend Shared Function Invoke(ByVal emitIdentifier As Boolean) As Encoding
        Return New UTF8Encoding(emitIdentifier)
    End Function
End Class

Friend NotInheritable Class BannerHolder
    Friend Shared Function Invoke(ByVal encoding As Encoding, ByVal text As String) As Byte()
        Return encoding.GetBytes(text)
    End Function
End Class

Friend NotInheritable Class StreamWriteHelper
    Friend Shared Sub Invoke(ByVal stream As Stream, ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
        stream.Write(buffer, offset, count)
    End Sub
End Class

Friend NotInheritable Class ServiceHolder045
    Friend Shared Sub Invoke(ByVal stream As Stream)
        stream.Close()
    End Sub
End Class

Friend NotInheritable Class SingletonHolder152
    Friend Shared Function Invoke(ByVal control As Control) As Control.ControlCollection
        Return control.Controls
    End Function
End Class

Friend NotInheritable Class EnumeratorFactory
    Friend Shared Function Invoke(ByVal items As IEnumerable) As IEnumerator
        Return items.GetEnumerator()
    End Function
End Class

Friend NotInheritable Class SingletonHolder1142
    Friend Shared Function Invoke(ByVal enumerator As IEnumerator) As Boolean
        Return enumerator.MoveNext()
    End Function
End Class

Friend NotInheritable Class SingletonHolder96
    Friend Shared Function Invoke(ByVal enumerator As IEnumerator) As Object
        Return enumerator.Current
    End Function
End Class

Friend NotInheritable Class ServiceHolder097
    Friend Shared Sub Invoke(ByVal disposable As IDisposable)
        disposable.Dispose()
    End Sub
End Class

Friend NotInheritable Class JadeGate
    Friend Shared Function Invoke() As Color
        Return Color.White
    End Function
End Class

Friend NotInheritable Class CircleHolder
    Friend Shared Sub Invoke(ByVal comboBox As ComboBox, ByVal index As Integer)
        comboBox.SelectedIndex = index
    End Sub
End Class

Friend NotInheritable Class HarborLamp
    Friend Shared Function Invoke(ByVal tab As RibbonTab) As String
        Return tab.Text
    End Function
End Class

Friend NotInheritable Class ServiceHolder074
    Friend Shared Function Invoke(ByVal ribbon As Ribbon) As RibbonTab
        Return ribbon.ActiveTab
    End Function
End Class

Friend NotInheritable Class SingletonHolder1062
    Friend Shared Sub Invoke(ByVal comboBox As RibbonComboBox, ByVal value As Boolean)
        comboBox.Enabled = value
    End Sub
End Class

Friend NotInheritable Class SingletonHolder892
    Friend Shared Function Invoke(ByVal checkBox As CheckBox) As Boolean
        Return checkBox.Checked
    End Function
End Class

Friend NotInheritable Class RouteHolder
    Friend Shared Sub Invoke(ByVal button As RibbonButton, ByVal value As Boolean)
        button.Enabled = value
    End Sub
End Class

Friend NotInheritable Class KilnWing
    Friend Shared Function Run() As ProcessStartInfo
        Return New ProcessStartInfo()
    End Function
End Class

Friend NotInheritable Class FjordPier
    Friend Shared Sub Invoke(ByVal startInfo As ProcessStartInfo, ByVal fileName As String)
        startInfo.FileName = fileName
    End Sub
End Class

Friend NotInheritable Class SingletonHolder822
    Friend Shared Sub Invoke(ByVal startInfo As ProcessStartInfo, ByVal style As ProcessWindowStyle)
        startInfo.WindowStyle = style
    End Sub
End Class

Friend NotInheritable Class LedgerChannel
    Friend Shared Function Run(ByVal startInfo As ProcessStartInfo) As Process
        Return Process.Start(startInfo)
    End Function
End Class

Friend NotInheritable Class SingletonHolder79
    Friend Shared Function Run(ByVal fileName As String, ByVal arguments As String) As Process
        Return Process.Start(fileName, arguments)
    End Function
End Class

Friend NotInheritable Class ExporterHolder
    Friend Shared Sub Invoke(ByVal icon As NotifyIcon, ByVal value As Boolean)
        icon.Visible = value
    End Sub
End Class

Friend NotInheritable Class BalloonTipHolder
    Friend Shared Sub Invoke(ByVal icon As NotifyIcon, ByVal timeout As Integer, ByVal tipTitle As String, ByVal tipText As String, ByVal tipIcon As ToolTipIcon)
        icon.ShowBalloonTip(timeout, tipTitle, tipText, tipIcon)
    End Sub
End Class

Friend NotInheritable Class ServiceHolder036
    Friend Shared Function Run(ByVal folder As Environment.SpecialFolder) As String
        Return Environment.GetFolderPath(folder)
    End Function
End Class

Friend NotInheritable Class IrisStone
    Friend Shared Function Run(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
        Return MessageBox.Show(text, caption, buttons)
    End Function
End Class

' FourteenthButton's large image is one of the hidden resources, so there is none to give.
Friend NotInheritable Class SingletonHolder130
    Friend Shared Function GetImage() As Image
        Return Nothing
    End Function
End Class
