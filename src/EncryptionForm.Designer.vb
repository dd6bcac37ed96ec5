<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncryptionForm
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
        Me.components = New System.ComponentModel.Container()
        Me.MainOptionsGroup = New System.Windows.Forms.GroupBox()
        Me.btnOutputFile = New System.Windows.Forms.Button()
        Me.btnBroDataFile = New System.Windows.Forms.Button()
        Me.txtEncryptedOutputFile = New System.Windows.Forms.TextBox()
        Me.txtDataToEncFile = New System.Windows.Forms.TextBox()
        Me.RecipientGroup = New System.Windows.Forms.GroupBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SigningGroup = New System.Windows.Forms.GroupBox()
        Me.MaskKeyStoreCheckBox = New System.Windows.Forms.CheckBox()
        Me.IntegrityCheckBox = New System.Windows.Forms.CheckBox()
        Me.AsciiArmorCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnEncrypt = New System.Windows.Forms.Button()
        Me.KeyLabel = New System.Windows.Forms.Label()
        Me.KeyStorePathTextBox = New System.Windows.Forms.TextBox()
        Me.StartHereLabel = New System.Windows.Forms.Label()
        Me.ShowPasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.PassphraseLabel = New System.Windows.Forms.Label()
        Me.RecipientKeyIdTextBox = New System.Windows.Forms.TextBox()
        Me.PrivateKeyTextBox = New System.Windows.Forms.TextBox()
        Me.txtPrivateKeyPW = New System.Windows.Forms.TextBox()
        Me.RecipientLabel = New System.Windows.Forms.Label()
        Me.GetIdButton = New System.Windows.Forms.Button()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.KeyOptionsGroup = New System.Windows.Forms.GroupBox()
        Me.InputFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.saveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.StartupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pgp2CompatibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.MainOptionsGroup.SuspendLayout()
        Me.RecipientGroup.SuspendLayout()
        Me.SigningGroup.SuspendLayout()
        Me.KeyOptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainOptionsGroup
        '
        Me.MainOptionsGroup.BackColor = System.Drawing.Color.Transparent
        Me.MainOptionsGroup.Controls.Add(Me.btnOutputFile)
        Me.MainOptionsGroup.Controls.Add(Me.btnBroDataFile)
        Me.MainOptionsGroup.Controls.Add(Me.txtEncryptedOutputFile)
        Me.MainOptionsGroup.Controls.Add(Me.txtDataToEncFile)
        Me.MainOptionsGroup.Controls.Add(Me.RecipientGroup)
        Me.MainOptionsGroup.Controls.Add(Me.SigningGroup)
        Me.MainOptionsGroup.Location = New System.Drawing.Point(6, 3)
        Me.MainOptionsGroup.Name = "MainOptionsGroup"
        Me.MainOptionsGroup.Size = New System.Drawing.Size(830, 338)
        Me.MainOptionsGroup.TabIndex = 0
        Me.MainOptionsGroup.TabStop = False
        Me.MainOptionsGroup.Text = "Output"
        '
        'btnOutputFile
        '
        Me.btnOutputFile.Location = New System.Drawing.Point(796, 305)
        Me.btnOutputFile.Name = "btnOutputFile"
        Me.btnOutputFile.Size = New System.Drawing.Size(24, 23)
        Me.btnOutputFile.TabIndex = 5
        Me.btnOutputFile.Text = "..."
        Me.btnOutputFile.UseVisualStyleBackColor = True
        '
        'btnBroDataFile
        '
        Me.btnBroDataFile.Location = New System.Drawing.Point(796, 277)
        Me.btnBroDataFile.Name = "btnBroDataFile"
        Me.btnBroDataFile.Size = New System.Drawing.Size(24, 23)
        Me.btnBroDataFile.TabIndex = 3
        Me.btnBroDataFile.Text = "..."
        Me.btnBroDataFile.UseVisualStyleBackColor = True
        '
        'txtEncryptedOutputFile
        '
        Me.txtEncryptedOutputFile.Location = New System.Drawing.Point(190, 307)
        Me.txtEncryptedOutputFile.Name = "txtEncryptedOutputFile"
        Me.txtEncryptedOutputFile.Size = New System.Drawing.Size(600, 20)
        Me.txtEncryptedOutputFile.TabIndex = 4
        Me.HelpToolTip.SetToolTip(Me.txtEncryptedOutputFile, "Use the drop down list to view the encrypted output files.")
        '
        'txtDataToEncFile
        '
        Me.txtDataToEncFile.Location = New System.Drawing.Point(190, 279)
        Me.txtDataToEncFile.Name = "txtDataToEncFile"
        Me.txtDataToEncFile.Size = New System.Drawing.Size(600, 20)
        Me.txtDataToEncFile.TabIndex = 2
        Me.HelpToolTip.SetToolTip(Me.txtDataToEncFile, "Use the drop down list to view the files to be encrypted. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Max file size is 1GB.")
        '
        'RecipientGroup
        '
        Me.RecipientGroup.Controls.Add(Me.label2)
        Me.RecipientGroup.Controls.Add(Me.Label6)
        Me.RecipientGroup.Location = New System.Drawing.Point(8, 264)
        Me.RecipientGroup.Name = "RecipientGroup"
        Me.RecipientGroup.Size = New System.Drawing.Size(176, 68)
        Me.RecipientGroup.TabIndex = 1
        Me.RecipientGroup.TabStop = False
        Me.RecipientGroup.Text = "2. Add Public Key for encryption and PPhrase for signing."
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(6, 44)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(166, 13)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Select Encrypted Output File :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ID -"
        '
        'SigningGroup
        '
        Me.SigningGroup.Controls.Add(Me.MaskKeyStoreCheckBox)
        Me.SigningGroup.Controls.Add(Me.IntegrityCheckBox)
        Me.SigningGroup.Controls.Add(Me.AsciiArmorCheckBox)
        Me.SigningGroup.Controls.Add(Me.btnEncrypt)
        Me.SigningGroup.Controls.Add(Me.KeyLabel)
        Me.SigningGroup.Controls.Add(Me.KeyStorePathTextBox)
        Me.SigningGroup.Controls.Add(Me.StartHereLabel)
        Me.SigningGroup.Controls.Add(Me.ShowPasswordCheckBox)
        Me.SigningGroup.Controls.Add(Me.PassphraseLabel)
        Me.SigningGroup.Controls.Add(Me.RecipientKeyIdTextBox)
        Me.SigningGroup.Controls.Add(Me.PrivateKeyTextBox)
        Me.SigningGroup.Controls.Add(Me.txtPrivateKeyPW)
        Me.SigningGroup.Controls.Add(Me.RecipientLabel)
        Me.SigningGroup.Controls.Add(Me.GetIdButton)
        Me.SigningGroup.Controls.Add(Me.CaptionLabel)
        Me.SigningGroup.Controls.Add(Me.KeyOptionsGroup)
        Me.SigningGroup.Location = New System.Drawing.Point(8, 16)
        Me.SigningGroup.Name = "SigningGroup"
        Me.SigningGroup.Size = New System.Drawing.Size(814, 242)
        Me.SigningGroup.TabIndex = 0
        Me.SigningGroup.TabStop = False
        Me.SigningGroup.Text = "4. Data to be encrypted file: "
        '
        'MaskKeyStoreCheckBox
        '
        Me.MaskKeyStoreCheckBox.AutoSize = True
        Me.MaskKeyStoreCheckBox.Checked = True
        Me.MaskKeyStoreCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MaskKeyStoreCheckBox.Location = New System.Drawing.Point(430, 23)
        Me.MaskKeyStoreCheckBox.Name = "MaskKeyStoreCheckBox"
        Me.MaskKeyStoreCheckBox.Size = New System.Drawing.Size(170, 17)
        Me.MaskKeyStoreCheckBox.TabIndex = 2
        Me.MaskKeyStoreCheckBox.Text = "Encrypt As Binary Data Stream"
        Me.MaskKeyStoreCheckBox.UseVisualStyleBackColor = True
        '
        'IntegrityCheckBox
        '
        Me.IntegrityCheckBox.AutoSize = True
        Me.IntegrityCheckBox.Location = New System.Drawing.Point(330, 160)
        Me.IntegrityCheckBox.Name = "IntegrityCheckBox"
        Me.IntegrityCheckBox.Size = New System.Drawing.Size(142, 17)
        Me.IntegrityCheckBox.TabIndex = 12
        Me.IntegrityCheckBox.Text = "Protect Integrity (MDC/SHA)"
        Me.IntegrityCheckBox.UseVisualStyleBackColor = True
        '
        'AsciiArmorCheckBox
        '
        Me.AsciiArmorCheckBox.AutoSize = True
        Me.AsciiArmorCheckBox.Checked = True
        Me.AsciiArmorCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AsciiArmorCheckBox.Location = New System.Drawing.Point(520, 160)
        Me.AsciiArmorCheckBox.Name = "AsciiArmorCheckBox"
        Me.AsciiArmorCheckBox.Size = New System.Drawing.Size(139, 17)
        Me.AsciiArmorCheckBox.TabIndex = 13
        Me.AsciiArmorCheckBox.Text = "Encrypt to ASCII Armor"
        Me.AsciiArmorCheckBox.UseVisualStyleBackColor = True
        '
        'btnEncrypt
        '
        Me.btnEncrypt.Location = New System.Drawing.Point(316, 204)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(225, 23)
        Me.btnEncrypt.TabIndex = 15
        Me.btnEncrypt.Text = "Encrypt the data..."
        Me.btnEncrypt.UseVisualStyleBackColor = True
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.Location = New System.Drawing.Point(12, 24)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(161, 13)
        Me.KeyLabel.TabIndex = 0
        Me.KeyLabel.Text = "Select your private key password:"
        '
        'KeyStorePathTextBox
        '
        Me.KeyStorePathTextBox.Location = New System.Drawing.Point(180, 21)
        Me.KeyStorePathTextBox.Name = "KeyStorePathTextBox"
        Me.KeyStorePathTextBox.Size = New System.Drawing.Size(240, 20)
        Me.KeyStorePathTextBox.TabIndex = 1
        Me.HelpToolTip.SetToolTip(Me.KeyStorePathTextBox, "You can select different key stores for encrypting or signing procedure, If you " & _
                "have one.")
        '
        'StartHereLabel
        '
        Me.StartHereLabel.AutoSize = True
        Me.StartHereLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartHereLabel.Location = New System.Drawing.Point(12, 212)
        Me.StartHereLabel.Name = "StartHereLabel"
        Me.StartHereLabel.Size = New System.Drawing.Size(68, 13)
        Me.StartHereLabel.TabIndex = 14
        Me.StartHereLabel.Text = "TimeToStart"
        '
        'ShowPasswordCheckBox
        '
        Me.ShowPasswordCheckBox.AutoSize = True
        Me.ShowPasswordCheckBox.Checked = True
        Me.ShowPasswordCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowPasswordCheckBox.Location = New System.Drawing.Point(520, 119)
        Me.ShowPasswordCheckBox.Name = "ShowPasswordCheckBox"
        Me.ShowPasswordCheckBox.Size = New System.Drawing.Size(96, 17)
        Me.ShowPasswordCheckBox.TabIndex = 10
        Me.ShowPasswordCheckBox.Text = "Hide Messages"
        Me.ShowPasswordCheckBox.UseVisualStyleBackColor = True
        '
        'PassphraseLabel
        '
        Me.PassphraseLabel.AutoSize = True
        Me.PassphraseLabel.Location = New System.Drawing.Point(12, 120)
        Me.PassphraseLabel.Name = "PassphraseLabel"
        Me.PassphraseLabel.Size = New System.Drawing.Size(160, 13)
        Me.PassphraseLabel.TabIndex = 8
        Me.PassphraseLabel.Text = "Select File to Encrypt (DataFile):"
        '
        'RecipientKeyIdTextBox
        '
        Me.RecipientKeyIdTextBox.Location = New System.Drawing.Point(180, 53)
        Me.RecipientKeyIdTextBox.Name = "RecipientKeyIdTextBox"
        Me.RecipientKeyIdTextBox.Size = New System.Drawing.Size(332, 20)
        Me.RecipientKeyIdTextBox.TabIndex = 4
        Me.HelpToolTip.SetToolTip(Me.RecipientKeyIdTextBox, "Add the resource and select location for your data to be encrypted." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " If you encr" & _
        "yption uses more than one key you may add them separated by semicolon (;)")
        '
        'PrivateKeyTextBox
        '
        Me.PrivateKeyTextBox.Location = New System.Drawing.Point(180, 85)
        Me.PrivateKeyTextBox.Name = "PrivateKeyTextBox"
        Me.PrivateKeyTextBox.Size = New System.Drawing.Size(332, 20)
        Me.PrivateKeyTextBox.TabIndex = 7
        Me.HelpToolTip.SetToolTip(Me.PrivateKeyTextBox, "<Encrypt> button shall be enabled when a valid public key is selected.")
        '
        'txtPrivateKeyPW
        '
        Me.txtPrivateKeyPW.Location = New System.Drawing.Point(180, 117)
        Me.txtPrivateKeyPW.Name = "txtPrivateKeyPW"
        Me.txtPrivateKeyPW.Size = New System.Drawing.Size(332, 20)
        Me.txtPrivateKeyPW.TabIndex = 9
        Me.HelpToolTip.SetToolTip(Me.txtPrivateKeyPW, "Your Private key will be used to create signature on the data to be encrypted. He" & _
                "re enter the pass phrase for that Key.")
        '
        'RecipientLabel
        '
        Me.RecipientLabel.AutoSize = True
        Me.RecipientLabel.Location = New System.Drawing.Point(12, 56)
        Me.RecipientLabel.Name = "RecipientLabel"
        Me.RecipientLabel.Size = New System.Drawing.Size(41, 13)
        Me.RecipientLabel.TabIndex = 3
        Me.RecipientLabel.Text = "Ring ->"
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(520, 51)
        Me.GetIdButton.Name = "GetIdButton"
        Me.GetIdButton.Size = New System.Drawing.Size(286, 23)
        Me.GetIdButton.TabIndex = 5
        Me.GetIdButton.Text = "Click here to open the public key rings"
        Me.GetIdButton.UseVisualStyleBackColor = True
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(12, 88)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(71, 13)
        Me.CaptionLabel.TabIndex = 6
        Me.CaptionLabel.Text = "PPhrase Key :"
        '
        'KeyOptionsGroup
        '
        Me.KeyOptionsGroup.Controls.Add(Me.Pgp2CompatibleCheckBox)
        Me.KeyOptionsGroup.Location = New System.Drawing.Point(12, 146)
        Me.KeyOptionsGroup.Name = "KeyOptionsGroup"
        Me.KeyOptionsGroup.Size = New System.Drawing.Size(300, 44)
        Me.KeyOptionsGroup.TabIndex = 11
        Me.KeyOptionsGroup.TabStop = False
        Me.KeyOptionsGroup.Text = "3. Private Key For Signing: "
        '
        'InputFileDialog
        '
        Me.InputFileDialog.FileName = "OpenFileDialog"
        '
        'saveFileDialog
        '
        Me.saveFileDialog.FileName = "SaveFileDialog"
        '
        'HelpToolTip
        '
        Me.HelpToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Pgp2CompatibleCheckBox
        '
        Me.Pgp2CompatibleCheckBox.AutoSize = True
        Me.Pgp2CompatibleCheckBox.Location = New System.Drawing.Point(10, 18)
        Me.Pgp2CompatibleCheckBox.Name = "Pgp2CompatibleCheckBox"
        Me.Pgp2CompatibleCheckBox.Size = New System.Drawing.Size(170, 17)
        Me.Pgp2CompatibleCheckBox.TabIndex = 0
        Me.Pgp2CompatibleCheckBox.Text = "Encrypt To PGP 2.6 Compatible"
        Me.Pgp2CompatibleCheckBox.UseVisualStyleBackColor = True
        '
        'EncryptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(842, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainOptionsGroup)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EncryptionForm"
        Me.Text = "AES Encrypted Package Option"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainOptionsGroup.ResumeLayout(False)
        Me.MainOptionsGroup.PerformLayout()
        Me.RecipientGroup.ResumeLayout(False)
        Me.RecipientGroup.PerformLayout()
        Me.SigningGroup.ResumeLayout(False)
        Me.SigningGroup.PerformLayout()
        Me.KeyOptionsGroup.ResumeLayout(False)
        Me.KeyOptionsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainOptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AsciiArmorCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents btnOutputFile As System.Windows.Forms.Button
    Friend WithEvents IntegrityCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents PrivateKeyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RecipientKeyIdTextBox As System.Windows.Forms.TextBox
    Private WithEvents btnEncrypt As System.Windows.Forms.Button
    Private WithEvents btnBroDataFile As System.Windows.Forms.Button
    Private WithEvents txtEncryptedOutputFile As System.Windows.Forms.TextBox
    Private WithEvents txtDataToEncFile As System.Windows.Forms.TextBox
    Friend WithEvents RecipientGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SigningGroup As System.Windows.Forms.GroupBox
    Friend WithEvents RecipientLabel As System.Windows.Forms.Label
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Friend WithEvents PassphraseLabel As System.Windows.Forms.Label
    Private WithEvents txtPrivateKeyPW As System.Windows.Forms.TextBox
    Friend WithEvents InputFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents saveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ShowPasswordCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StartHereLabel As System.Windows.Forms.Label
    Friend WithEvents StartupTimer As System.Windows.Forms.Timer
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents KeyStorePathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MaskKeyStoreCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents KeyOptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Pgp2CompatibleCheckBox As System.Windows.Forms.CheckBox
End Class
