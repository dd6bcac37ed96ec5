<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgpForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgpForm))
        Me.GeneralGroup = New System.Windows.Forms.GroupBox()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.EncryptButton = New System.Windows.Forms.Button()
        Me.HashLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.cmbCompression = New System.Windows.Forms.ComboBox()
        Me.cmbHash = New System.Windows.Forms.ComboBox()
        Me.cmbCypher = New System.Windows.Forms.ComboBox()
        Me.PlanStringText = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.EncryptedStringText = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBoxSigning = New System.Windows.Forms.GroupBox()
        Me.AsciiArmorCheck = New System.Windows.Forms.CheckBox()
        Me.CommentLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CommentText = New System.Windows.Forms.TextBox()
        Me.PrivateKeyIdText = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GetIdButton = New System.Windows.Forms.Button()
        Me.txtStringSigningESPassword = New System.Windows.Forms.TextBox()
        Me.RecipientKeyText = New System.Windows.Forms.TextBox()
        Me.RecipientKeyLabel = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pgp2CompatibleCheck = New System.Windows.Forms.CheckBox()
        Me.GeneralGroup.SuspendLayout()
        Me.GroupBoxSigning.SuspendLayout()
        Me.SuspendLayout()
        '
        'GeneralGroup
        '
        Me.GeneralGroup.BackColor = System.Drawing.SystemColors.Control
        Me.GeneralGroup.Controls.Add(Me.Pgp2CompatibleCheck)
        Me.GeneralGroup.Controls.Add(Me.PromptLabel)
        Me.GeneralGroup.Controls.Add(Me.EncryptButton)
        Me.GeneralGroup.Controls.Add(Me.HashLabel)
        Me.GeneralGroup.Controls.Add(Me.SecondLabel)
        Me.GeneralGroup.Controls.Add(Me.cmbCompression)
        Me.GeneralGroup.Controls.Add(Me.cmbHash)
        Me.GeneralGroup.Controls.Add(Me.cmbCypher)
        Me.GeneralGroup.Controls.Add(Me.PlanStringText)
        Me.GeneralGroup.Controls.Add(Me.Label12)
        Me.GeneralGroup.Controls.Add(Me.EncryptedStringText)
        Me.GeneralGroup.Controls.Add(Me.Label13)
        Me.GeneralGroup.Controls.Add(Me.GroupBoxSigning)
        Me.GeneralGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GeneralGroup.Location = New System.Drawing.Point(0, 0)
        Me.GeneralGroup.Padding = New System.Windows.Forms.Padding(0)
        Me.GeneralGroup.Name = "GroupBox1"
        Me.GeneralGroup.Size = New System.Drawing.Size(776, 200)
        Me.GeneralGroup.TabIndex = 0
        Me.GeneralGroup.TabStop = False
        Me.GeneralGroup.Text = "Encryption and Signing"
        '
        'PromptLabel
        '
        Me.PromptLabel.Enabled = True
        Me.PromptLabel.Location = New System.Drawing.Point(8, 120)
        Me.PromptLabel.Name = "Label3"
        Me.PromptLabel.Size = New System.Drawing.Size(120, 16)
        Me.PromptLabel.TabIndex = 0
        Me.PromptLabel.Text = "Compression type"
        '
        'EncryptButton
        '
        Me.EncryptButton.Location = New System.Drawing.Point(8, 176)
        Me.EncryptButton.Name = "btnEncryptS"
        Me.EncryptButton.Size = New System.Drawing.Size(120, 23)
        Me.EncryptButton.TabIndex = 6
        Me.EncryptButton.Text = "Encrypt"
        Me.EncryptButton.UseVisualStyleBackColor = True
        '
        'HashLabel
        '
        Me.HashLabel.Enabled = True
        Me.HashLabel.Location = New System.Drawing.Point(8, 24)
        Me.HashLabel.Name = "Label2"
        Me.HashLabel.Size = New System.Drawing.Size(88, 16)
        Me.HashLabel.TabIndex = 0
        Me.HashLabel.Text = "Cypher Used"
        '
        'SecondLabel
        '
        Me.SecondLabel.Enabled = True
        Me.SecondLabel.Location = New System.Drawing.Point(8, 72)
        Me.SecondLabel.Name = "Label1"
        Me.SecondLabel.Size = New System.Drawing.Size(72, 16)
        Me.SecondLabel.TabIndex = 0
        Me.SecondLabel.Text = "Hash Used"
        '
        'cmbCompression
        '
        Me.cmbCompression.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompression.FormattingEnabled = True
        Me.cmbCompression.Location = New System.Drawing.Point(8, 136)
        Me.cmbCompression.Name = "cmbCompression"
        Me.cmbCompression.Size = New System.Drawing.Size(121, 21)
        Me.cmbCompression.TabIndex = 3
        '
        'cmbHash
        '
        Me.cmbHash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHash.FormattingEnabled = True
        Me.cmbHash.Location = New System.Drawing.Point(8, 88)
        Me.cmbHash.Name = "cmbHash"
        Me.cmbHash.Size = New System.Drawing.Size(121, 21)
        Me.cmbHash.TabIndex = 2
        '
        'cmbCypher
        '
        Me.cmbCypher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCypher.FormattingEnabled = True
        Me.cmbCypher.Location = New System.Drawing.Point(8, 40)
        Me.cmbCypher.Name = "cmbCypher"
        Me.cmbCypher.Size = New System.Drawing.Size(121, 21)
        Me.cmbCypher.TabIndex = 1
        '
        'PlanStringText
        '
        Me.PlanStringText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlanStringText.BackColor = System.Drawing.SystemColors.Window
        Me.PlanStringText.Location = New System.Drawing.Point(142, 20)
        Me.PlanStringText.Multiline = True
        Me.PlanStringText.Name = "txtPlanString"
        Me.PlanStringText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.PlanStringText.Size = New System.Drawing.Size(233, 176)
        Me.PlanStringText.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Enabled = True
        Me.Label12.Location = New System.Drawing.Point(140, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(143, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Plain String For Encryption"
        '
        'EncryptedStringText
        '
        Me.EncryptedStringText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EncryptedStringText.BackColor = System.Drawing.SystemColors.Window
        Me.EncryptedStringText.Location = New System.Drawing.Point(381, 21)
        Me.EncryptedStringText.Multiline = True
        Me.EncryptedStringText.Name = "txtEncryptedString"
        Me.EncryptedStringText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.EncryptedStringText.Size = New System.Drawing.Size(385, 176)
        Me.EncryptedStringText.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.Enabled = True
        Me.Label13.Location = New System.Drawing.Point(284, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 20)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Encrypted String"
        '
        'GroupBoxSigning
        '
        Me.GroupBoxSigning.Controls.Add(Me.AsciiArmorCheck)
        Me.GroupBoxSigning.Controls.Add(Me.CommentLabel)
        Me.GroupBoxSigning.Controls.Add(Me.Label4)
        Me.GroupBoxSigning.Controls.Add(Me.CommentText)
        Me.GroupBoxSigning.Controls.Add(Me.PrivateKeyIdText)
        Me.GroupBoxSigning.Controls.Add(Me.Label30)
        Me.GroupBoxSigning.Controls.Add(Me.GetIdButton)
        Me.GroupBoxSigning.Controls.Add(Me.txtStringSigningESPassword)
        Me.GroupBoxSigning.Controls.Add(Me.RecipientKeyText)
        Me.GroupBoxSigning.Controls.Add(Me.RecipientKeyLabel)
        Me.GroupBoxSigning.Controls.Add(Me.Label15)
        Me.GroupBoxSigning.Location = New System.Drawing.Point(4, 205)
        Me.GroupBoxSigning.Name = "GroupBox2"
        Me.GroupBoxSigning.Size = New System.Drawing.Size(773, 236)
        Me.GroupBoxSigning.TabIndex = 1
        Me.GroupBoxSigning.TabStop = False
        Me.GroupBoxSigning.Text = "Sign Encrypted Value"
        '
        'AsciiArmorCheck
        '
        Me.AsciiArmorCheck.AutoSize = True
        Me.AsciiArmorCheck.Checked = True
        Me.AsciiArmorCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AsciiArmorCheck.Location = New System.Drawing.Point(304, 150)
        Me.AsciiArmorCheck.Name = "CheckBox1"
        Me.AsciiArmorCheck.Size = New System.Drawing.Size(96, 17)
        Me.AsciiArmorCheck.TabIndex = 13
        Me.AsciiArmorCheck.Text = "Hide Password"
        Me.AsciiArmorCheck.UseVisualStyleBackColor = True
        '
        'CommentLabel
        '
        Me.CommentLabel.Enabled = True
        Me.CommentLabel.Location = New System.Drawing.Point(40, 196)
        Me.CommentLabel.Name = "Label5"
        Me.CommentLabel.Size = New System.Drawing.Size(77, 24)
        Me.CommentLabel.TabIndex = 0
        Me.CommentLabel.Text = "Own Key ID"
        '
        'Label4
        '
        Me.Label4.Enabled = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(392, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Comment"
        '
        'CommentText
        '
        Me.CommentText.BackColor = System.Drawing.SystemColors.Window
        Me.CommentText.Location = New System.Drawing.Point(304, 44)
        Me.CommentText.Name = "txtComment"
        Me.CommentText.Size = New System.Drawing.Size(380, 100)
        Me.CommentText.TabIndex = 15
        '
        'PrivateKeyIdText
        '
        Me.PrivateKeyIdText.BackColor = System.Drawing.SystemColors.Window
        Me.PrivateKeyIdText.Location = New System.Drawing.Point(24, 216)
        Me.PrivateKeyIdText.Name = "txtPrivKeyID"
        Me.PrivateKeyIdText.Size = New System.Drawing.Size(112, 20)
        Me.PrivateKeyIdText.TabIndex = 11
        Me.ToolTip.SetToolTip(Me.PrivateKeyIdText, "Key ID of your own private key used for signing")
        '
        'Label30
        '
        Me.Label30.Enabled = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(152, 196)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Password"
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(24, 144)
        Me.GetIdButton.Name = "btnGetID"
        Me.GetIdButton.Size = New System.Drawing.Size(96, 23)
        Me.GetIdButton.TabIndex = 10
        Me.GetIdButton.Text = "Sign Block"
        Me.GetIdButton.UseVisualStyleBackColor = True
        '
        'txtStringSigningESPassword
        '
        Me.txtStringSigningESPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtStringSigningESPassword.Location = New System.Drawing.Point(152, 216)
        Me.txtStringSigningESPassword.Name = "txtStringSigningESPassword"
        Me.txtStringSigningESPassword.Size = New System.Drawing.Size(224, 20)
        Me.txtStringSigningESPassword.TabIndex = 12
        '
        'RecipientKeyText
        '
        Me.RecipientKeyText.BackColor = System.Drawing.SystemColors.Window
        Me.RecipientKeyText.Location = New System.Drawing.Point(8, 44)
        Me.RecipientKeyText.Name = "txtRecepientKey"
        Me.RecipientKeyText.Size = New System.Drawing.Size(216, 100)
        Me.RecipientKeyText.TabIndex = 14
        Me.ToolTip.SetToolTip(Me.RecipientKeyText, "Key ID of the recipient's public key")
        '
        'RecipientKeyLabel
        '
        Me.RecipientKeyLabel.Enabled = True
        Me.RecipientKeyLabel.Location = New System.Drawing.Point(128, 88)
        Me.RecipientKeyLabel.Name = "Label66"
        Me.RecipientKeyLabel.Size = New System.Drawing.Size(32, 40)
        Me.RecipientKeyLabel.TabIndex = 0
        Me.RecipientKeyLabel.Text = ">"
        '
        'Label15
        '
        Me.Label15.Enabled = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(32, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Recepient Key"
        '
        'Pgp2CompatibleCheck
        '
        Me.Pgp2CompatibleCheck.AutoSize = True
        Me.Pgp2CompatibleCheck.Location = New System.Drawing.Point(9, 158)
        Me.Pgp2CompatibleCheck.Name = "PGP2Compatible"
        Me.Pgp2CompatibleCheck.Size = New System.Drawing.Size(98, 17)
        Me.Pgp2CompatibleCheck.TabIndex = 8
        Me.Pgp2CompatibleCheck.Text = "dais versioning"
        Me.Pgp2CompatibleCheck.UseVisualStyleBackColor = True
        '
        'PgpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(787, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.GeneralGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PgpForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "String Encryption"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.GeneralGroup.ResumeLayout(False)
        Me.GeneralGroup.PerformLayout()
        Me.GroupBoxSigning.ResumeLayout(False)
        Me.GroupBoxSigning.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GeneralGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents EncryptButton As System.Windows.Forms.Button
    Friend WithEvents HashLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Private WithEvents cmbCompression As System.Windows.Forms.ComboBox
    Private WithEvents cmbHash As System.Windows.Forms.ComboBox
    Private WithEvents cmbCypher As System.Windows.Forms.ComboBox
    Public WithEvents PlanStringText As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents EncryptedStringText As System.Windows.Forms.TextBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSigning As System.Windows.Forms.GroupBox
    Private WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Private WithEvents txtStringSigningESPassword As System.Windows.Forms.TextBox
    Public WithEvents RecipientKeyText As System.Windows.Forms.TextBox
    Friend WithEvents RecipientKeyLabel As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PrivateKeyIdText As System.Windows.Forms.TextBox
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents CommentText As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents AsciiArmorCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Pgp2CompatibleCheck As System.Windows.Forms.CheckBox
End Class
