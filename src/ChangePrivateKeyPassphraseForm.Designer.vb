<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePrivateKeyPassphraseForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePrivateKeyPassphraseForm))
        Me.LabelPrivateKeyUser = New System.Windows.Forms.Label()
        Me.LabelKeyStore = New System.Windows.Forms.Label()
        Me.LabelNewPassword = New System.Windows.Forms.Label()
        Me.LabelCurrentPassword = New System.Windows.Forms.Label()
        Me.ButtonChangePassphrase = New System.Windows.Forms.Button()
        Me.GroupBoxPassphrase = New System.Windows.Forms.GroupBox()
        Me.CheckBoxShowCurrentPassword = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowNewPassword = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowKeyStore = New System.Windows.Forms.CheckBox()
        Me.ButtonGetId = New System.Windows.Forms.Button()
        Me.LabelStrength = New System.Windows.Forms.Label()
        Me.LabelConfirmPassword = New System.Windows.Forms.Label()
        Me.LabelHint = New System.Windows.Forms.Label()
        Me.LabelWarning = New System.Windows.Forms.Label()
        Me.TextBoxNewPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxCurrentPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxPrivateKeyUserId = New System.Windows.Forms.TextBox()
        Me.TextBoxKeyStorePath = New System.Windows.Forms.TextBox()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBoxKeyStore = New System.Windows.Forms.GroupBox()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxPassphrase.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxKeyStore.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelPrivateKeyUser
        '
        Me.LabelPrivateKeyUser.AutoSize = ResourceTable.ReadInt32(19036) <> 0
        Me.LabelPrivateKeyUser.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19040), ResourceTable.ReadInt32(19044))
        Me.LabelPrivateKeyUser.Name = StringTable.ReadString(40680)
        Me.LabelPrivateKeyUser.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19048), ResourceTable.ReadInt32(19052))
        Me.LabelPrivateKeyUser.TabIndex = ResourceTable.ReadInt32(19056)
        '
        'LabelKeyStore
        '
        Me.LabelKeyStore.AutoSize = ResourceTable.ReadInt32(19060) <> 0
        Me.LabelKeyStore.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19064), ResourceTable.ReadInt32(19068))
        Me.LabelKeyStore.Name = StringTable.ReadString(40695)
        Me.LabelKeyStore.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19072), ResourceTable.ReadInt32(19076))
        Me.LabelKeyStore.TabIndex = ResourceTable.ReadInt32(19080)
        '
        'LabelNewPassword
        '
        Me.LabelNewPassword.AutoSize = ResourceTable.ReadInt32(19084) <> 0
        Me.LabelNewPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19088), ResourceTable.ReadInt32(19092))
        Me.LabelNewPassword.Name = StringTable.ReadString(40710)
        Me.LabelNewPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19096), ResourceTable.ReadInt32(19100))
        Me.LabelNewPassword.TabIndex = ResourceTable.ReadInt32(19104)
        '
        'LabelCurrentPassword
        '
        Me.LabelCurrentPassword.AutoSize = ResourceTable.ReadInt32(19108) <> 0
        Me.LabelCurrentPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19112), ResourceTable.ReadInt32(19116))
        Me.LabelCurrentPassword.Name = StringTable.ReadString(40725)
        Me.LabelCurrentPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19120), ResourceTable.ReadInt32(19124))
        Me.LabelCurrentPassword.TabIndex = ResourceTable.ReadInt32(19128)
        '
        'ButtonChangePassphrase
        '
        Me.ButtonChangePassphrase.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19132), ResourceTable.ReadInt32(19136))
        Me.ButtonChangePassphrase.Name = StringTable.ReadString(40740)
        Me.ButtonChangePassphrase.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19140), ResourceTable.ReadInt32(19144))
        Me.ButtonChangePassphrase.TabIndex = ResourceTable.ReadInt32(19148)
        Me.ButtonChangePassphrase.Text = StringTable.ReadString(40777)
        Me.ButtonChangePassphrase.UseVisualStyleBackColor = ResourceTable.ReadInt32(19152) <> 0
        '
        'GroupBoxPassphrase
        '
        Me.GroupBoxPassphrase.Controls.Add(Me.CheckBoxShowCurrentPassword)
        Me.GroupBoxPassphrase.Controls.Add(Me.CheckBoxShowNewPassword)
        Me.GroupBoxPassphrase.Controls.Add(Me.CheckBoxShowKeyStore)
        Me.GroupBoxPassphrase.Controls.Add(Me.ButtonGetId)
        Me.GroupBoxPassphrase.Controls.Add(Me.LabelStrength)
        Me.GroupBoxPassphrase.Controls.Add(Me.LabelConfirmPassword)
        Me.GroupBoxPassphrase.Controls.Add(Me.LabelHint)
        Me.GroupBoxPassphrase.Controls.Add(Me.LabelWarning)
        Me.GroupBoxPassphrase.Controls.Add(Me.TextBoxNewPassword)
        Me.GroupBoxPassphrase.Controls.Add(Me.TextBoxCurrentPassword)
        Me.GroupBoxPassphrase.Controls.Add(Me.TextBoxPrivateKeyUserId)
        Me.GroupBoxPassphrase.Controls.Add(Me.TextBoxKeyStorePath)
        Me.GroupBoxPassphrase.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19156), ResourceTable.ReadInt32(19160))
        Me.GroupBoxPassphrase.Name = StringTable.ReadString(40836)
        Me.GroupBoxPassphrase.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19164), ResourceTable.ReadInt32(19168))
        Me.GroupBoxPassphrase.TabIndex = ResourceTable.ReadInt32(19172)
        Me.GroupBoxPassphrase.TabStop = ResourceTable.ReadInt32(19176) <> 0
        Me.GroupBoxPassphrase.Text = StringTable.ReadString(17961)
        '
        'CheckBoxShowCurrentPassword
        '
        Me.CheckBoxShowCurrentPassword.AutoSize = ResourceTable.ReadInt32(19180) <> 0
        Me.CheckBoxShowCurrentPassword.Checked = ResourceTable.ReadInt32(19184) <> 0
        Me.CheckBoxShowCurrentPassword.CheckState = CType(ResourceTable.ReadInt32(19188), System.Windows.Forms.CheckState)
        Me.CheckBoxShowCurrentPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19192), ResourceTable.ReadInt32(19196))
        Me.CheckBoxShowCurrentPassword.Name = StringTable.ReadString(6282)
        Me.CheckBoxShowCurrentPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19200), ResourceTable.ReadInt32(19204))
        Me.CheckBoxShowCurrentPassword.TabIndex = ResourceTable.ReadInt32(19208)
        Me.CheckBoxShowCurrentPassword.Text = StringTable.ReadString(6301)
        Me.CheckBoxShowCurrentPassword.UseVisualStyleBackColor = ResourceTable.ReadInt32(19212) <> 0
        '
        'CheckBoxShowNewPassword
        '
        Me.CheckBoxShowNewPassword.AutoSize = ResourceTable.ReadInt32(19216) <> 0
        Me.CheckBoxShowNewPassword.Checked = ResourceTable.ReadInt32(19220) <> 0
        Me.CheckBoxShowNewPassword.CheckState = CType(ResourceTable.ReadInt32(19224), System.Windows.Forms.CheckState)
        Me.CheckBoxShowNewPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19228), ResourceTable.ReadInt32(19232))
        Me.CheckBoxShowNewPassword.Name = StringTable.ReadString(40855)
        Me.CheckBoxShowNewPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19236), ResourceTable.ReadInt32(19240))
        Me.CheckBoxShowNewPassword.TabIndex = ResourceTable.ReadInt32(19244)
        Me.CheckBoxShowNewPassword.Text = StringTable.ReadString(6301)
        Me.CheckBoxShowNewPassword.UseVisualStyleBackColor = ResourceTable.ReadInt32(19248) <> 0
        '
        'CheckBoxShowKeyStore
        '
        Me.CheckBoxShowKeyStore.AutoSize = ResourceTable.ReadInt32(19252) <> 0
        Me.CheckBoxShowKeyStore.Checked = ResourceTable.ReadInt32(19256) <> 0
        Me.CheckBoxShowKeyStore.CheckState = CType(ResourceTable.ReadInt32(19260), System.Windows.Forms.CheckState)
        Me.CheckBoxShowKeyStore.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19264), ResourceTable.ReadInt32(19268))
        Me.CheckBoxShowKeyStore.Name = StringTable.ReadString(12089)
        Me.CheckBoxShowKeyStore.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19272), ResourceTable.ReadInt32(19276))
        Me.CheckBoxShowKeyStore.TabIndex = ResourceTable.ReadInt32(19280)
        Me.CheckBoxShowKeyStore.Text = StringTable.ReadString(6301)
        Me.CheckBoxShowKeyStore.UseVisualStyleBackColor = ResourceTable.ReadInt32(19284) <> 0
        '
        'ButtonGetId
        '
        Me.ButtonGetId.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19288), ResourceTable.ReadInt32(19292))
        Me.ButtonGetId.Name = StringTable.ReadString(14257)
        Me.ButtonGetId.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19296), ResourceTable.ReadInt32(19300))
        Me.ButtonGetId.TabIndex = ResourceTable.ReadInt32(19304)
        Me.ButtonGetId.Text = StringTable.ReadString(14274)
        Me.ToolTipInfo.SetToolTip(Me.ButtonGetId, StringTable.ReadString(40874))
        Me.ButtonGetId.UseVisualStyleBackColor = ResourceTable.ReadInt32(19308) <> 0
        '
        'LabelStrength
        '
        Me.LabelStrength.AutoSize = ResourceTable.ReadInt32(19312) <> 0
        Me.LabelStrength.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19316), ResourceTable.ReadInt32(19320))
        Me.LabelStrength.Name = StringTable.ReadString(41008)
        Me.LabelStrength.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19324), ResourceTable.ReadInt32(19328))
        Me.LabelStrength.TabIndex = ResourceTable.ReadInt32(19332)
        Me.LabelStrength.Text = StringTable.ReadString(41025)
        '
        'LabelConfirmPassword
        '
        Me.LabelConfirmPassword.AutoSize = ResourceTable.ReadInt32(19336) <> 0
        Me.LabelConfirmPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19340), ResourceTable.ReadInt32(19344))
        Me.LabelConfirmPassword.Name = StringTable.ReadString(41052)
        Me.LabelConfirmPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19348), ResourceTable.ReadInt32(19352))
        Me.LabelConfirmPassword.TabIndex = ResourceTable.ReadInt32(19356)
        Me.LabelConfirmPassword.Text = StringTable.ReadString(41069)
        '
        'LabelHint
        '
        Me.LabelHint.AutoSize = ResourceTable.ReadInt32(19360) <> 0
        Me.LabelHint.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19364), ResourceTable.ReadInt32(19368))
        Me.LabelHint.Name = StringTable.ReadString(41104)
        Me.LabelHint.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19372), ResourceTable.ReadInt32(19376))
        Me.LabelHint.TabIndex = ResourceTable.ReadInt32(19380)
        Me.LabelHint.Text = StringTable.ReadString(41121)
        '
        'LabelWarning
        '
        Me.LabelWarning.AutoSize = ResourceTable.ReadInt32(19384) <> 0
        Me.LabelWarning.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19388), ResourceTable.ReadInt32(19392))
        Me.LabelWarning.Name = StringTable.ReadString(41152)
        Me.LabelWarning.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19396), ResourceTable.ReadInt32(19400))
        Me.LabelWarning.TabIndex = ResourceTable.ReadInt32(19404)
        Me.LabelWarning.Text = StringTable.ReadString(41169)
        '
        'TextBoxNewPassword
        '
        Me.TextBoxNewPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19408), ResourceTable.ReadInt32(19412))
        Me.TextBoxNewPassword.Name = StringTable.ReadString(41220)
        Me.TextBoxNewPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19416), ResourceTable.ReadInt32(19420))
        Me.TextBoxNewPassword.TabIndex = ResourceTable.ReadInt32(19424)
        '
        'TextBoxCurrentPassword
        '
        Me.TextBoxCurrentPassword.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19428), ResourceTable.ReadInt32(19432))
        Me.TextBoxCurrentPassword.Name = StringTable.ReadString(41249)
        Me.TextBoxCurrentPassword.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19436), ResourceTable.ReadInt32(19440))
        Me.TextBoxCurrentPassword.TabIndex = ResourceTable.ReadInt32(19444)
        '
        'TextBoxPrivateKeyUserId
        '
        Me.TextBoxPrivateKeyUserId.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19448), ResourceTable.ReadInt32(19452))
        Me.TextBoxPrivateKeyUserId.Name = StringTable.ReadString(41286)
        Me.TextBoxPrivateKeyUserId.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19456), ResourceTable.ReadInt32(19460))
        Me.TextBoxPrivateKeyUserId.TabIndex = ResourceTable.ReadInt32(19464)
        '
        'TextBoxKeyStorePath
        '
        Me.TextBoxKeyStorePath.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19468), ResourceTable.ReadInt32(19472))
        Me.TextBoxKeyStorePath.Name = StringTable.ReadString(41325)
        Me.TextBoxKeyStorePath.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19476), ResourceTable.ReadInt32(19480))
        Me.TextBoxKeyStorePath.TabIndex = ResourceTable.ReadInt32(19484)
        Me.ToolTipInfo.SetToolTip(Me.TextBoxKeyStorePath, StringTable.ReadString(32600))
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject(StringTable.ReadString(16952)), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19488), ResourceTable.ReadInt32(19492))
        Me.PictureBoxLogo.Name = StringTable.ReadString(16987)
        Me.PictureBoxLogo.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19496), ResourceTable.ReadInt32(19500))
        Me.PictureBoxLogo.TabIndex = ResourceTable.ReadInt32(19504)
        Me.PictureBoxLogo.TabStop = ResourceTable.ReadInt32(19508) <> 0
        '
        'GroupBoxKeyStore
        '
        Me.GroupBoxKeyStore.Controls.Add(Me.ButtonChangePassphrase)
        Me.GroupBoxKeyStore.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19512), ResourceTable.ReadInt32(19516))
        Me.GroupBoxKeyStore.Name = StringTable.ReadString(1022)
        Me.GroupBoxKeyStore.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19520), ResourceTable.ReadInt32(19524))
        Me.GroupBoxKeyStore.TabIndex = ResourceTable.ReadInt32(19528)
        Me.GroupBoxKeyStore.TabStop = ResourceTable.ReadInt32(19532) <> 0
        Me.GroupBoxKeyStore.Text = StringTable.ReadString(41352)
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = ResourceTable.ReadInt32(19536) <> 0
        Me.LabelTitle.Font = New System.Drawing.Font(StringTable.ReadString(205), ResourceTable.ReadSingle(19540), CType(ResourceTable.ReadInt32(19544), System.Drawing.FontStyle), CType(ResourceTable.ReadInt32(19548), System.Drawing.GraphicsUnit), CByte(ResourceTable.ReadInt32(19552)))
        Me.LabelTitle.Location = New System.Drawing.Point(ResourceTable.ReadInt32(19556), ResourceTable.ReadInt32(19560))
        Me.LabelTitle.Name = StringTable.ReadString(246)
        Me.LabelTitle.Size = New System.Drawing.Size(ResourceTable.ReadInt32(19564), ResourceTable.ReadInt32(19568))
        Me.LabelTitle.TabIndex = ResourceTable.ReadInt32(19572)
        Me.LabelTitle.Text = StringTable.ReadString(41381)
        '
        'ChangePassphraseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(ResourceTable.ReadSingle(19576), ResourceTable.ReadSingle(19580))
        Me.AutoScaleMode = CType(ResourceTable.ReadInt32(19584), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(ResourceTable.ReadInt32(19588), ResourceTable.ReadInt32(19592))
        Me.ControlBox = ResourceTable.ReadInt32(19596) <> 0
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.LabelPrivateKeyUser)
        Me.Controls.Add(Me.LabelKeyStore)
        Me.Controls.Add(Me.LabelNewPassword)
        Me.Controls.Add(Me.LabelCurrentPassword)
        Me.Controls.Add(Me.GroupBoxPassphrase)
        Me.Controls.Add(Me.GroupBoxKeyStore)
        Me.Icon = CType(resources.GetObject(StringTable.ReadString(1074)), System.Drawing.Icon)
        Me.MaximizeBox = ResourceTable.ReadInt32(19600) <> 0
        Me.MinimizeBox = ResourceTable.ReadInt32(19604) <> 0
        Me.Name = StringTable.ReadString(41448)
        Me.StartPosition = CType(ResourceTable.ReadInt32(19608), System.Windows.Forms.FormStartPosition)
        Me.Text = StringTable.ReadString(17961)
        Me.WindowState = CType(ResourceTable.ReadInt32(19612), System.Windows.Forms.FormWindowState)
        Me.GroupBoxPassphrase.ResumeLayout(ResourceTable.ReadInt32(19616) <> 0)
        Me.GroupBoxPassphrase.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxKeyStore.ResumeLayout(ResourceTable.ReadInt32(19620) <> 0)
        Me.ResumeLayout(ResourceTable.ReadInt32(19624) <> 0)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelPrivateKeyUser As System.Windows.Forms.Label
    Friend WithEvents LabelKeyStore As System.Windows.Forms.Label
    Friend WithEvents LabelNewPassword As System.Windows.Forms.Label
    Friend WithEvents LabelCurrentPassword As System.Windows.Forms.Label
    Friend WithEvents ButtonChangePassphrase As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPassphrase As System.Windows.Forms.GroupBox
    Friend WithEvents LabelStrength As System.Windows.Forms.Label
    Friend WithEvents LabelConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents LabelHint As System.Windows.Forms.Label
    Friend WithEvents LabelWarning As System.Windows.Forms.Label
    Friend WithEvents TextBoxNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCurrentPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrivateKeyUserId As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxKeyStorePath As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonGetId As System.Windows.Forms.Button
    Friend WithEvents GroupBoxKeyStore As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxShowCurrentPassword As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowNewPassword As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowKeyStore As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
End Class
