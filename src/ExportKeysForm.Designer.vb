<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportKeysForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportKeysForm))
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPageExportKeys = New System.Windows.Forms.TabPage()
        Me.ExportDisplayLabel = New System.Windows.Forms.Label()
        Me.ExportDisplayTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordHintLabel = New System.Windows.Forms.Label()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.PasswordCaptionLabel = New System.Windows.Forms.Label()
        Me.GetIdButton = New System.Windows.Forms.Button()
        Me.CommentTextBox = New System.Windows.Forms.TextBox()
        Me.ExportKeysButton = New System.Windows.Forms.Button()
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExportIdTextBox = New System.Windows.Forms.TextBox()
        Me.ExportIdCaptionLabel = New System.Windows.Forms.Label()
        Me.ExportToLoadButton = New System.Windows.Forms.Button()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.ExportToTextBox = New System.Windows.Forms.TextBox()
        Me.ExportToCaptionLabel = New System.Windows.Forms.Label()
        Me.SaveFileDialogKeys = New System.Windows.Forms.SaveFileDialog()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControlMain.SuspendLayout()
        Me.TabPageExportKeys.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPageExportKeys)
        Me.TabControlMain.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14520), ResourceTable.ReadInt32(14524))
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = ResourceTable.ReadInt32(14528)
        Me.TabControlMain.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14532), ResourceTable.ReadInt32(14536))
        Me.TabControlMain.TabIndex = ResourceTable.ReadInt32(14540)
        '
        'TabPageExportKeys
        '
        Me.TabPageExportKeys.Controls.Add(Me.ExportDisplayLabel)
        Me.TabPageExportKeys.Controls.Add(Me.ExportDisplayTextBox)
        Me.TabPageExportKeys.Controls.Add(Me.PasswordHintLabel)
        Me.TabPageExportKeys.Controls.Add(Me.OptionsGroupBox)
        Me.TabPageExportKeys.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14544), ResourceTable.ReadInt32(14548))
        Me.TabPageExportKeys.Name = "TabPageExportKeys"
        Me.TabPageExportKeys.Padding = New System.Windows.Forms.Padding(ResourceTable.ReadInt32(14552))
        Me.TabPageExportKeys.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14556), ResourceTable.ReadInt32(14560))
        Me.TabPageExportKeys.TabIndex = ResourceTable.ReadInt32(14564)
        Me.TabPageExportKeys.Text = "TabPage1"
        Me.TabPageExportKeys.UseVisualStyleBackColor = ResourceTable.ReadInt32(14568) <> 0
        '
        'ExportDisplayLabel
        '
        Me.ExportDisplayLabel.AutoSize = ResourceTable.ReadInt32(14572) <> 0
        Me.ExportDisplayLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14576), ResourceTable.ReadInt32(14580))
        Me.ExportDisplayLabel.Name = "ExportDisplayLabel"
        Me.ExportDisplayLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14584), ResourceTable.ReadInt32(14588))
        Me.ExportDisplayLabel.TabIndex = ResourceTable.ReadInt32(14592)
        Me.ExportDisplayLabel.Text = StringTable.ReadString(33635)
        '
        'ExportDisplayTextBox
        '
        Me.ExportDisplayTextBox.BackColor = System.Drawing.Color.White
        Me.ExportDisplayTextBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14596), ResourceTable.ReadInt32(14600))
        Me.ExportDisplayTextBox.Multiline = ResourceTable.ReadInt32(14604) <> 0
        Me.ExportDisplayTextBox.Name = "ExportDisplayTextBox"
        Me.ExportDisplayTextBox.ScrollBars = CType(ResourceTable.ReadInt32(14608), System.Windows.Forms.ScrollBars)
        Me.ExportDisplayTextBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14612), ResourceTable.ReadInt32(14616))
        Me.ExportDisplayTextBox.TabIndex = ResourceTable.ReadInt32(14620)
        Me.ToolTipInfo.SetToolTip(Me.ExportDisplayTextBox, StringTable.ReadString(33703))
        '
        'PasswordHintLabel
        '
        Me.PasswordHintLabel.AutoSize = ResourceTable.ReadInt32(14624) <> 0
        Me.PasswordHintLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", ResourceTable.ReadSingle(14628), CType(ResourceTable.ReadInt32(14632), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(ResourceTable.ReadInt32(14640), Byte))
        Me.PasswordHintLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14644), ResourceTable.ReadInt32(14648))
        Me.PasswordHintLabel.Name = "PasswordHintLabel"
        Me.PasswordHintLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14652), ResourceTable.ReadInt32(14656))
        Me.PasswordHintLabel.TabIndex = ResourceTable.ReadInt32(14660)
        Me.PasswordHintLabel.Text = StringTable.ReadString(33801)
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.PasswordCaptionLabel)
        Me.OptionsGroupBox.Controls.Add(Me.GetIdButton)
        Me.OptionsGroupBox.Controls.Add(Me.CommentTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.ExportKeysButton)
        Me.OptionsGroupBox.Controls.Add(Me.OptionCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.ExportIdTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.ExportIdCaptionLabel)
        Me.OptionsGroupBox.Controls.Add(Me.ExportToLoadButton)
        Me.OptionsGroupBox.Controls.Add(Me.PasswordTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.ExportToTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.ExportToCaptionLabel)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14664), ResourceTable.ReadInt32(14668))
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14672), ResourceTable.ReadInt32(14676))
        Me.OptionsGroupBox.TabIndex = ResourceTable.ReadInt32(14680)
        Me.OptionsGroupBox.TabStop = ResourceTable.ReadInt32(14684) <> 0
        Me.OptionsGroupBox.Text = StringTable.ReadString(33886)
        '
        'PasswordCaptionLabel
        '
        Me.PasswordCaptionLabel.AutoSize = ResourceTable.ReadInt32(14688) <> 0
        Me.PasswordCaptionLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14692), ResourceTable.ReadInt32(14696))
        Me.PasswordCaptionLabel.Name = "PasswordCaptionLabel"
        Me.PasswordCaptionLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14700), ResourceTable.ReadInt32(14704))
        Me.PasswordCaptionLabel.TabIndex = ResourceTable.ReadInt32(14708)
        Me.PasswordCaptionLabel.Text = StringTable.ReadString(14199)
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14712), ResourceTable.ReadInt32(14716))
        Me.GetIdButton.Name = "GetIdButton"
        Me.GetIdButton.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14720), ResourceTable.ReadInt32(14724))
        Me.GetIdButton.TabIndex = ResourceTable.ReadInt32(14728)
        Me.GetIdButton.Text = StringTable.ReadString(14274)
        Me.ToolTipInfo.SetToolTip(Me.GetIdButton, StringTable.ReadString(33933))
        Me.GetIdButton.UseVisualStyleBackColor = ResourceTable.ReadInt32(14732) <> 0
        '
        'CommentTextBox
        '
        Me.CommentTextBox.BackColor = System.Drawing.Color.White
        Me.CommentTextBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14736), ResourceTable.ReadInt32(14740))
        Me.CommentTextBox.Name = "CommentTextBox"
        Me.CommentTextBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14744), ResourceTable.ReadInt32(14748))
        Me.CommentTextBox.TabIndex = ResourceTable.ReadInt32(14752)
        '
        'ExportKeysButton
        '
        Me.ExportKeysButton.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14756), ResourceTable.ReadInt32(14760))
        Me.ExportKeysButton.Name = "ExportKeysButton"
        Me.ExportKeysButton.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14764), ResourceTable.ReadInt32(14768))
        Me.ExportKeysButton.TabIndex = ResourceTable.ReadInt32(14772)
        Me.ExportKeysButton.Text = StringTable.ReadString(34057)
        Me.ExportKeysButton.UseVisualStyleBackColor = ResourceTable.ReadInt32(14776) <> 0
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.AutoSize = ResourceTable.ReadInt32(14780) <> 0
        Me.OptionCheckBox.Checked = ResourceTable.ReadInt32(14784) <> 0
        Me.OptionCheckBox.CheckState = CType(ResourceTable.ReadInt32(14788), System.Windows.Forms.CheckState)
        Me.OptionCheckBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14792), ResourceTable.ReadInt32(14796))
        Me.OptionCheckBox.Name = "OptionCheckBox"
        Me.OptionCheckBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14800), ResourceTable.ReadInt32(14804))
        Me.OptionCheckBox.TabIndex = ResourceTable.ReadInt32(14808)
        Me.OptionCheckBox.Text = StringTable.ReadString(6301)
        Me.OptionCheckBox.UseVisualStyleBackColor = ResourceTable.ReadInt32(14812) <> 0
        '
        'ExportIdTextBox
        '
        Me.ExportIdTextBox.BackColor = System.Drawing.Color.White
        Me.ExportIdTextBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14816), ResourceTable.ReadInt32(14820))
        Me.ExportIdTextBox.Name = "ExportIdTextBox"
        Me.ExportIdTextBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14824), ResourceTable.ReadInt32(14828))
        Me.ExportIdTextBox.TabIndex = ResourceTable.ReadInt32(14832)
        '
        'ExportIdCaptionLabel
        '
        Me.ExportIdCaptionLabel.AutoSize = ResourceTable.ReadInt32(14836) <> 0
        Me.ExportIdCaptionLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14840), ResourceTable.ReadInt32(14844))
        Me.ExportIdCaptionLabel.Name = "ExportIdCaptionLabel"
        Me.ExportIdCaptionLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14848), ResourceTable.ReadInt32(14852))
        Me.ExportIdCaptionLabel.TabIndex = ResourceTable.ReadInt32(14856)
        Me.ExportIdCaptionLabel.Text = StringTable.ReadString(34118)
        '
        'ExportToLoadButton
        '
        Me.ExportToLoadButton.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14860), ResourceTable.ReadInt32(14864))
        Me.ExportToLoadButton.Name = "ExportToLoadButton"
        Me.ExportToLoadButton.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14868), ResourceTable.ReadInt32(14872))
        Me.ExportToLoadButton.TabIndex = ResourceTable.ReadInt32(14876)
        Me.ExportToLoadButton.Text = StringTable.ReadString(34186)
        Me.ToolTipInfo.SetToolTip(Me.ExportToLoadButton, StringTable.ReadString(34223))
        Me.ExportToLoadButton.UseVisualStyleBackColor = ResourceTable.ReadInt32(14880) <> 0
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.BackColor = System.Drawing.Color.White
        Me.PasswordTextBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14884), ResourceTable.ReadInt32(14888))
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14892), ResourceTable.ReadInt32(14896))
        Me.PasswordTextBox.TabIndex = ResourceTable.ReadInt32(14900)
        Me.ToolTipInfo.SetToolTip(Me.PasswordTextBox, StringTable.ReadString(32600))
        '
        'ExportToTextBox
        '
        Me.ExportToTextBox.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14904), ResourceTable.ReadInt32(14908))
        Me.ExportToTextBox.Name = "ExportToTextBox"
        Me.ExportToTextBox.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14912), ResourceTable.ReadInt32(14916))
        Me.ExportToTextBox.TabIndex = ResourceTable.ReadInt32(14920)
        '
        'ExportToCaptionLabel
        '
        Me.ExportToCaptionLabel.AutoSize = ResourceTable.ReadInt32(14924) <> 0
        Me.ExportToCaptionLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14928), ResourceTable.ReadInt32(14932))
        Me.ExportToCaptionLabel.Name = "ExportToCaptionLabel"
        Me.ExportToCaptionLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14936), ResourceTable.ReadInt32(14940))
        Me.ExportToCaptionLabel.TabIndex = ResourceTable.ReadInt32(14944)
        Me.ExportToCaptionLabel.Text = StringTable.ReadString(34347)
        '
        'SaveFileDialogKeys
        '
        Me.SaveFileDialogKeys.Title = StringTable.ReadString(12253)
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = ResourceTable.ReadInt32(14948) <> 0
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", ResourceTable.ReadSingle(14952), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(ResourceTable.ReadInt32(14968), ResourceTable.ReadInt32(14972))
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(ResourceTable.ReadInt32(14976), ResourceTable.ReadInt32(14980))
        Me.TitleLabel.TabIndex = ResourceTable.ReadInt32(14984)
        Me.TitleLabel.Text = StringTable.ReadString(34378)
        '
        'ExportKeysForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(ResourceTable.ReadSingle(14988), ResourceTable.ReadSingle(14992))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(ResourceTable.ReadInt32(15000), ResourceTable.ReadInt32(15004))
        Me.ControlBox = ResourceTable.ReadInt32(15008) <> 0
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.TabControlMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportKeysForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.ReadString(34442)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageExportKeys.ResumeLayout(False)
        Me.TabPageExportKeys.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPageExportKeys As System.Windows.Forms.TabPage
    Friend WithEvents ExportDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents ExportDisplayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordHintLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Friend WithEvents ExportKeysButton As System.Windows.Forms.Button
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExportIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExportIdCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ExportToLoadButton As System.Windows.Forms.Button
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExportToTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExportToCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialogKeys As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents CommentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
End Class
