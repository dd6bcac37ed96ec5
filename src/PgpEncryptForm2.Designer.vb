<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgpEncryptForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgpEncryptForm2))
        Me.RecipientLabel = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.RecipientKeyBox = New System.Windows.Forms.TextBox
        Me.EncryptedStringBox = New System.Windows.Forms.TextBox
        Me.PlanStringBox = New System.Windows.Forms.TextBox
        Me.KeyGroup = New System.Windows.Forms.GroupBox
        Me.KeyIdLabel = New System.Windows.Forms.Label
        Me.EncryptButton = New System.Windows.Forms.Button
        Me.CommentLabel = New System.Windows.Forms.Label
        Me.HashLabel = New System.Windows.Forms.Label
        Me.cmbCompression = New System.Windows.Forms.ComboBox
        Me.cmbHash = New System.Windows.Forms.ComboBox
        Me.cmbCypher = New System.Windows.Forms.ComboBox
        Me.OptionsGroup = New System.Windows.Forms.GroupBox
        Me.ExtraLabel = New System.Windows.Forms.Label
        Me.GetIdButton = New System.Windows.Forms.Button
        Me.CommentBox = New System.Windows.Forms.TextBox
        Me.Pgp2CompatibleBox = New System.Windows.Forms.CheckBox
        Me.KeyGroup.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'RecipientLabel
        '
        Me.RecipientLabel.AutoSize = True
        Me.RecipientLabel.Location = New System.Drawing.Point(553, 108)
        Me.RecipientLabel.Name = "Label66"
        Me.RecipientLabel.Size = New System.Drawing.Size(50, 16)
        Me.RecipientLabel.TabIndex = 89
        Me.RecipientLabel.Text = "Private"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(80, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 120)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Label12"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(104, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 24)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Label13"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(456, 216)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 24)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "Truncate"
        '
        'RecipientKeyBox
        '
        Me.RecipientKeyBox.BackColor = System.Drawing.SystemColors.Window
        Me.RecipientKeyBox.Location = New System.Drawing.Point(88, 29)
        Me.RecipientKeyBox.Name = "txtRecepientKey"
        Me.RecipientKeyBox.Size = New System.Drawing.Size(368, 20)
        Me.RecipientKeyBox.TabIndex = 4
        '
        'EncryptedStringBox
        '
        Me.EncryptedStringBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EncryptedStringBox.BackColor = System.Drawing.SystemColors.Window
        Me.EncryptedStringBox.Location = New System.Drawing.Point(8, 24)
        Me.EncryptedStringBox.Multiline = True
        Me.EncryptedStringBox.Name = "txtEncryptedString"
        Me.EncryptedStringBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.EncryptedStringBox.Size = New System.Drawing.Size(1192, 160)
        Me.EncryptedStringBox.TabIndex = 3
        '
        'PlanStringBox
        '
        Me.PlanStringBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PlanStringBox.BackColor = System.Drawing.SystemColors.Window
        Me.PlanStringBox.Location = New System.Drawing.Point(8, 24)
        Me.PlanStringBox.Multiline = True
        Me.PlanStringBox.Name = "txtPlanString"
        Me.PlanStringBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.PlanStringBox.Size = New System.Drawing.Size(1192, 176)
        Me.PlanStringBox.TabIndex = 2
        '
        'KeyGroup
        '
        Me.KeyGroup.BackColor = System.Drawing.SystemColors.Control
        Me.KeyGroup.Controls.Add(Me.Pgp2CompatibleBox)
        Me.KeyGroup.Controls.Add(Me.KeyIdLabel)
        Me.KeyGroup.Controls.Add(Me.EncryptButton)
        Me.KeyGroup.Controls.Add(Me.CommentLabel)
        Me.KeyGroup.Controls.Add(Me.HashLabel)
        Me.KeyGroup.Controls.Add(Me.cmbCompression)
        Me.KeyGroup.Controls.Add(Me.cmbHash)
        Me.KeyGroup.Controls.Add(Me.cmbCypher)
        Me.KeyGroup.Controls.Add(Me.PlanStringBox)
        Me.KeyGroup.Controls.Add(Me.Label12)
        Me.KeyGroup.Controls.Add(Me.EncryptedStringBox)
        Me.KeyGroup.Controls.Add(Me.Label13)
        Me.KeyGroup.Controls.Add(Me.OptionsGroup)
        Me.KeyGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KeyGroup.Location = New System.Drawing.Point(8, 512)
        Me.KeyGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.KeyGroup.Name = "GroupBox1"
        Me.KeyGroup.Size = New System.Drawing.Size(1192, 48)
        Me.KeyGroup.TabIndex = 1
        Me.KeyGroup.TabStop = False
        Me.KeyGroup.Text = "Encryption"
        '
        'KeyIdLabel
        '
        Me.KeyIdLabel.AutoSize = True
        Me.KeyIdLabel.Location = New System.Drawing.Point(344, 23)
        Me.KeyIdLabel.Name = "Label3"
        Me.KeyIdLabel.Size = New System.Drawing.Size(80, 16)
        Me.KeyIdLabel.TabIndex = 0
        Me.KeyIdLabel.Text = "Compression:"
        '
        'EncryptButton
        '
        Me.EncryptButton.Location = New System.Drawing.Point(88, 13)
        Me.EncryptButton.Name = "btnEncrypt"
        Me.EncryptButton.Size = New System.Drawing.Size(75, 23)
        Me.EncryptButton.TabIndex = 6
        Me.EncryptButton.Text = "Encrypt"
        Me.EncryptButton.UseVisualStyleBackColor = True
        '
        'CommentLabel
        '
        Me.CommentLabel.AutoSize = True
        Me.CommentLabel.Location = New System.Drawing.Point(200, 23)
        Me.CommentLabel.Name = "Label2"
        Me.CommentLabel.Size = New System.Drawing.Size(32, 16)
        Me.CommentLabel.TabIndex = 0
        Me.CommentLabel.Text = "Hash:"
        '
        'HashLabel
        '
        Me.HashLabel.AutoSize = True
        Me.HashLabel.Location = New System.Drawing.Point(-584, 23)
        Me.HashLabel.Name = "Label1"
        Me.HashLabel.Size = New System.Drawing.Size(80, 16)
        Me.HashLabel.TabIndex = 0
        Me.HashLabel.Text = "Cipher type:"
        '
        'cmbCompression
        '
        Me.cmbCompression.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompression.FormattingEnabled = True
        Me.cmbCompression.Location = New System.Drawing.Point(424, 21)
        Me.cmbCompression.Name = "cmbCompression"
        Me.cmbCompression.Size = New System.Drawing.Size(160, 21)
        Me.cmbCompression.TabIndex = 2
        '
        'cmbHash
        '
        Me.cmbHash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHash.FormattingEnabled = True
        Me.cmbHash.Location = New System.Drawing.Point(232, 21)
        Me.cmbHash.Name = "cmbHash"
        Me.cmbHash.Size = New System.Drawing.Size(104, 21)
        Me.cmbHash.TabIndex = 1
        '
        'cmbCypher
        '
        Me.cmbCypher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCypher.FormattingEnabled = True
        Me.cmbCypher.Location = New System.Drawing.Point(-496, 21)
        Me.cmbCypher.Name = "cmbCypher"
        Me.cmbCypher.Size = New System.Drawing.Size(144, 21)
        Me.cmbCypher.TabIndex = 0
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ExtraLabel)
        Me.OptionsGroup.Controls.Add(Me.GetIdButton)
        Me.OptionsGroup.Controls.Add(Me.CommentBox)
        Me.OptionsGroup.Controls.Add(Me.RecipientKeyBox)
        Me.OptionsGroup.Controls.Add(Me.RecipientLabel)
        Me.OptionsGroup.Controls.Add(Me.Label15)
        Me.OptionsGroup.Location = New System.Drawing.Point(8, 48)
        Me.OptionsGroup.Name = "GroupBox2"
        Me.OptionsGroup.Size = New System.Drawing.Size(1192, 464)
        Me.OptionsGroup.TabIndex = 2
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Recipient"
        '
        'ExtraLabel
        '
        Me.ExtraLabel.AutoSize = True
        Me.ExtraLabel.Location = New System.Drawing.Point(8, 216)
        Me.ExtraLabel.Name = "Label5"
        Me.ExtraLabel.Size = New System.Drawing.Size(80, 16)
        Me.ExtraLabel.TabIndex = 2
        Me.ExtraLabel.Text = "Signature Type:"
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(8, 13)
        Me.GetIdButton.Name = "btnGetID"
        Me.GetIdButton.Size = New System.Drawing.Size(75, 23)
        Me.GetIdButton.TabIndex = 5
        Me.GetIdButton.Text = "Get ID"
        Me.GetIdButton.UseVisualStyleBackColor = True
        '
        'CommentBox
        '
        Me.CommentBox.BackColor = System.Drawing.SystemColors.Window
        Me.CommentBox.Location = New System.Drawing.Point(8, 240)
        Me.CommentBox.Name = "txtComment"
        Me.CommentBox.Size = New System.Drawing.Size(1192, 176)
        Me.CommentBox.TabIndex = 3
        '
        'Pgp2CompatibleBox
        '
        Me.Pgp2CompatibleBox.Checked = True
        Me.Pgp2CompatibleBox.Location = New System.Drawing.Point(158, 214)
        Me.Pgp2CompatibleBox.Name = "PGP2Compatible"
        Me.Pgp2CompatibleBox.Size = New System.Drawing.Size(290, 20)
        Me.Pgp2CompatibleBox.TabIndex = 87
        Me.Pgp2CompatibleBox.Text = "Compress plaintext and signature before encryption"
        Me.Pgp2CompatibleBox.UseVisualStyleBackColor = True
        '
        'PgpEncryptForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.KeyGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PgpEncryptForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encrypt with ID"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.KeyGroup.ResumeLayout(False)
        Me.KeyGroup.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RecipientLabel As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents RecipientKeyBox As System.Windows.Forms.TextBox
    Public WithEvents EncryptedStringBox As System.Windows.Forms.TextBox
    Public WithEvents PlanStringBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Friend WithEvents EncryptButton As System.Windows.Forms.Button
    Friend WithEvents KeyIdLabel As System.Windows.Forms.Label
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents HashLabel As System.Windows.Forms.Label
    Private WithEvents cmbCompression As System.Windows.Forms.ComboBox
    Private WithEvents cmbHash As System.Windows.Forms.ComboBox
    Private WithEvents cmbCypher As System.Windows.Forms.ComboBox
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents CommentBox As System.Windows.Forms.TextBox
    Friend WithEvents Pgp2CompatibleBox As System.Windows.Forms.CheckBox
End Class
