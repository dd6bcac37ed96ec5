<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PgpEncryptForm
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
        Me.AsciiEncryptCheck = New System.Windows.Forms.CheckBox()
        Me.IntegrityCheck = New System.Windows.Forms.CheckBox()
        Me.PassPhraseBox = New System.Windows.Forms.TextBox()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.btnEncrypt4 = New System.Windows.Forms.Button()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.StepFourLabel = New System.Windows.Forms.Label()
        Me.btnEncFile = New System.Windows.Forms.Button()
        Me.StepFiveLabel = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.StepSevenLabel = New System.Windows.Forms.Label()
        Me.cmbCompression = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbHash = New System.Windows.Forms.ComboBox()
        Me.cmbCypher = New System.Windows.Forms.ComboBox()
        Me.btnBroDataFile = New System.Windows.Forms.Button()
        Me.txtEncryptedFile = New System.Windows.Forms.TextBox()
        Me.txtDataEncryptionFile = New System.Windows.Forms.TextBox()
        Me.KeyGroup = New System.Windows.Forms.GroupBox()
        Me.WipeButton = New System.Windows.Forms.Button()
        Me.SecureDeleteCheck = New System.Windows.Forms.CheckBox()
        Me.EncryptionGroup = New System.Windows.Forms.GroupBox()
        Me.StartHereLabel = New System.Windows.Forms.Label()
        Me.AsteriskCheck = New System.Windows.Forms.CheckBox()
        Me.StepThreeLabel = New System.Windows.Forms.Label()
        Me.StepOneLabel = New System.Windows.Forms.Label()
        Me.CommentBox = New System.Windows.Forms.TextBox()
        Me.GetIdButton = New System.Windows.Forms.Button()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.PgpCompatibleCheck = New System.Windows.Forms.CheckBox()
        Me.OptionsGroup.SuspendLayout()
        Me.KeyGroup.SuspendLayout()
        Me.EncryptionGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'AsciiEncryptCheck
        '
        Me.AsciiEncryptCheck.AutoSize = ResourceTable.ReadInt32(8880) <> 0
        Me.AsciiEncryptCheck.Checked = ResourceTable.ReadInt32(8884) <> 0
        Me.AsciiEncryptCheck.CheckState = CType(ResourceTable.ReadInt32(8888), System.Windows.Forms.CheckState)
        Me.AsciiEncryptCheck.Location = New System.Drawing.Point(ResourceTable.ReadInt32(8892), ResourceTable.ReadInt32(8896))
        Me.AsciiEncryptCheck.Name = StringTable.ReadString(10987)
        Me.AsciiEncryptCheck.Size = New System.Drawing.Size(ResourceTable.ReadInt32(8900), ResourceTable.ReadInt32(8904))
        Me.AsciiEncryptCheck.TabIndex = ResourceTable.ReadInt32(8908)
        Me.AsciiEncryptCheck.Text = StringTable.ReadString(11020)
        Me.AsciiEncryptCheck.UseVisualStyleBackColor = ResourceTable.ReadInt32(8912) <> 0
        '
        'IntegrityCheck
        '
        Me.IntegrityCheck.AutoSize = ResourceTable.ReadInt32(8916) <> 0
        Me.IntegrityCheck.Location = New System.Drawing.Point(ResourceTable.ReadInt32(8920), ResourceTable.ReadInt32(8924))
        Me.IntegrityCheck.Name = StringTable.ReadString(11927)
        Me.IntegrityCheck.Size = New System.Drawing.Size(ResourceTable.ReadInt32(8928), ResourceTable.ReadInt32(8932))
        Me.IntegrityCheck.TabIndex = ResourceTable.ReadInt32(8936)
        Me.IntegrityCheck.Text = StringTable.ReadString(11954)
        Me.IntegrityCheck.UseVisualStyleBackColor = ResourceTable.ReadInt32(8940) <> 0
        '
        'PassPhraseBox
        '
        Me.PassPhraseBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(8944), ResourceTable.ReadInt32(8948))
        Me.PassPhraseBox.Name = StringTable.ReadString(13772)
        Me.PassPhraseBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(8952), ResourceTable.ReadInt32(8956))
        Me.PassPhraseBox.TabIndex = ResourceTable.ReadInt32(8960)
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = ResourceTable.ReadInt32(8964) <> 0
        Me.DescriptionLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(8968), ResourceTable.ReadInt32(8972))
        Me.DescriptionLabel.Name = StringTable.ReadString(11084)
        Me.DescriptionLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(8976), ResourceTable.ReadInt32(8980))
        Me.DescriptionLabel.TabIndex = ResourceTable.ReadInt32(8984)
        Me.DescriptionLabel.Text = StringTable.ReadString(12108)
        '
        'IdTextBox
        '
        Me.IdTextBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(8988), ResourceTable.ReadInt32(8992))
        Me.IdTextBox.Name = StringTable.ReadString(13837)
        Me.IdTextBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(8996), ResourceTable.ReadInt32(9000))
        Me.IdTextBox.TabIndex = ResourceTable.ReadInt32(9004)
        '
        'btnEncrypt4
        '
        Me.btnEncrypt4.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9008), ResourceTable.ReadInt32(9012))
        Me.btnEncrypt4.Name = StringTable.ReadString(10502)
        Me.btnEncrypt4.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9016), ResourceTable.ReadInt32(9020))
        Me.btnEncrypt4.TabIndex = ResourceTable.ReadInt32(9024)
        Me.btnEncrypt4.Text = StringTable.ReadString(13848)
        Me.btnEncrypt4.UseVisualStyleBackColor = ResourceTable.ReadInt32(9028) <> 0
        '
        'OptionsGroup
        '
        Me.OptionsGroup.BackColor = System.Drawing.SystemColors.Control
        Me.OptionsGroup.Controls.Add(Me.StepFourLabel)
        Me.OptionsGroup.Controls.Add(Me.btnEncFile)
        Me.OptionsGroup.Controls.Add(Me.StepFiveLabel)
        Me.OptionsGroup.Controls.Add(Me.label2)
        Me.OptionsGroup.Controls.Add(Me.StepSevenLabel)
        Me.OptionsGroup.Controls.Add(Me.PassPhraseBox)
        Me.OptionsGroup.Controls.Add(Me.cmbCompression)
        Me.OptionsGroup.Controls.Add(Me.Label6)
        Me.OptionsGroup.Controls.Add(Me.cmbHash)
        Me.OptionsGroup.Controls.Add(Me.IdTextBox)
        Me.OptionsGroup.Controls.Add(Me.cmbCypher)
        Me.OptionsGroup.Controls.Add(Me.btnEncrypt4)
        Me.OptionsGroup.Controls.Add(Me.btnBroDataFile)
        Me.OptionsGroup.Controls.Add(Me.txtEncryptedFile)
        Me.OptionsGroup.Controls.Add(Me.txtDataEncryptionFile)
        Me.OptionsGroup.Controls.Add(Me.KeyGroup)
        Me.OptionsGroup.Controls.Add(Me.EncryptionGroup)
        Me.OptionsGroup.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9032), ResourceTable.ReadInt32(9036))
        Me.OptionsGroup.Name = StringTable.ReadString(10429)
        Me.OptionsGroup.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9040), ResourceTable.ReadInt32(9044))
        Me.OptionsGroup.TabIndex = ResourceTable.ReadInt32(9048)
        Me.OptionsGroup.TabStop = ResourceTable.ReadInt32(9052) <> 0
        Me.OptionsGroup.Text = StringTable.ReadString(13863)
        '
        'StepFourLabel
        '
        Me.StepFourLabel.AutoSize = ResourceTable.ReadInt32(9056) <> 0
        Me.StepFourLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9060), ResourceTable.ReadInt32(9064))
        Me.StepFourLabel.Name = StringTable.ReadString(734)
        Me.StepFourLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9068), ResourceTable.ReadInt32(9072))
        Me.StepFourLabel.TabIndex = ResourceTable.ReadInt32(9076)
        Me.StepFourLabel.Text = StringTable.ReadString(5662)
        '
        'btnEncFile
        '
        Me.btnEncFile.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9080), ResourceTable.ReadInt32(9084))
        Me.btnEncFile.Name = StringTable.ReadString(10567)
        Me.btnEncFile.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9088), ResourceTable.ReadInt32(9092))
        Me.btnEncFile.TabIndex = ResourceTable.ReadInt32(9096)
        Me.btnEncFile.Text = StringTable.ReadString(10588)
        Me.btnEncFile.UseVisualStyleBackColor = ResourceTable.ReadInt32(9100) <> 0
        '
        'StepFiveLabel
        '
        Me.StepFiveLabel.AutoSize = ResourceTable.ReadInt32(9104) <> 0
        Me.StepFiveLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9108), ResourceTable.ReadInt32(9112))
        Me.StepFiveLabel.Name = StringTable.ReadString(13894)
        Me.StepFiveLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9116), ResourceTable.ReadInt32(9120))
        Me.StepFiveLabel.TabIndex = ResourceTable.ReadInt32(9124)
        Me.StepFiveLabel.Text = StringTable.ReadString(13907)
        '
        'label2
        '
        Me.label2.AutoSize = ResourceTable.ReadInt32(9128) <> 0
        Me.label2.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9132), ResourceTable.ReadInt32(9136))
        Me.label2.Name = StringTable.ReadString(10634)
        Me.label2.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9140), ResourceTable.ReadInt32(9144))
        Me.label2.TabIndex = ResourceTable.ReadInt32(9148)
        Me.label2.Text = StringTable.ReadString(13918)
        '
        'StepSevenLabel
        '
        Me.StepSevenLabel.AutoSize = ResourceTable.ReadInt32(9152) <> 0
        Me.StepSevenLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9156), ResourceTable.ReadInt32(9160))
        Me.StepSevenLabel.Name = StringTable.ReadString(13947)
        Me.StepSevenLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9164), ResourceTable.ReadInt32(9168))
        Me.StepSevenLabel.TabIndex = ResourceTable.ReadInt32(9172)
        Me.StepSevenLabel.Text = StringTable.ReadString(13960)
        '
        'cmbCompression
        '
        Me.cmbCompression.DropDownStyle = CType(ResourceTable.ReadInt32(9176), System.Windows.Forms.ComboBoxStyle)
        Me.cmbCompression.FormattingEnabled = ResourceTable.ReadInt32(9180) <> 0
        Me.cmbCompression.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9184), ResourceTable.ReadInt32(9188))
        Me.cmbCompression.Name = StringTable.ReadString(13997)
        Me.cmbCompression.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9192), ResourceTable.ReadInt32(9196))
        Me.cmbCompression.TabIndex = ResourceTable.ReadInt32(9200)
        '
        'Label6
        '
        Me.Label6.AutoSize = ResourceTable.ReadInt32(9204) <> 0
        Me.Label6.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9208), ResourceTable.ReadInt32(9212))
        Me.Label6.Name = StringTable.ReadString(6376)
        Me.Label6.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9216), ResourceTable.ReadInt32(9220))
        Me.Label6.TabIndex = ResourceTable.ReadInt32(9224)
        Me.Label6.Text = StringTable.ReadString(14026)
        '
        'cmbHash
        '
        Me.cmbHash.DropDownStyle = CType(ResourceTable.ReadInt32(9228), System.Windows.Forms.ComboBoxStyle)
        Me.cmbHash.FormattingEnabled = ResourceTable.ReadInt32(9232) <> 0
        Me.cmbHash.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9236), ResourceTable.ReadInt32(9240))
        Me.cmbHash.Name = StringTable.ReadString(14045)
        Me.cmbHash.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9244), ResourceTable.ReadInt32(9248))
        Me.cmbHash.TabIndex = ResourceTable.ReadInt32(9252)
        '
        'cmbCypher
        '
        Me.cmbCypher.DropDownStyle = CType(ResourceTable.ReadInt32(9256), System.Windows.Forms.ComboBoxStyle)
        Me.cmbCypher.FormattingEnabled = ResourceTable.ReadInt32(9260) <> 0
        Me.cmbCypher.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9264), ResourceTable.ReadInt32(9268))
        Me.cmbCypher.Name = StringTable.ReadString(14060)
        Me.cmbCypher.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9272), ResourceTable.ReadInt32(9276))
        Me.cmbCypher.TabIndex = ResourceTable.ReadInt32(9280)
        '
        'btnBroDataFile
        '
        Me.btnBroDataFile.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9284), ResourceTable.ReadInt32(9288))
        Me.btnBroDataFile.Name = StringTable.ReadString(10754)
        Me.btnBroDataFile.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9292), ResourceTable.ReadInt32(9296))
        Me.btnBroDataFile.TabIndex = ResourceTable.ReadInt32(9300)
        Me.btnBroDataFile.Text = StringTable.ReadString(10588)
        Me.btnBroDataFile.UseVisualStyleBackColor = ResourceTable.ReadInt32(9304) <> 0
        '
        'txtEncryptedFile
        '
        Me.txtEncryptedFile.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9308), ResourceTable.ReadInt32(9312))
        Me.txtEncryptedFile.Name = StringTable.ReadString(10678)
        Me.txtEncryptedFile.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9316), ResourceTable.ReadInt32(9320))
        Me.txtEncryptedFile.TabIndex = ResourceTable.ReadInt32(9324)
        '
        'txtDataEncryptionFile
        '
        Me.txtDataEncryptionFile.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9328), ResourceTable.ReadInt32(9332))
        Me.txtDataEncryptionFile.Name = StringTable.ReadString(10711)
        Me.txtDataEncryptionFile.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9336), ResourceTable.ReadInt32(9340))
        Me.txtDataEncryptionFile.TabIndex = ResourceTable.ReadInt32(9344)
        '
        'KeyGroup
        '
        Me.KeyGroup.Controls.Add(Me.WipeButton)
        Me.KeyGroup.Controls.Add(Me.SecureDeleteCheck)
        Me.KeyGroup.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9348), ResourceTable.ReadInt32(9352))
        Me.KeyGroup.Name = StringTable.ReadString(1022)
        Me.KeyGroup.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9356), ResourceTable.ReadInt32(9360))
        Me.KeyGroup.TabIndex = ResourceTable.ReadInt32(9364)
        Me.KeyGroup.TabStop = ResourceTable.ReadInt32(9368) <> 0
        Me.KeyGroup.Text = StringTable.ReadString(10540)
        '
        'WipeButton
        '
        Me.WipeButton.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9372), ResourceTable.ReadInt32(9376))
        Me.WipeButton.Name = StringTable.ReadString(14079)
        Me.WipeButton.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9380), ResourceTable.ReadInt32(9384))
        Me.WipeButton.TabIndex = ResourceTable.ReadInt32(9388)
        Me.WipeButton.Text = StringTable.ReadString(14094)
        Me.WipeButton.UseVisualStyleBackColor = ResourceTable.ReadInt32(9392) <> 0
        '
        'SecureDeleteCheck
        '
        Me.SecureDeleteCheck.AutoSize = ResourceTable.ReadInt32(9396) <> 0
        Me.SecureDeleteCheck.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9400), ResourceTable.ReadInt32(9404))
        Me.SecureDeleteCheck.Name = StringTable.ReadString(14139)
        Me.SecureDeleteCheck.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9408), ResourceTable.ReadInt32(9412))
        Me.SecureDeleteCheck.TabIndex = ResourceTable.ReadInt32(9416)
        Me.SecureDeleteCheck.Text = StringTable.ReadString(14158)
        Me.SecureDeleteCheck.UseVisualStyleBackColor = ResourceTable.ReadInt32(9420) <> 0
        '
        'EncryptionGroup
        '
        Me.EncryptionGroup.Controls.Add(Me.PgpCompatibleCheck)
        Me.EncryptionGroup.Controls.Add(Me.AsciiEncryptCheck)
        Me.EncryptionGroup.Controls.Add(Me.IntegrityCheck)
        Me.EncryptionGroup.Controls.Add(Me.StartHereLabel)
        Me.EncryptionGroup.Controls.Add(Me.AsteriskCheck)
        Me.EncryptionGroup.Controls.Add(Me.StepThreeLabel)
        Me.EncryptionGroup.Controls.Add(Me.StepOneLabel)
        Me.EncryptionGroup.Controls.Add(Me.CommentBox)
        Me.EncryptionGroup.Controls.Add(Me.GetIdButton)
        Me.EncryptionGroup.Controls.Add(Me.DescriptionLabel)
        Me.EncryptionGroup.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9424), ResourceTable.ReadInt32(9428))
        Me.EncryptionGroup.Name = StringTable.ReadString(5857)
        Me.EncryptionGroup.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9432), ResourceTable.ReadInt32(9436))
        Me.EncryptionGroup.TabIndex = ResourceTable.ReadInt32(9440)
        Me.EncryptionGroup.TabStop = ResourceTable.ReadInt32(9444) <> 0
        Me.EncryptionGroup.Text = StringTable.ReadString(10783)
        '
        'StartHereLabel
        '
        Me.StartHereLabel.AutoSize = ResourceTable.ReadInt32(9448) <> 0
        Me.StartHereLabel.Font = New System.Drawing.Font(StringTable.ReadString(205), ResourceTable.ReadSingle(9452), CType(ResourceTable.ReadInt32(9456), System.Drawing.FontStyle), CType(ResourceTable.ReadInt32(9460), System.Drawing.GraphicsUnit), CType(ResourceTable.ReadInt32(9464), Byte))
        Me.StartHereLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9468), ResourceTable.ReadInt32(9472))
        Me.StartHereLabel.Name = StringTable.ReadString(10914)
        Me.StartHereLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9476), ResourceTable.ReadInt32(9480))
        Me.StartHereLabel.TabIndex = ResourceTable.ReadInt32(9484)
        Me.StartHereLabel.Text = StringTable.ReadString(10939)
        '
        'AsteriskCheck
        '
        Me.AsteriskCheck.AutoSize = ResourceTable.ReadInt32(9488) <> 0
        Me.AsteriskCheck.Checked = ResourceTable.ReadInt32(9492) <> 0
        Me.AsteriskCheck.CheckState = CType(ResourceTable.ReadInt32(9496), System.Windows.Forms.CheckState)
        Me.AsteriskCheck.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9500), ResourceTable.ReadInt32(9504))
        Me.AsteriskCheck.Name = StringTable.ReadString(10862)
        Me.AsteriskCheck.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9508), ResourceTable.ReadInt32(9512))
        Me.AsteriskCheck.TabIndex = ResourceTable.ReadInt32(9516)
        Me.AsteriskCheck.Text = StringTable.ReadString(6301)
        Me.AsteriskCheck.UseVisualStyleBackColor = ResourceTable.ReadInt32(9520) <> 0
        '
        'StepThreeLabel
        '
        Me.StepThreeLabel.AutoSize = ResourceTable.ReadInt32(9524) <> 0
        Me.StepThreeLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9528), ResourceTable.ReadInt32(9532))
        Me.StepThreeLabel.Name = StringTable.ReadString(550)
        Me.StepThreeLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9536), ResourceTable.ReadInt32(9540))
        Me.StepThreeLabel.TabIndex = ResourceTable.ReadInt32(9544)
        Me.StepThreeLabel.Text = StringTable.ReadString(14199)
        '
        'StepOneLabel
        '
        Me.StepOneLabel.AutoSize = ResourceTable.ReadInt32(9548) <> 0
        Me.StepOneLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9552), ResourceTable.ReadInt32(9556))
        Me.StepOneLabel.Name = StringTable.ReadString(246)
        Me.StepOneLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9560), ResourceTable.ReadInt32(9564))
        Me.StepOneLabel.TabIndex = ResourceTable.ReadInt32(9568)
        Me.StepOneLabel.Text = StringTable.ReadString(10939)
        '
        'CommentBox
        '
        Me.CommentBox.BackColor = System.Drawing.SystemColors.Window
        Me.CommentBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9572), ResourceTable.ReadInt32(9576))
        Me.CommentBox.Name = StringTable.ReadString(14236)
        Me.CommentBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9580), ResourceTable.ReadInt32(9584))
        Me.CommentBox.TabIndex = ResourceTable.ReadInt32(9588)
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9592), ResourceTable.ReadInt32(9596))
        Me.GetIdButton.Name = StringTable.ReadString(14257)
        Me.GetIdButton.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9600), ResourceTable.ReadInt32(9604))
        Me.GetIdButton.TabIndex = ResourceTable.ReadInt32(9608)
        Me.GetIdButton.Text = StringTable.ReadString(14274)
        Me.GetIdButton.UseVisualStyleBackColor = ResourceTable.ReadInt32(9612) <> 0
        '
        'SaveDialog
        '
        Me.SaveDialog.DefaultExt = StringTable.ReadString(12253)
        '
        'OpenDialog
        '
        Me.OpenDialog.FileName = StringTable.ReadString(11146)
        '
        'PgpCompatibleCheck
        '
        Me.PgpCompatibleCheck.AutoSize = ResourceTable.ReadInt32(9616) <> 0
        Me.PgpCompatibleCheck.Location = New System.Drawing.Point(ResourceTable.ReadInt32(9620), ResourceTable.ReadInt32(9624))
        Me.PgpCompatibleCheck.Name = StringTable.ReadString(11266)
        Me.PgpCompatibleCheck.Size = New System.Drawing.Size(ResourceTable.ReadInt32(9628), ResourceTable.ReadInt32(9632))
        Me.PgpCompatibleCheck.TabIndex = ResourceTable.ReadInt32(9636)
        Me.PgpCompatibleCheck.Text = StringTable.ReadString(11295)
        Me.PgpCompatibleCheck.UseVisualStyleBackColor = ResourceTable.ReadInt32(9640) <> 0
        '
        'PgpEncryptForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(ResourceTable.ReadSingle(9644), ResourceTable.ReadSingle(9648))
        Me.AutoScaleMode = CType(ResourceTable.ReadInt32(9652), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(ResourceTable.ReadInt32(9656), ResourceTable.ReadInt32(9660))
        Me.ControlBox = ResourceTable.ReadInt32(9664) <> 0
        Me.Controls.Add(Me.OptionsGroup)
        Me.MaximizeBox = ResourceTable.ReadInt32(9668) <> 0
        Me.MinimizeBox = ResourceTable.ReadInt32(9672) <> 0
        Me.Name = StringTable.ReadString(14297)
        Me.Text = StringTable.ReadString(13863)
        Me.WindowState = CType(ResourceTable.ReadInt32(9676), System.Windows.Forms.FormWindowState)
        Me.OptionsGroup.ResumeLayout(ResourceTable.ReadInt32(9680) <> 0)
        Me.OptionsGroup.PerformLayout()
        Me.KeyGroup.ResumeLayout(ResourceTable.ReadInt32(9684) <> 0)
        Me.KeyGroup.PerformLayout()
        Me.EncryptionGroup.ResumeLayout(ResourceTable.ReadInt32(9688) <> 0)
        Me.EncryptionGroup.PerformLayout()
        Me.ResumeLayout(ResourceTable.ReadInt32(9692) <> 0)

    End Sub
    Friend WithEvents AsciiEncryptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents IntegrityCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PassPhraseBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Private WithEvents btnEncrypt4 As System.Windows.Forms.Button
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Private WithEvents btnEncFile As System.Windows.Forms.Button
    Private WithEvents btnBroDataFile As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents txtEncryptedFile As System.Windows.Forms.TextBox
    Private WithEvents txtDataEncryptionFile As System.Windows.Forms.TextBox
    Private WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Friend WithEvents KeyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents EncryptionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents StepOneLabel As System.Windows.Forms.Label
    Friend WithEvents StepThreeLabel As System.Windows.Forms.Label
    Friend WithEvents CommentBox As System.Windows.Forms.TextBox
    Friend WithEvents AsteriskCheck As System.Windows.Forms.CheckBox
    Friend WithEvents StartHereLabel As System.Windows.Forms.Label
    Friend WithEvents SecureDeleteCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WipeButton As System.Windows.Forms.Button
    Friend WithEvents StepFourLabel As System.Windows.Forms.Label
    Friend WithEvents StepFiveLabel As System.Windows.Forms.Label
    Friend WithEvents StepSevenLabel As System.Windows.Forms.Label
    Private WithEvents cmbCompression As System.Windows.Forms.ComboBox
    Private WithEvents cmbHash As System.Windows.Forms.ComboBox
    Private WithEvents cmbCypher As System.Windows.Forms.ComboBox
    Friend WithEvents PgpCompatibleCheck As System.Windows.Forms.CheckBox
End Class
