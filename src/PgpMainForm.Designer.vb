<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgpMainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgpMainForm))
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.Pgp2CompatibleCheckBox = New System.Windows.Forms.CheckBox()
        Me.CommentLabel = New System.Windows.Forms.Label()
        Me.ArmoredCheckBox = New System.Windows.Forms.CheckBox()
        Me.CommentBox = New System.Windows.Forms.TextBox()
        Me.KeyPathLabel = New System.Windows.Forms.Label()
        Me.KeyPasswordLabel = New System.Windows.Forms.Label()
        Me.PrivateKeyPasswordBox = New System.Windows.Forms.TextBox()
        Me.DecryptButton = New System.Windows.Forms.Button()
        Me.KeyHintLabel = New System.Windows.Forms.Label()
        Me.CypherLabel = New System.Windows.Forms.Label()
        Me.cmbCompression = New System.Windows.Forms.ComboBox()
        Me.cmbHash = New System.Windows.Forms.ComboBox()
        Me.cmbCypher = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PlanStringBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.EncryptedStringBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptionsGroup
        '
        Me.OptionsGroup.BackColor = System.Drawing.SystemColors.Info
        Me.OptionsGroup.Controls.Add(Me.Pgp2CompatibleCheckBox)
        Me.OptionsGroup.Controls.Add(Me.CommentLabel)
        Me.OptionsGroup.Controls.Add(Me.ArmoredCheckBox)
        Me.OptionsGroup.Controls.Add(Me.CommentBox)
        Me.OptionsGroup.Controls.Add(Me.KeyPathLabel)
        Me.OptionsGroup.Controls.Add(Me.KeyPasswordLabel)
        Me.OptionsGroup.Controls.Add(Me.PrivateKeyPasswordBox)
        Me.OptionsGroup.Controls.Add(Me.DecryptButton)
        Me.OptionsGroup.Controls.Add(Me.KeyHintLabel)
        Me.OptionsGroup.Controls.Add(Me.CypherLabel)
        Me.OptionsGroup.Controls.Add(Me.cmbCompression)
        Me.OptionsGroup.Controls.Add(Me.cmbHash)
        Me.OptionsGroup.Controls.Add(Me.cmbCypher)
        Me.OptionsGroup.Controls.Add(Me.Label15)
        Me.OptionsGroup.Controls.Add(Me.PlanStringBox)
        Me.OptionsGroup.Controls.Add(Me.Label12)
        Me.OptionsGroup.Controls.Add(Me.EncryptedStringBox)
        Me.OptionsGroup.Controls.Add(Me.Label13)
        Me.OptionsGroup.FlatStyle = CType(ResourceTable.ReadInt32(26076), System.Windows.Forms.FlatStyle)
        Me.OptionsGroup.Location = New System.Drawing.Point(19, 25)
        Me.OptionsGroup.Padding = New System.Windows.Forms.Padding(ResourceTable.ReadInt32(26088))
        Me.OptionsGroup.Name = "GroupBox1"
        Me.OptionsGroup.Size = New System.Drawing.Size(715, 583)
        Me.OptionsGroup.TabIndex = 6
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = StringTable.ReadString(50042)
        '
        'Pgp2CompatibleCheckBox
        '
        Me.Pgp2CompatibleCheckBox.AutoSize = True
        Me.Pgp2CompatibleCheckBox.Location = New System.Drawing.Point(92, 240)
        Me.Pgp2CompatibleCheckBox.Name = "PGP2Compatible"
        Me.Pgp2CompatibleCheckBox.Size = New System.Drawing.Size(127, 17)
        Me.Pgp2CompatibleCheckBox.TabIndex = 1
        Me.Pgp2CompatibleCheckBox.Text = "PGP 2.* compatibility"
        Me.Pgp2CompatibleCheckBox.UseVisualStyleBackColor = True
        '
        'CommentLabel
        '
        Me.CommentLabel.AutoSize = True
        Me.CommentLabel.Location = New System.Drawing.Point(21, 542)
        Me.CommentLabel.Name = "Label5"
        Me.CommentLabel.Size = New System.Drawing.Size(51, 13)
        Me.CommentLabel.TabIndex = 5
        Me.CommentLabel.Text = "Comment"
        '
        'ArmoredCheckBox
        '
        Me.ArmoredCheckBox.AutoSize = True
        Me.ArmoredCheckBox.Checked = True
        Me.ArmoredCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ArmoredCheckBox.Location = New System.Drawing.Point(76, 242)
        Me.ArmoredCheckBox.Name = "CheckBox1"
        Me.ArmoredCheckBox.Size = New System.Drawing.Size(13, 15)
        Me.ArmoredCheckBox.TabIndex = 6
        Me.ArmoredCheckBox.Text = StringTable.ReadString(6301)
        Me.ArmoredCheckBox.UseVisualStyleBackColor = True
        '
        'CommentBox
        '
        Me.CommentBox.BackColor = System.Drawing.Color.White
        Me.CommentBox.Location = New System.Drawing.Point(83, 539)
        Me.CommentBox.Name = "txtComment"
        Me.CommentBox.Size = New System.Drawing.Size(599, 20)
        Me.CommentBox.TabIndex = 4
        '
        'KeyPathLabel
        '
        Me.KeyPathLabel.AutoSize = True
        Me.KeyPathLabel.Location = New System.Drawing.Point(34, 281)
        Me.KeyPathLabel.Name = "Label1"
        Me.KeyPathLabel.Size = New System.Drawing.Size(529, 34)
        Me.KeyPathLabel.TabIndex = 1
        Me.KeyPathLabel.Text = "Encrypted text:"
        '
        'KeyPasswordLabel
        '
        Me.KeyPasswordLabel.AutoSize = True
        Me.KeyPasswordLabel.Location = New System.Drawing.Point(304, 100)
        Me.KeyPasswordLabel.Name = "Label3"
        Me.KeyPasswordLabel.Size = New System.Drawing.Size(121, 13)
        Me.KeyPasswordLabel.TabIndex = 1
        Me.KeyPasswordLabel.Text = "Hash algorithm:"
        '
        'PrivateKeyPasswordBox
        '
        Me.PrivateKeyPasswordBox.BackColor = System.Drawing.Color.White
        Me.PrivateKeyPasswordBox.Location = New System.Drawing.Point(51, 32)
        Me.PrivateKeyPasswordBox.Name = "txtPrivateKeyPassword"
        Me.PrivateKeyPasswordBox.Size = New System.Drawing.Size(504, 20)
        Me.PrivateKeyPasswordBox.TabIndex = 4
        '
        'DecryptButton
        '
        Me.DecryptButton.Location = New System.Drawing.Point(639, 281)
        Me.DecryptButton.Name = "btnDecrypt"
        Me.DecryptButton.Size = New System.Drawing.Size(75, 24)
        Me.DecryptButton.TabIndex = 1
        Me.DecryptButton.Text = "Decrypt"
        Me.DecryptButton.UseVisualStyleBackColor = True
        '
        'KeyHintLabel
        '
        Me.KeyHintLabel.AutoSize = True
        Me.KeyHintLabel.Location = New System.Drawing.Point(544, 100)
        Me.KeyHintLabel.Name = "Label2"
        Me.KeyHintLabel.Size = New System.Drawing.Size(144, 15)
        Me.KeyHintLabel.TabIndex = 1
        Me.KeyHintLabel.Text = "Compression algorithm:"
        '
        'CypherLabel
        '
        Me.CypherLabel.AutoSize = True
        Me.CypherLabel.Location = New System.Drawing.Point(24, 100)
        Me.CypherLabel.Name = "Label4"
        Me.CypherLabel.Size = New System.Drawing.Size(103, 13)
        Me.CypherLabel.TabIndex = 1
        Me.CypherLabel.Text = "Cypher algorithm:"
        '
        'cmbCompression
        '
        Me.cmbCompression.DropDownStyle = CType(ResourceTable.ReadInt32(26356), System.Windows.Forms.ComboBoxStyle)
        Me.cmbCompression.FormattingEnabled = True
        Me.cmbCompression.Location = New System.Drawing.Point(547, 117)
        Me.cmbCompression.Name = "cmbCompression"
        Me.cmbCompression.Size = New System.Drawing.Size(136, 21)
        Me.cmbCompression.TabIndex = 9
        '
        'cmbHash
        '
        Me.cmbHash.DropDownStyle = CType(ResourceTable.ReadInt32(26384), System.Windows.Forms.ComboBoxStyle)
        Me.cmbHash.FormattingEnabled = True
        Me.cmbHash.Location = New System.Drawing.Point(307, 117)
        Me.cmbHash.Name = "cmbHash"
        Me.cmbHash.Size = New System.Drawing.Size(225, 21)
        Me.cmbHash.TabIndex = 8
        '
        'cmbCypher
        '
        Me.cmbCypher.DropDownStyle = CType(ResourceTable.ReadInt32(26412), System.Windows.Forms.ComboBoxStyle)
        Me.cmbCypher.FormattingEnabled = True
        Me.cmbCypher.Location = New System.Drawing.Point(27, 117)
        Me.cmbCypher.Name = "cmbCypher"
        Me.cmbCypher.Size = New System.Drawing.Size(262, 21)
        Me.cmbCypher.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font(StringTable.ReadString(205), ResourceTable.ReadSingle(26444), CType(ResourceTable.ReadInt32(26448), System.Drawing.FontStyle), CType(ResourceTable.ReadInt32(26452), System.Drawing.GraphicsUnit), CByte(ResourceTable.ReadInt32(26456)))
        Me.Label15.Location = New System.Drawing.Point(34, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(381, 20)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Private key password (used to decrypt):"
        '
        'PlanStringBox
        '
        Me.PlanStringBox.Anchor = CType(ResourceTable.ReadInt32(26480), System.Windows.Forms.AnchorStyles)
        Me.PlanStringBox.BackColor = System.Drawing.Color.White
        Me.PlanStringBox.Location = New System.Drawing.Point(51, 437)
        Me.PlanStringBox.Multiline = True
        Me.PlanStringBox.Name = "txtPlanString"
        Me.PlanStringBox.ScrollBars = CType(ResourceTable.ReadInt32(26496), System.Windows.Forms.ScrollBars)
        Me.PlanStringBox.Size = New System.Drawing.Size(632, 89)
        Me.PlanStringBox.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(34, 421)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(281, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Decrypted text:"
        '
        'EncryptedStringBox
        '
        Me.EncryptedStringBox.Anchor = CType(ResourceTable.ReadInt32(26536), System.Windows.Forms.AnchorStyles)
        Me.EncryptedStringBox.BackColor = System.Drawing.Color.White
        Me.EncryptedStringBox.Location = New System.Drawing.Point(51, 320)
        Me.EncryptedStringBox.Multiline = True
        Me.EncryptedStringBox.Name = "txtEncryptedString"
        Me.EncryptedStringBox.ScrollBars = CType(ResourceTable.ReadInt32(26552), System.Windows.Forms.ScrollBars)
        Me.EncryptedStringBox.Size = New System.Drawing.Size(632, 89)
        Me.EncryptedStringBox.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(104, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Text to be encrypted:"
        '
        'PgpMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(ResourceTable.ReadSingle(26592), ResourceTable.ReadSingle(26596))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 617)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ManualEncryptDecrypt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manual encrypt/decrypt"
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents KeyPathLabel As System.Windows.Forms.Label
    Friend WithEvents PrivateKeyPasswordBox As System.Windows.Forms.TextBox
    Private WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents PlanStringBox As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents EncryptedStringBox As System.Windows.Forms.TextBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents KeyPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents DecryptButton As System.Windows.Forms.Button
    Friend WithEvents KeyHintLabel As System.Windows.Forms.Label
    Friend WithEvents CypherLabel As System.Windows.Forms.Label
    Private WithEvents cmbCompression As System.Windows.Forms.ComboBox
    Private WithEvents cmbHash As System.Windows.Forms.ComboBox
    Private WithEvents cmbCypher As System.Windows.Forms.ComboBox
    Friend WithEvents ArmoredCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents CommentBox As System.Windows.Forms.TextBox
    Friend WithEvents Pgp2CompatibleCheckBox As System.Windows.Forms.CheckBox
End Class
