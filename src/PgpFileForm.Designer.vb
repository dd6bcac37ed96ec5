<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgpFileForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBoxSecurity = New System.Windows.Forms.GroupBox
        Me.CheckAsciiEncrypt2 = New System.Windows.Forms.CheckBox
        Me.CheckIntegrity2 = New System.Windows.Forms.CheckBox
        Me.btnDecrypt = New System.Windows.Forms.Button
        Me.GroupBoxInput = New System.Windows.Forms.GroupBox
        Me.label2 = New System.Windows.Forms.Label
        Me.btnEncFile = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtEncryptedFile = New System.Windows.Forms.TextBox
        Me.txtDataToEncFile = New System.Windows.Forms.TextBox
        Me.btnBroDataFile = New System.Windows.Forms.Button
        Me.GroupBoxOptions = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.LabelKeyFile = New System.Windows.Forms.Label
        Me.TextKeyStore = New System.Windows.Forms.TextBox
        Me.CheckUsePassword = New System.Windows.Forms.CheckBox
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.txtPrivateKeyPW = New System.Windows.Forms.TextBox
        Me.SourceFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.TargetFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.CheckPgp2Compatible = New System.Windows.Forms.CheckBox
        Me.GroupBoxSecurity.SuspendLayout()
        Me.GroupBoxInput.SuspendLayout()
        Me.GroupBoxOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxSecurity
        '
        Me.GroupBoxSecurity.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSecurity.Controls.Add(Me.CheckAsciiEncrypt2)
        Me.GroupBoxSecurity.Controls.Add(Me.CheckIntegrity2)
        Me.GroupBoxSecurity.Controls.Add(Me.btnDecrypt)
        Me.GroupBoxSecurity.Controls.Add(Me.GroupBoxInput)
        Me.GroupBoxSecurity.Controls.Add(Me.GroupBoxOptions)
        Me.GroupBoxSecurity.Location = New System.Drawing.Point(12, 8)
        Me.GroupBoxSecurity.Name = "GroupBox6"
        Me.GroupBoxSecurity.Size = New System.Drawing.Size(420, 316)
        Me.GroupBoxSecurity.TabIndex = 3
        Me.GroupBoxSecurity.TabStop = False
        Me.GroupBoxSecurity.Text = "E&ncryption Options"
        '
        'CheckAsciiEncrypt2
        '
        Me.CheckAsciiEncrypt2.AutoSize = True
        Me.CheckAsciiEncrypt2.Checked = True
        Me.CheckAsciiEncrypt2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckAsciiEncrypt2.Location = New System.Drawing.Point(174, 20)
        Me.CheckAsciiEncrypt2.Name = "chkASCIIEncrypt2"
        Me.CheckAsciiEncrypt2.Size = New System.Drawing.Size(83, 17)
        Me.CheckAsciiEncrypt2.TabIndex = 7
        Me.CheckAsciiEncrypt2.Text = "&ASCII Armor"
        Me.CheckAsciiEncrypt2.UseVisualStyleBackColor = True
        '
        'CheckIntegrity2
        '
        Me.CheckIntegrity2.AutoSize = True
        Me.CheckIntegrity2.Location = New System.Drawing.Point(12, 20)
        Me.CheckIntegrity2.Name = "chkIntegrity2"
        Me.CheckIntegrity2.Size = New System.Drawing.Size(151, 17)
        Me.CheckIntegrity2.TabIndex = 6
        Me.CheckIntegrity2.Text = "&Integrity Protection Check"
        Me.CheckIntegrity2.UseVisualStyleBackColor = True
        '
        'btnDecrypt
        '
        Me.btnDecrypt.Location = New System.Drawing.Point(346, 287)
        Me.btnDecrypt.Name = "btnDecrypt"
        Me.btnDecrypt.Size = New System.Drawing.Size(64, 21)
        Me.btnDecrypt.TabIndex = 5
        Me.btnDecrypt.Text = "D&ecrypt"
        Me.btnDecrypt.UseVisualStyleBackColor = True
        '
        'GroupBoxInput
        '
        Me.GroupBoxInput.Controls.Add(Me.label2)
        Me.GroupBoxInput.Controls.Add(Me.btnEncFile)
        Me.GroupBoxInput.Controls.Add(Me.Label6)
        Me.GroupBoxInput.Controls.Add(Me.txtEncryptedFile)
        Me.GroupBoxInput.Controls.Add(Me.txtDataToEncFile)
        Me.GroupBoxInput.Controls.Add(Me.btnBroDataFile)
        Me.GroupBoxInput.Location = New System.Drawing.Point(9, 43)
        Me.GroupBoxInput.Name = "GroupBox1"
        Me.GroupBoxInput.Size = New System.Drawing.Size(401, 92)
        Me.GroupBoxInput.TabIndex = 0
        Me.GroupBoxInput.TabStop = False
        Me.GroupBoxInput.Text = "File Encryption"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(10, 49)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(122, 13)
        Me.label2.TabIndex = 1
        Me.label2.Text = "&File to decrypt or verify"
        '
        'btnEncFile
        '
        Me.btnEncFile.Location = New System.Drawing.Point(335, 64)
        Me.btnEncFile.Name = "btnEncFile"
        Me.btnEncFile.Size = New System.Drawing.Size(60, 21)
        Me.btnEncFile.TabIndex = 4
        Me.btnEncFile.Text = "&Browse"
        Me.btnEncFile.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "&Target file or folder path"
        '
        'txtEncryptedFile
        '
        Me.txtEncryptedFile.Location = New System.Drawing.Point(12, 66)
        Me.txtEncryptedFile.Name = "txtEncryptedFile"
        Me.txtEncryptedFile.Size = New System.Drawing.Size(316, 20)
        Me.txtEncryptedFile.TabIndex = 3
        '
        'txtDataToEncFile
        '
        Me.txtDataToEncFile.Location = New System.Drawing.Point(13, 37)
        Me.txtDataToEncFile.Name = "txtDataToEncFile"
        Me.txtDataToEncFile.Size = New System.Drawing.Size(316, 20)
        Me.txtDataToEncFile.TabIndex = 2
        '
        'btnBroDataFile
        '
        Me.btnBroDataFile.Location = New System.Drawing.Point(335, 37)
        Me.btnBroDataFile.Name = "btnBroDataFile"
        Me.btnBroDataFile.Size = New System.Drawing.Size(60, 21)
        Me.btnBroDataFile.TabIndex = 1
        Me.btnBroDataFile.Text = "&Browse"
        Me.btnBroDataFile.UseVisualStyleBackColor = True
        '
        'GroupBoxOptions
        '
        Me.GroupBoxOptions.Controls.Add(Me.CheckPgp2Compatible)
        Me.GroupBoxOptions.Controls.Add(Me.CheckBox1)
        Me.GroupBoxOptions.Controls.Add(Me.LabelKeyFile)
        Me.GroupBoxOptions.Controls.Add(Me.TextKeyStore)
        Me.GroupBoxOptions.Controls.Add(Me.CheckUsePassword)
        Me.GroupBoxOptions.Controls.Add(Me.LabelPassword)
        Me.GroupBoxOptions.Controls.Add(Me.txtPrivateKeyPW)
        Me.GroupBoxOptions.Location = New System.Drawing.Point(9, 141)
        Me.GroupBoxOptions.Name = "GroupBox2"
        Me.GroupBoxOptions.Size = New System.Drawing.Size(401, 140)
        Me.GroupBoxOptions.TabIndex = 5
        Me.GroupBoxOptions.TabStop = False
        Me.GroupBoxOptions.Text = "Secret Key Passphrase"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(178, 67)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(137, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "D&elete Encrypted Files"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'LabelKeyFile
        '
        Me.LabelKeyFile.AutoSize = True
        Me.LabelKeyFile.Location = New System.Drawing.Point(10, 47)
        Me.LabelKeyFile.Name = "Label4"
        Me.LabelKeyFile.Size = New System.Drawing.Size(37, 13)
        Me.LabelKeyFile.TabIndex = 6
        Me.LabelKeyFile.Text = "&Key File"
        '
        'TextKeyStore
        '
        Me.TextKeyStore.Location = New System.Drawing.Point(178, 44)
        Me.TextKeyStore.Name = "txtKS"
        Me.TextKeyStore.Size = New System.Drawing.Size(205, 20)
        Me.TextKeyStore.TabIndex = 7
        '
        'CheckUsePassword
        '
        Me.CheckUsePassword.AutoSize = True
        Me.CheckUsePassword.Checked = True
        Me.CheckUsePassword.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckUsePassword.Location = New System.Drawing.Point(178, 115)
        Me.CheckUsePassword.Name = "CheckBox5"
        Me.CheckUsePassword.Size = New System.Drawing.Size(137, 17)
        Me.CheckUsePassword.TabIndex = 1
        Me.CheckUsePassword.Text = "D&elete Encrypted Files"
        Me.CheckUsePassword.UseVisualStyleBackColor = True
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(10, 95)
        Me.LabelPassword.Name = "Label3"
        Me.LabelPassword.Size = New System.Drawing.Size(134, 13)
        Me.LabelPassword.TabIndex = 2
        Me.LabelPassword.Text = "Secret Key &1. PGP Password"
        '
        'txtPrivateKeyPW
        '
        Me.txtPrivateKeyPW.Location = New System.Drawing.Point(178, 92)
        Me.txtPrivateKeyPW.Name = "txtPrivateKeyPW"
        Me.txtPrivateKeyPW.Size = New System.Drawing.Size(205, 20)
        Me.txtPrivateKeyPW.TabIndex = 3
        '
        'SourceFileDialog
        '
        Me.SourceFileDialog.FileName = "OpenFileDialog1"
        '
        'TargetFileDialog
        '
        Me.TargetFileDialog.Title = "Encrypt As"
        '
        'CheckPgp2Compatible
        '
        Me.CheckPgp2Compatible.AutoSize = True
        Me.CheckPgp2Compatible.Location = New System.Drawing.Point(12, 19)
        Me.CheckPgp2Compatible.Name = "PGP2Compatible"
        Me.CheckPgp2Compatible.Size = New System.Drawing.Size(127, 17)
        Me.CheckPgp2Compatible.TabIndex = 0
        Me.CheckPgp2Compatible.Text = "Legacy &PGP 2.x Mode"
        Me.CheckPgp2Compatible.UseVisualStyleBackColor = True
        '
        'DecryptFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 332)
        Me.ControlBox = True
        Me.Controls.Add(Me.GroupBoxSecurity)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DecryptFile"
        Me.Text = "Decrypt"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.GroupBoxSecurity.ResumeLayout(False)
        Me.GroupBoxSecurity.PerformLayout()
        Me.GroupBoxInput.ResumeLayout(False)
        Me.GroupBoxInput.PerformLayout()
        Me.GroupBoxOptions.ResumeLayout(False)
        Me.GroupBoxOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxSecurity As System.Windows.Forms.GroupBox
    Friend WithEvents CheckAsciiEncrypt2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckIntegrity2 As System.Windows.Forms.CheckBox
    Private WithEvents btnDecrypt As System.Windows.Forms.Button
    Friend WithEvents GroupBoxInput As System.Windows.Forms.GroupBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents btnEncFile As System.Windows.Forms.Button
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents txtEncryptedFile As System.Windows.Forms.TextBox
    Private WithEvents txtDataToEncFile As System.Windows.Forms.TextBox
    Private WithEvents btnBroDataFile As System.Windows.Forms.Button
    Friend WithEvents GroupBoxOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckUsePassword As System.Windows.Forms.CheckBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Private WithEvents txtPrivateKeyPW As System.Windows.Forms.TextBox
    Friend WithEvents SourceFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents TargetFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelKeyFile As System.Windows.Forms.Label
    Friend WithEvents TextKeyStore As System.Windows.Forms.TextBox
    Friend WithEvents CheckPgp2Compatible As System.Windows.Forms.CheckBox
End Class
