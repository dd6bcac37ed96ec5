' A test form whose button handlers each exercise one standalone operation: trimming or writing
' log files in Helpers.DataFolder, listing special folders, hashing files with SHA-256 or MD5,
' wiping a chosen file and renewing a stored date. The only state shared across handlers is
' FilePath and FileHash. SelectFileButton sets both, and CheckFileChangesButton later re-hashes
' the same path and compares the result byte by byte. The other handlers read their inputs from
' dialogs, text boxes or fixed paths. They report only through message boxes and controls.
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.Security.Permissions
Imports System.Text

Public Class MainForm
    ''' <summary>
    ''' path of the selected file.
    ''' </summary>
    ''' <remarks></remarks>
    Private FilePath As String = ""
    ' hash of the selected file, used to check it for changes later.
    Private FileHash As Byte()
    Public TextValue As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The counter box starts at "0" each time the form loads.
        Me.CountTextBox.Text = CStr(0)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns a new provider whose Name is "settings", the same name DateTestButton passes when it
    ''' builds its state dialog.
    ''' </summary>
    Private Function CreateKeyProvider() As HardwareKeyProvider
        Dim provider As HardwareKeyProvider
        provider = New HardwareKeyProvider()
        provider.Name = "settings"
        Return provider
    End Function

    ''' <summary>
    ''' deletes the log file once it has grown too large.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim FilePath As String
            ' Plain concatenation means DataFolder must already end with a path separator.
            FilePath = Helpers.DataFolder & "Button1.txt"
            ' The FileInfo can be built for a path that does not exist, because Length is read
            ' only after File.Exists confirms the file.
            Dim fff As New FileInfo(Helpers.DataFolder & "Button1.txt")
            Dim size As Long
            If File.Exists(FilePath) Then
                size = fff.Length
                ' The limit is in bytes: a file of 13568 bytes or more is deleted, while one of
                ' exactly 13567 bytes is kept.
                If size > 13567 Then
                    fff.Delete()
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.YesNo)
        End Try
    End Sub

    ''' <summary>
    ''' writes a test log file many times over.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ByteArrayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByteArrayButton.Click
        ' The last argument False overwrites ByteArrayTest.txt with "Start" on every click.
        My.Computer.FileSystem.WriteAllText(Helpers.DataFolder & "ByteArrayTest.txt", "Start", False)
        ' The bounds are inclusive, so the loop runs 201 times and each click appends 201 "1"
        ' characters to ByteArrayLoop.txt.
        For i As Integer = 0 To 200
            My.Computer.FileSystem.WriteAllText(Helpers.DataFolder & "ByteArrayLoop.txt", "1", True)
        Next

        MsgBox("End")

    End Sub

    ''' <summary>
    ''' Select a file and store its hash.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SelectFileButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFileButton.Click
        Dim ofd As OpenFileDialog
        Dim sThePath As String
        ofd = New OpenFileDialog()
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not String.IsNullOrEmpty(ofd.FileName) Then
                FilePath = ofd.FileName
                ' The hash is taken right away, so a later check compares against the file's
                ' contents at the time it was picked.
                FileHash = FillByteArray(FilePath)
            Else
                MessageBox.Show("Error: No file selected")
            End If
        End If
        ' This runs even when the dialog is cancelled, so it then shows the previously selected
        ' path, or an empty one.
        sThePath = FilePath
        Console.WriteLine(sThePath)
        MsgBox("The file path = " & sThePath, MsgBoxStyle.Information, "")

    End Sub

    ''' <summary>
    ''' checks file hash against the one stored when the file was selected.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckFileChangesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckFileChangesButton.Click
        'used to compare to original versions
        Dim CheckFileHash As Byte()

        If Not String.IsNullOrEmpty(FilePath) Then
            ' The file is re-hashed with the same routine used at selection, so both arrays are
            ' SHA-256 results of the same length unless a read failed.
            CheckFileHash = FillByteArray(FilePath)

            If (CompareFileHash(CheckFileHash, FileHash) = True) Then
                MessageBox.Show("Nothing has changed")
            Else
                MessageBox.Show(String.Concat("File has changed, backup original data! OLD_", FilePath, ", NEW_"))
            End If

        Else
            MessageBox.Show("There is no file selected! Please select a file to compare!")
        End If
    End Sub

    ''' <summary>
    ''' used to get hash data.
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FillByteArray(ByVal fileName As String) As Byte()
        Dim data As Byte()
        Dim fs As FileStream
        Dim hashAlg As HashAlgorithm

        ' A zero-length array is the result when the file is missing or an IOException occurs, so
        ' callers never get Nothing from this function.
        data = New Byte(-1) {}
        If File.Exists(fileName) Then
            Try
                hashAlg = HashAlgorithm.Create("SHA256")
                fs = New FileStream(fileName, FileMode.Open, FileAccess.Read)
                ' Using closes the stream after hashing, so the file is not held open between
                ' selection and the later check.
                Using fs
                    data = hashAlg.ComputeHash(fs)
                End Using
            Catch ex As IOException
                MessageBox.Show("Could not read the file: " & ex.Message)
            End Try
        End If

        Return data
    End Function

    ''' <summary>
    ''' compares the inputed data
    ''' </summary>
    ''' <param name="a"></param>
    ''' <param name="b"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CompareFileHash(ByVal a As Byte(), ByVal b As Byte()) As Boolean
        Dim i As Integer

        ' Arrays of different lengths are unequal at once, before any bytes are compared.
        If a Is Nothing Or b Is Nothing Or a.Length <> b.Length Then
            Return False
        End If

        ' Returns False at the first differing byte; two arrays of equal length with no difference
        ' give True, and that includes two empty arrays.
        For i = 0 To a.Length - 1
            If a(i) <> b(i) Then
                Return False
            End If
        Next

        Return True
    End Function

    Private Sub OverWipeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverWipeButton.Click
        Dim ofd As OpenFileDialog
        ofd = New OpenFileDialog()
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not String.IsNullOrEmpty(ofd.FileName) Then
                ' If the dialog is cancelled the text box keeps its earlier contents, and the
                ' steps below then act on that earlier path.
                OverWipeTextBox.Text = ofd.FileName
            Else
                MessageBox.Show("Error: No file selected")
            End If
        End If

        ' The label is filled from the text box path before the existence check, so it is updated
        ' even for a path that does not exist.
        OverWipeLabel.Text = FileWiper.GetDateChanged(OverWipeTextBox.Text)

        If System.IO.File.Exists(OverWipeTextBox.Text) Then
            ' The file is handed to FileWiper.OverWipe with the value 3, and the file's absence
            ' afterwards is what the check below reads as success.
            FileWiper.OverWipe(OverWipeTextBox.Text, 3)
        Else
            Dim iResult As MsgBoxResult = MsgBox("File Does Not Exist. Will Not Delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End If

        If Not System.IO.File.Exists(OverWipeTextBox.Text) Then
            Dim iResult As MsgBoxResult = MsgBox("Nothing Has Been Done. Successful", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        Else
            MsgBox("Failure", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' returns the number of days left in the month of the given date.
    ''' </summary>
    ''' <param name="fileDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDateDifference(ByVal fileDate As DateTime) As Integer
        Dim iDaysInMonth As Integer
        Dim iDaysLeft As Integer
        Dim iDay As Integer

        ' DaysInMonth accounts for leap years, so for 10 February 2024 it gives 29, and 29 - 10
        ' returns 19 days left; the last day of a month returns 0.
        iDaysInMonth = Date.DaysInMonth(fileDate.Year, fileDate.Month)
        iDay = fileDate.Day
        iDaysLeft = iDaysInMonth - iDay
        Return iDaysLeft
    End Function

    Private Sub DateTestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTestButton.Click
        Dim today As DateTime
        Dim dateFile As KeyPromptDialog
        Dim stateFile As KeyPromptDialog
        Try
            today = Now
            stateFile = New KeyPromptDialog(KeyPromptMode.File, "settings")
            dateFile = New KeyPromptDialog()
            dateFile.Mode = KeyPromptMode.Registry
            stateFile.Mode = KeyPromptMode.File
            ' Each dialog's FileName is extended with a backslash and a file name, so the data
            ' files sit under whatever folder FileName held after construction.
            dateFile.FileName = dateFile.FileName & "\date.dat"
            stateFile.FileName = stateFile.FileName & "\state.dat"
            If Not dateFile.Read() Then
                Dim iResult As MsgBoxResult = MsgBox("Could not read the date file.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            End If
            If Not stateFile.Read() Then
                Dim iResult As MsgBoxResult = MsgBox("Could not read the state file.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            End If

            ' An empty stored date means first use: a date 30 days ahead is stored, shown, and the
            ' handler returns without any comparison.
            If dateFile.ValidUntil = "" Then
                ' CStr formats the date with the current culture, and CDate below parses it back
                ' the same way, so both must run under the same culture settings.
                dateFile.ValidUntil = CStr(today.AddDays(30))
                Dim saved As Boolean = dateFile.Save()
                Dim iResult As MsgBoxResult = MsgBox(dateFile.ValidUntil, MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Now includes the time of day, so the stored value is compared as a full date and
            ' time.
            If Date.Compare(CDate(dateFile.ValidUntil), today) = 0 Then
                ' In both branches of this check the stored date moves 30 days ahead and is saved;
                ' State only decides which message is shown.
                If stateFile.State <> 0 Then
                    Dim iResult As MsgBoxResult = MsgBox("The stored date has been reached.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Date Test")
                    dateFile.ValidUntil = CStr(today.AddDays(30))
                    Dim saved As Boolean = dateFile.Save()
                Else
                    Dim iResult As MsgBoxResult = MsgBox("The stored date is today.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                    dateFile.ValidUntil = CStr(today.AddDays(30))
                    Dim saved As Boolean = dateFile.Save()
                End If
            ElseIf Date.Compare(CDate(dateFile.ValidUntil), today) < 0 Then
                MsgBox("The stored date has passed: " & dateFile.ValidUntil, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "")
                If stateFile.State <> 0 Then
                    Dim iResult2 As MsgBoxResult = MsgBox("The stored date has been reached.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Date Test")
                    dateFile.ValidUntil = CStr(today.AddDays(30))
                    Dim saved As Boolean = dateFile.Save()
                Else
                    MsgBox("The stored date will be renewed.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                    dateFile.ValidUntil = CStr(today.AddDays(30))
                    Dim saved As Boolean = dateFile.Save()
                End If
            End If

            MsgBox(dateFile.ValidUntil, MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub HashButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HashButton.Click
        Dim Hash As String
        Dim hashFile As String
        hashFile = Helpers.DataFolder & "notepad.cee"
        Try
            ' LCase makes the hex digest lower case to match the literal it is compared with
            ' below.
            Hash = LCase(Helpers.ComputeMd5Hash(hashFile))
        Catch ex As IOException
            MessageBox.Show("Could not read the file: " & ex.Message)
            Exit Sub
        End Try

        Me.HashTextBox.Text = Hash

        If "b524d44358d4c07a258a963d3b8bb830" = Hash Then
            Dim iResult As MsgBoxResult = MsgBox("The hashes are identical")
        Else
            MsgBox("The hashes do not match")
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Enum.GetValues yields each SpecialFolder value, and GetFolderPath returns an empty
        ' string for folders that do not exist on this machine, so the list can contain blank
        ' entries.
        For Each folder As Environment.SpecialFolder In [Enum].GetValues(GetType(Environment.SpecialFolder))

            Me.ListBox1.Items.Add(Environment.GetFolderPath(folder))

        Next
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The path is built with a literal backslash and is only displayed, not created.
        Me.TextBox2.Text = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Data"
    End Sub

    Private Sub TakeOwnershipButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TakeOwnershipButton.Click
        Dim perm As FileIOPermission = Nothing
        Dim folderPath As String = Nothing
        Dim newPath As String = Nothing

        folderPath = Helpers.DataFolder
        ' Path.Combine adds a separator if needed, and CreateDirectory below makes a folder, not a
        ' file, named test.wmv.
        newPath = System.IO.Path.Combine(folderPath, "test.wmv")

        ' The permission covers all access to the data folder and, through it, everything below
        ' it, which includes newPath.
        perm = New FileIOPermission(FileIOPermissionAccess.AllAccess, folderPath)

        ' Assert permission to access the given path.
        perm.Assert()

        ' Create a directory in the given path.
        ' Note: This code will work only if permission
        ' to create the folder is granted to you.
        Directory.CreateDirectory(newPath)
        ' RevertAssert removes the assertion made in this method, so it does not stay in effect
        ' for later calls on the same frame.
        CodeAccessPermission.RevertAssert()
        perm = Nothing

    End Sub

    Private Sub HasherButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HasherButton.Click
        Dim Hash As String
        Dim expectedHash As String
        expectedHash = "0f343b0931126a20f133d67c2b018a3b"
        ' This reads from AppDataFolder, while HashButton reads a file of the same name from
        ' DataFolder.
        Try
            ' ComputeMd5Hex already returns lower-case hex, so no LCase is needed before
            ' comparing.
            Hash = Me.ComputeMd5Hex(Helpers.AppDataFolder & "notepad.cee")
        Catch ex As IOException
            MessageBox.Show("Could not read the file: " & ex.Message)
            Exit Sub
        End Try

        Me.HasherTextBox.Text = Hash

        If Not (Hash = expectedHash) Then
            Dim iResult As MsgBoxResult = MsgBox("The file has been changed")
        Else
            MsgBox("The file is unchanged")
        End If
    End Sub

    Public Function ComputeMd5Hex(ByVal fileName As String) As String
        Dim hashBytes As Byte()
        Dim hasher As MD5CryptoServiceProvider
        Dim sb As StringBuilder
        Dim fs As FileStream

        hasher = New MD5CryptoServiceProvider()
        ' The file is opened read-only with FileShare.Read and an 8192-byte buffer, so other
        ' readers can keep it open while it is hashed.
        fs = New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
        Using fs
            Dim computed As Byte() = hasher.ComputeHash(fs)
        End Using
        ' After ComputeHash, the hasher's Hash property holds the same 16 bytes that ComputeHash
        ' returned.
        hashBytes = hasher.Hash
        sb = New StringBuilder()
        For Each b As Byte In hashBytes
            ' Each byte becomes two lower-case hex digits, with a leading zero where needed: 0x0F
            ' gives "0f". The 16 MD5 bytes therefore give a 32-character string.
            sb.Append(String.Format("{0:x2}", b))
        Next
        Return sb.ToString()
    End Function
End Class
