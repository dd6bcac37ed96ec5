' Stands in for the program's licence component (its prompt, licence check and stored trial
' data). No licence key exists and none can be made, so every licence check refuses: the prompt
' ends in Cancel, IsKeyValid is False and there is no deactivation key or licensee.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.Win32

Public Class KeyPromptDialog

    ' There is no licence, so there is no licence id. Being ReadOnly, no subclass can supply one.
    Protected ReadOnly LICENCE_ID As Byte() = Nothing

    Private _mode As KeyPromptMode
    Private _result As DialogResult = DialogResult.None

    Public Property Name As String = ""
    Public Property Message As String = ""
    Public Property FileName As String = ""
    Public Property ValidUntil As String = ""
    Public Property TimeLimit As Integer
    Public Property State As Integer
    Public Property SettingsName As String = ""

    Public Sub New()
        Mode = KeyPromptMode.Standard
    End Sub

    Public Sub New(mode As KeyPromptMode, caption As String)
        Me.Mode = mode
        Name = caption
    End Sub

    ' Setting the mode moves FileName to that mode's store: the data folder, or for Registry a
    ' key under HKEY_CURRENT_USER. Callers append their own file or key name afterwards.
    Public Property Mode As KeyPromptMode
        Get
            Return _mode
        End Get
        Set(value As KeyPromptMode)
            _mode = value
            If value = KeyPromptMode.Registry Then
                FileName = "Software\" & Application.CompanyName & "\" & Application.ProductName
            Else
                FileName = Application.CommonAppDataPath
            End If
        End Set
    End Property

    Public ReadOnly Property Result As DialogResult
        Get
            Return _result
        End Get
    End Property

    Public Function ShowPrompt() As Boolean
        Return ShowPrompt(Nothing)
    End Function

    ' The window shows the message, but its answer counts only with a valid licence, which does
    ' not exist, so Result is always Cancel.
    Public Function ShowPrompt(form As Form) As Boolean
        If form Is Nothing Then
            form = New SettingsPromptForm(Me)
        End If
        Dim answer As DialogResult = form.ShowDialog()
        If answer = DialogResult.OK AndAlso IsLicensed() Then
            _result = answer
        Else
            _result = DialogResult.Cancel
        End If
        Return _result = DialogResult.OK
    End Function

    ' LICENCE_ID is always empty, so this is False whatever a subclass makes of IsKeyValid.
    Private Function IsLicensed() As Boolean
        Return LICENCE_ID IsNot Nothing AndAlso LICENCE_ID.Length > 0 AndAlso IsKeyValid()
    End Function

    Public Function GetButtonType() As String
        Return _result.ToString()
    End Function

    Public Overridable Function IsKeyValid() As Boolean
        ' No licence key exists.
        Return False
    End Function

    ' Without WMI the base reads the machine name and the processor count, laid out as two
    ' length-prefixed parts with two trailing zeros: [n, name..., m, count..., 0, 0].
    Public Overridable Function ResolveKeyBytes() As Byte()
        Dim first As Byte() = Encoding.ASCII.GetBytes(Environment.MachineName)
        Dim second As Byte() = Encoding.ASCII.GetBytes(CStr(Environment.ProcessorCount))
        Dim key As Byte() = New Byte(first.Length + second.Length + 4 - 1) {}
        key(0) = CByte(first.Length)
        Buffer.BlockCopy(first, 0, key, 1, first.Length)
        key(first.Length + 1) = CByte(second.Length)
        Buffer.BlockCopy(second, 0, key, first.Length + 2, second.Length)
        Return key
    End Function

    ' The service code is the first 8 bytes of the SHA-256 of this machine's hardware key.
    Public Function GetComputerInfo() As String
        Using sha As SHA256 = SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(ResolveKeyBytes()), 0, 8)
        End Using
    End Function

    Public Function GetDeactivationKey() As String
        ' No licence is active, so there is nothing to deactivate.
        Return ""
    End Function

    Public Function GetDisplayName() As String
        ' No licensee.
        Return ""
    End Function

    ' A number for this installation, taken from the SHA-256 of the program's path.
    Public Function GetSoftwareNumber() As String
        Using sha As SHA256 = SHA256.Create()
            Return CStr(BitConverter.ToUInt32(sha.ComputeHash(Encoding.UTF8.GetBytes(Application.ExecutablePath)), 0))
        End Using
    End Function

    ' Loads ValidUntil, TimeLimit, State and SettingsName from the store. Nothing stored yet
    ' leaves them empty and still counts as read; False means the store could not be read.
    Public Function Read() As Boolean
        ValidUntil = ""
        TimeLimit = 0
        State = 0
        SettingsName = ""
        Try
            If _mode = KeyPromptMode.Registry Then
                Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(FileName)
                    If key IsNot Nothing Then
                        ValidUntil = CStr(key.GetValue("ValidUntil", ""))
                        TimeLimit = CInt(key.GetValue("TimeLimit", 0))
                        State = CInt(key.GetValue("State", 0))
                        SettingsName = CStr(key.GetValue("SettingsName", ""))
                    End If
                End Using
            ElseIf File.Exists(RecordPath()) Then
                For Each line As String In File.ReadAllLines(RecordPath())
                    Dim split As Integer = line.IndexOf("="c)
                    If split < 0 Then Continue For
                    Dim value As String = line.Substring(split + 1)
                    Select Case line.Substring(0, split)
                        Case "ValidUntil" : ValidUntil = value
                        Case "TimeLimit" : TimeLimit = CInt(value)
                        Case "State" : State = CInt(value)
                        Case "SettingsName" : SettingsName = value
                    End Select
                Next
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function Save() As Boolean
        Try
            If _mode = KeyPromptMode.Registry Then
                Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(FileName)
                    key.SetValue("ValidUntil", ValidUntil)
                    key.SetValue("TimeLimit", TimeLimit)
                    key.SetValue("State", State)
                    key.SetValue("SettingsName", SettingsName)
                End Using
            Else
                Directory.CreateDirectory(Path.GetDirectoryName(RecordPath()))
                File.WriteAllLines(RecordPath(), New String() {
                    "ValidUntil=" & ValidUntil,
                    "TimeLimit=" & CStr(TimeLimit),
                    "State=" & CStr(State),
                    "SettingsName=" & SettingsName})
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' FileName left at the data folder itself keeps the record in licence.dat there.
    Private Function RecordPath() As String
        If Directory.Exists(FileName) Then
            Return Path.Combine(FileName, "licence.dat")
        End If
        Return FileName
    End Function

    ' The licence settings are kept with the record; they exist once a SettingsName is stored.
    Public Function HasSettings() As Boolean
        Return Read() AndAlso SettingsName <> ""
    End Function

    Public Function CreateSettings() As Boolean
        If SettingsName = "" Then
            Return False
        End If
        Return Save()
    End Function

    Public Function Commit() As Boolean
        Return Save()
    End Function

    ' Forgets the values held in memory; what was committed stays stored.
    Public Sub Release()
        ValidUntil = ""
        TimeLimit = 0
        State = 0
        SettingsName = ""
    End Sub

End Class
