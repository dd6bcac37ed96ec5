<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncryptionForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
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
        Me.components = New System.ComponentModel.Container()
        Me.PrivateKeyGroup = New System.Windows.Forms.GroupBox()
        Me.PrivateKeyPassword = New System.Windows.Forms.TextBox()
        Me.btnEncrypt4 = New System.Windows.Forms.Button()
        Me.KeyStoreGroup = New System.Windows.Forms.GroupBox()
        Me.btnEncFile = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtEncryptedFile = New System.Windows.Forms.TextBox()
        Me.txtDataEncryptionFile = New System.Windows.Forms.TextBox()
        Me.btnBroDataFile = New System.Windows.Forms.Button()
        Me.DataGroup = New System.Windows.Forms.GroupBox()
        Me.AsterisksKeyStoreCheck = New System.Windows.Forms.CheckBox()
        Me.AsterisksCheck = New System.Windows.Forms.CheckBox()
        Me.StartHereLabel = New System.Windows.Forms.Label()
        Me.KeyStorePassword = New System.Windows.Forms.TextBox()
        Me.AsciiEncryptCheck = New System.Windows.Forms.CheckBox()
        Me.PrivateKeyLabel = New System.Windows.Forms.Label()
        Me.AsciiNoteLabel = New System.Windows.Forms.Label()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.saveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.InfoToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pgp2CompatibleCheck = New System.Windows.Forms.CheckBox()
        Me.PrivateKeyGroup.SuspendLayout()
        Me.KeyStoreGroup.SuspendLayout()
        Me.DataGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrivateKeyGroup
        '
        Me.PrivateKeyGroup.BackColor = System.Drawing.SystemColors.Control
        Me.PrivateKeyGroup.Controls.Add(Me.PrivateKeyPassword)
        Me.PrivateKeyGroup.Controls.Add(Me.btnEncrypt4)
        Me.PrivateKeyGroup.Controls.Add(Me.KeyStoreGroup)
        Me.PrivateKeyGroup.Controls.Add(Me.DataGroup)
        Me.PrivateKeyGroup.Location = New System.Drawing.Point(472, 61)
        Me.PrivateKeyGroup.Name = "GroupBox6"
        Me.PrivateKeyGroup.Size = New System.Drawing.Size(509, 232)
        Me.PrivateKeyGroup.TabIndex = 21
        Me.PrivateKeyGroup.TabStop = False
        Me.PrivateKeyGroup.Text = "Encrypt Document"
        '
        'PrivateKeyPassword
        '
        Me.PrivateKeyPassword.Location = New System.Drawing.Point(47, 165)
        Me.PrivateKeyPassword.Name = "txtPriKeyPW"
        Me.PrivateKeyPassword.Size = New System.Drawing.Size(235, 20)
        Me.PrivateKeyPassword.TabIndex = 72
        '
        'btnEncrypt4
        '
        Me.btnEncrypt4.Location = New System.Drawing.Point(318, 50)
        Me.btnEncrypt4.Name = "btnEncrypt4"
        Me.btnEncrypt4.Size = New System.Drawing.Size(162, 76)
        Me.btnEncrypt4.TabIndex = 69
        Me.btnEncrypt4.Text = "&Encrypt Keys to Key Store"
        Me.btnEncrypt4.UseVisualStyleBackColor = True
        '
        'KeyStoreGroup
        '
        Me.KeyStoreGroup.Controls.Add(Me.btnEncFile)
        Me.KeyStoreGroup.Controls.Add(Me.Label6)
        Me.KeyStoreGroup.Controls.Add(Me.label2)
        Me.KeyStoreGroup.Controls.Add(Me.txtEncryptedFile)
        Me.KeyStoreGroup.Controls.Add(Me.txtDataEncryptionFile)
        Me.KeyStoreGroup.Controls.Add(Me.btnBroDataFile)
        Me.KeyStoreGroup.Location = New System.Drawing.Point(472, 371)
        Me.KeyStoreGroup.Name = "GroupBox1"
        Me.KeyStoreGroup.Size = New System.Drawing.Size(509, 273)
        Me.KeyStoreGroup.TabIndex = 19
        Me.KeyStoreGroup.TabStop = False
        Me.KeyStoreGroup.Text = "Step 5: Encrypt file. Select file, and it will be encrypted to the output file - <" & _
            "output file name>.pgp."
        '
        'btnEncFile
        '
        Me.btnEncFile.Location = New System.Drawing.Point(335, 57)
        Me.btnEncFile.Name = "btnEncFile"
        Me.btnEncFile.Size = New System.Drawing.Size(126, 61)
        Me.btnEncFile.TabIndex = 70
        Me.btnEncFile.Text = "&Browse Data File"
        Me.btnEncFile.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(292, 51)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "Output (Encrypted) File"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(20, 104)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(292, 31)
        Me.label2.TabIndex = 63
        Me.label2.Text = "Input File"
        '
        'txtEncryptedFile
        '
        Me.txtEncryptedFile.Location = New System.Drawing.Point(20, 147)
        Me.txtEncryptedFile.Name = "txtEncryptedFile"
        Me.txtEncryptedFile.Size = New System.Drawing.Size(292, 20)
        Me.txtEncryptedFile.TabIndex = 50
        '
        'txtDataEncryptionFile
        '
        Me.txtDataEncryptionFile.Location = New System.Drawing.Point(20, 64)
        Me.txtDataEncryptionFile.Name = "txtDataEncryptionFile"
        Me.txtDataEncryptionFile.Size = New System.Drawing.Size(292, 20)
        Me.txtDataEncryptionFile.TabIndex = 46
        '
        'btnBroDataFile
        '
        Me.btnBroDataFile.Location = New System.Drawing.Point(217, 45)
        Me.btnBroDataFile.Name = "btnBroDataFile"
        Me.btnBroDataFile.Size = New System.Drawing.Size(95, 61)
        Me.btnBroDataFile.TabIndex = 52
        Me.btnBroDataFile.Text = "&Browse Data File"
        Me.btnBroDataFile.UseVisualStyleBackColor = True
        '
        'DataGroup
        '
        Me.DataGroup.Controls.Add(Me.Pgp2CompatibleCheck)
        Me.DataGroup.Controls.Add(Me.AsterisksKeyStoreCheck)
        Me.DataGroup.Controls.Add(Me.AsterisksCheck)
        Me.DataGroup.Controls.Add(Me.StartHereLabel)
        Me.DataGroup.Controls.Add(Me.KeyStorePassword)
        Me.DataGroup.Controls.Add(Me.AsciiEncryptCheck)
        Me.DataGroup.Controls.Add(Me.PrivateKeyLabel)
        Me.DataGroup.Controls.Add(Me.AsciiNoteLabel)
        Me.DataGroup.Location = New System.Drawing.Point(472, 283)
        Me.DataGroup.Name = "GroupBox2"
        Me.DataGroup.Size = New System.Drawing.Size(509, 65)
        Me.DataGroup.TabIndex = 18
        Me.DataGroup.TabStop = False
        Me.DataGroup.Text = "Step 4: Choose to what type of file to encrypt and to select file type."
        '
        'AsterisksKeyStoreCheck
        '
        Me.AsterisksKeyStoreCheck.AutoSize = True
        Me.AsterisksKeyStoreCheck.Checked = True
        Me.AsterisksKeyStoreCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AsterisksKeyStoreCheck.Location = New System.Drawing.Point(319, 34)
        Me.AsterisksKeyStoreCheck.Name = "CBAsterisksKS"
        Me.AsterisksKeyStoreCheck.Size = New System.Drawing.Size(158, 17)
        Me.AsterisksKeyStoreCheck.TabIndex = 73
        Me.AsterisksKeyStoreCheck.Text = "Check for unmask KEYSTORE"
        Me.AsterisksKeyStoreCheck.UseVisualStyleBackColor = True
        '
        'AsterisksCheck
        '
        Me.AsterisksCheck.AutoSize = True
        Me.AsterisksCheck.Checked = True
        Me.AsterisksCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AsterisksCheck.Location = New System.Drawing.Point(319, 46)
        Me.AsterisksCheck.Name = "CBAsterisks"
        Me.AsterisksCheck.Size = New System.Drawing.Size(145, 17)
        Me.AsterisksCheck.TabIndex = 38
        Me.AsterisksCheck.Text = "Check for unmask KEYDB"
        Me.AsterisksCheck.UseVisualStyleBackColor = True
        '
        'StartHereLabel
        '
        Me.StartHereLabel.AutoSize = True
        Me.StartHereLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartHereLabel.Location = New System.Drawing.Point(-1, 17)
        Me.StartHereLabel.Name = "lblStartHere"
        Me.StartHereLabel.Size = New System.Drawing.Size(1002, 26)
        Me.StartHereLabel.TabIndex = 0
        Me.StartHereLabel.Text = StringTable.ReadString(10939)
        '
        'KeyStorePassword
        '
        Me.KeyStorePassword.Location = New System.Drawing.Point(47, 21)
        Me.KeyStorePassword.Name = "txtKeyStorepw"
        Me.KeyStorePassword.Size = New System.Drawing.Size(235, 20)
        Me.KeyStorePassword.TabIndex = 71
        '
        'AsciiEncryptCheck
        '
        Me.AsciiEncryptCheck.AutoSize = True
        Me.AsciiEncryptCheck.Checked = True
        Me.AsciiEncryptCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AsciiEncryptCheck.Location = New System.Drawing.Point(24, 28)
        Me.AsciiEncryptCheck.Name = "chkASCIIEncrypt2"
        Me.AsciiEncryptCheck.Size = New System.Drawing.Size(157, 17)
        Me.AsciiEncryptCheck.TabIndex = 0
        Me.AsciiEncryptCheck.Text = "Check to encrypt as ASCII"
        Me.AsciiEncryptCheck.UseVisualStyleBackColor = True
        '
        'PrivateKeyLabel
        '
        Me.PrivateKeyLabel.AutoSize = True
        Me.PrivateKeyLabel.Location = New System.Drawing.Point(177, 21)
        Me.PrivateKeyLabel.Name = "Label1"
        Me.PrivateKeyLabel.Size = New System.Drawing.Size(239, 37)
        Me.PrivateKeyLabel.TabIndex = 70
        Me.PrivateKeyLabel.Text = "(*Required if using PGP* 2 use)"
        '
        'AsciiNoteLabel
        '
        Me.AsciiNoteLabel.AutoSize = True
        Me.AsciiNoteLabel.Location = New System.Drawing.Point(403, 2)
        Me.AsciiNoteLabel.Name = "Label100"
        Me.AsciiNoteLabel.Size = New System.Drawing.Size(0, 13)
        Me.AsciiNoteLabel.TabIndex = 43
        Me.AsciiNoteLabel.Text = StringTable.ReadString(11101)
        '
        'OpenDialog
        '
        Me.OpenDialog.DefaultExt = StringTable.ReadString(11146)
        Me.OpenDialog.FileName = StringTable.ReadString(11175)
        '
        'saveFileDialog
        '
        Me.saveFileDialog.DefaultExt = StringTable.ReadString(3274)
        '
        'Pgp2CompatibleCheck
        '
        Me.Pgp2CompatibleCheck.AutoSize = True
        Me.Pgp2CompatibleCheck.Location = New System.Drawing.Point(15, 61)
        Me.Pgp2CompatibleCheck.Name = "PGP2Compatible"
        Me.Pgp2CompatibleCheck.Size = New System.Drawing.Size(98, 17)
        Me.Pgp2CompatibleCheck.TabIndex = 76
        Me.Pgp2CompatibleCheck.Text = "PGP2 Symm?"
        Me.Pgp2CompatibleCheck.UseVisualStyleBackColor = True
        '
        'EncryptionForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 752)
        Me.ControlBox = False
        Me.Controls.Add(Me.PrivateKeyGroup)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.Name = "tabEncrypt"
        Me.Text = "Encrypt Document"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PrivateKeyGroup.ResumeLayout(False)
        Me.PrivateKeyGroup.PerformLayout()
        Me.KeyStoreGroup.ResumeLayout(False)
        Me.KeyStoreGroup.PerformLayout()
        Me.DataGroup.ResumeLayout(False)
        Me.DataGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrivateKeyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PrivateKeyPassword As System.Windows.Forms.TextBox
    Friend WithEvents KeyStorePassword As System.Windows.Forms.TextBox
    Private WithEvents btnEncrypt4 As System.Windows.Forms.Button
    Friend WithEvents KeyStoreGroup As System.Windows.Forms.GroupBox
    Private WithEvents btnEncFile As System.Windows.Forms.Button
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txtEncryptedFile As System.Windows.Forms.TextBox
    Private WithEvents txtDataEncryptionFile As System.Windows.Forms.TextBox
    Private WithEvents btnBroDataFile As System.Windows.Forms.Button
    Friend WithEvents DataGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PrivateKeyLabel As System.Windows.Forms.Label
    Friend WithEvents AsciiNoteLabel As System.Windows.Forms.Label
    Friend WithEvents AsciiEncryptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents saveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StartHereLabel As System.Windows.Forms.Label
    Friend WithEvents InfoToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents AsterisksCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AsterisksKeyStoreCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Pgp2CompatibleCheck As System.Windows.Forms.CheckBox
End Class
