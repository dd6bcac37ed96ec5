' Shared helpers for the application's forms: the module holds one shared instance of each form,
' plus folder paths and UI text read from StringTable, and its routines fill a TextBox from a file
' dialog, hash text or a file's contents into a string, test text against a pattern, ask a yes/no
' question and write a PGP library log event to a file. The file-dialog routines all run the same
' steps and differ only in dialog type and which filter and title entries they read. Every routine
' catches and rethrows with a bare Throw, so callers receive the original exception and stack
' trace.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Module Helpers
    ''' <summary>
    ''' Starts as Nothing, and nothing in this module assigns or reads it.
    ''' </summary>
    Public KeyStorePasswordHash As String
    ''' <summary>
    ''' Each Default field below holds a single form object, created by the module's field
    ''' initializers and shared by every caller that uses the field.
    ''' </summary>
    Public DefaultMainForm2 As New MainForm2
    Public TextBoxFactory As New TextBoxFactoryType
    Public DefaultKeyDetailsForm As New KeyDetailsForm
    Public DefaultPgpEncryptForm2 As New PgpEncryptForm2
    Public DefaultPgpMainForm As New PgpMainForm
    Public DefaultKeyListForm As New KeyListForm
    Public DefaultKeyGenerationForm As New KeyGenerationForm
    Public DefaultKeyManagerForm As New KeyManagerForm
    Public DefaultKeyImportForm As New KeyImportForm
    Public DefaultPgpKeyExportForm As New PgpKeyExportForm
    Public DefaultKeyExportForm As New KeyExportForm
    Public DefaultExportKeysForm As New ExportKeysForm
    Public DefaultKeyManagerForm2 As New KeyManagerForm2
    Public DefaultChangePassPhraseForm As New ChangePassPhraseForm
    Public DefaultChangePrivateKeyPassphraseForm As New ChangePrivateKeyPassphraseForm
    Public VersionHeader As String = StringTable.ReadString(3419)
    Public OpenDialogTitle As String = StringTable.ReadString(3516)
    Public AppDataFolder As String = Application.CommonAppDataPath
    ''' <summary>
    ''' The string-table suffix is appended directly with no separator inserted, so any path
    ''' separator must come from that entry; ErrorLogFilePath is built the same way.
    ''' </summary>
    Public DataFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringTable.ReadString(3557)
    Public ErrorLogFilePath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringTable.ReadString(3570)
    Public ConfirmMessage As String = StringTable.ReadString(3581)
    ''' <summary>
    ''' Captured once, when the module's fields are initialized, not on each read.
    ''' </summary>
    Public StartupTime As Date = Date.Now()

    ''' <summary>
    ''' Returns a new ConfigSection on each call with its two fields filled from the string table;
    ''' nothing is cached between calls.
    ''' </summary>
    Function CreateConfigSection() As ConfigSection
        Try

            Dim Sett As New ConfigSection
            Sett.UserforU = StringTable.ReadString(1778)
            Sett.UserforP = StringTable.ReadString(2492)
            Return Sett
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' UTF-8 encodes the text, hashes it with SHA-256, then appends each of the 32 digest bytes
    ''' formatted with a format string from the string table; an empty string still yields a full
    ''' 32-byte digest, while Nothing makes GetBytes throw ArgumentNullException.
    ''' </summary>
    Function ComputeSha256Hash(ByVal text As String) As String
        Try

            Dim sha As New SHA256CryptoServiceProvider
            Dim data() As Byte
            data = Encoding.UTF8.GetBytes(text)
            data = sha.ComputeHash(data)
            Dim hash As String = ""
            For Each b As Byte In data
                hash = hash & b.ToString(StringTable.ReadString(2605))
            Next
            Return hash
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Only when the user confirms with OK does the chosen path replace txtfile.Text, so Cancel
    ''' leaves the box unchanged.
    ''' </summary>
    Sub BrowseSaveFile(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(2610)
        Try

            Dim sv As New SaveFileDialog()
            sv.Title = StringTable.ReadString(2649)
            sv.FileName = ""
            sv.Filter = DialogID
            ' FilterIndex is one-based, so 1 selects the first description/pattern pair in the
            ' filter string.
            sv.FilterIndex = 1
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so later relative paths do not depend on where the user browsed.
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as BrowseSaveFile but with an OpenFileDialog, which by default accepts only an
    ''' existing file.
    ''' </summary>
    Sub BrowseOpenFile(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(2682)
        Try

            Dim sv As New OpenFileDialog()
            sv.Title = StringTable.ReadString(2789)
            sv.FileName = ""
            sv.Filter = DialogID
            sv.FilterIndex = 1
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same open dialog and title as BrowseOpenFile; only the filter entry differs.
    ''' </summary>
    Sub BrowseOpenFileFiltered(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(2822)
        Try

            Dim sv As New OpenFileDialog()
            sv.Title = StringTable.ReadString(2789)
            sv.FileName = ""
            sv.Filter = DialogID
            sv.FilterIndex = 1
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the regex from the string table on every call and returns Match.Success; unless that
    ''' pattern is anchored, a match anywhere inside email counts, and a Nothing email makes
    ''' Regex.Match throw ArgumentNullException.
    ''' </summary>
    Function IsMatchPattern(ByVal email As String) As Boolean
        Try
            Dim pattern As String = StringTable.ReadString(2929)
            Dim re As New System.Text.RegularExpressions.Regex(pattern)

            Dim match As System.Text.RegularExpressions.Match = re.Match(email)


            If match.Success Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same save-dialog steps as BrowseSaveFile with a different filter entry.
    ''' </summary>
    Sub BrowseSaveFileTyped(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(3165)
        Try

            Dim sv As New SaveFileDialog()
            sv.Title = StringTable.ReadString(2649)
            sv.FileName = ""
            sv.Filter = DialogID
            sv.FilterIndex = 1
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same save-dialog steps as BrowseSaveFile with a different filter entry.
    ''' </summary>
    Sub BrowseSaveFileFiltered(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(3216)
        Try

            Dim sv As New SaveFileDialog()
            sv.Title = StringTable.ReadString(2649)
            sv.FileName = ""
            sv.Filter = DialogID
            sv.FilterIndex = 1
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The prompt appears only when txtfile is empty: Yes returns 1, which converts to True, and No
    ''' returns 0, which converts to False. For example, "" answered Yes gives True, while "a.txt"
    ''' returns False without showing any prompt.
    ''' </summary>
    Function ConfirmOverwrite(ByVal txtfile As TextBox, ByVal msg As String) As Boolean
        Try

            If Len(txtfile.Text) = 0 Then
                If MessageBox.Show(msg, StringTable.ReadString(3263), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                    Return 1
                Else
                    Return 0
                End If
            End If
            Return 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same open-dialog steps as BrowseOpenFile with a different filter entry.
    ''' </summary>
    Sub BrowseOpenFileWithPattern(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(3274)
        Try

            Dim sv As New OpenFileDialog()
            sv.Title = StringTable.ReadString(2789)
            sv.FileName = ""
            sv.Filter = DialogID
            sv.FilterIndex = 1
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same save-dialog steps as BrowseSaveFile with a different filter entry.
    ''' </summary>
    Sub BrowseSaveFileOnly(ByVal txtfile As TextBox, ByVal fcd As FileDialog)
        Dim DialogID As String = StringTable.ReadString(3301)
        Try

            Dim sv As New SaveFileDialog()
            sv.Title = StringTable.ReadString(2649)
            sv.FileName = ""
            sv.Filter = DialogID
            sv.FilterIndex = 1
            sv.RestoreDirectory = True
            If (sv.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                Dim selectedFile As String = sv.FileName
                txtfile.Text = selectedFile
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Its signature matches a DidiSoft.Pgp logging event handler. File.CreateText creates or
    ''' truncates the file, so each event replaces the previous content and the file holds only the
    ''' latest entry.
    ''' </summary>
    Sub WriteLogEntry(ByVal Sender As Object, ByVal e As DidiSoft.Pgp.Logging.LogEventArgs)
        Dim sr As System.IO.StreamWriter
        Try

            Dim backupFolder As String() = New String(0) {}
            ' Path.Combine over a one-element array returns that element, so the path is simply
            ' DataFolder concatenated with the string-table suffix.
            backupFolder(0) = DataFolder & StringTable.ReadString(3374)
            sr = File.CreateText(Path.Combine(backupFolder))
            Try
                ' Writes a header line from the string table, then the event's source, message and
                ' type, one per line in that order.
                sr.WriteLine(StringTable.ReadString(3399))
                sr.WriteLine(e.EventSource)
                sr.WriteLine(e.Message)
                sr.WriteLine(e.EventType)
            Finally
                ' The Finally block runs only after CreateText has succeeded, so sr is set
                ' whenever this check executes.
                If (sr IsNot Nothing) Then
                    sr.Dispose()
                End If
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The declared return type is Object, but the value returned is the String built from the
    ''' digest.
    ''' </summary>
    Function ComputeMd5Hash(ByVal strfile As String) As Object
        Try

            Dim sb As Text.StringBuilder


            Dim x As New System.Security.Cryptography.MD5CryptoServiceProvider
            Dim FSEncrypted As FileStream
            ' A missing path throws FileNotFoundException here. FileShare.None makes this step
            ' fail if another handle has the file open.
            FSEncrypted = New FileStream(strfile, FileMode.Open, FileAccess.Read, FileShare.None, 1024)
            FSEncrypted.Close()
            ' The file is reopened with FileShare.ReadWrite, so other handles may read or write it
            ' while it is being hashed.
            FSEncrypted = New FileStream(strfile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1024)
            Dim data() As Byte
            data = x.ComputeHash(FSEncrypted)
            FSEncrypted.Close()
            ' x.Hash holds the same 16 MD5 digest bytes that ComputeHash returned into data.
            Dim result() As Byte = x.Hash
            sb = New Text.StringBuilder()
            Dim passphrase As String


            For Each b As Byte In result
                ' Each of the 16 bytes is passed as argument 0 to the string-table composite
                ' format and appended in digest order.
                sb.Append(String.Format(StringTable.ReadString(3406), b))
            Next
            passphrase = sb.ToString()
            Return passphrase
        Catch ex As Exception
            Throw
        End Try
    End Function


End Module
