Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = Nothing
        Dim n As System.Windows.Forms.ToolStripItem()
        Try
            Me._components = New System.ComponentModel.Container()
            resources = New System.ComponentModel.ComponentResourceManager(GetType(MainForm2))
            Me.MainRibbon = New System.Windows.Forms.Ribbon()
            Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
            Me.ContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
            Me.FourthTab = New System.Windows.Forms.RibbonTab()
            Me.TertiaryPanel2 = New System.Windows.Forms.RibbonPanel()
            Me.EighthPanel = New System.Windows.Forms.RibbonPanel()
            Me.NinthPanel = New System.Windows.Forms.RibbonPanel()
            Me.TenthPanel = New System.Windows.Forms.RibbonPanel()
            Me.EleventhPanel = New System.Windows.Forms.RibbonPanel()
            Me.ContextPanel = New System.Windows.Forms.RibbonPanel()
            Me.PrimaryTab = New System.Windows.Forms.RibbonTab()
            Me.TertiaryPanel = New System.Windows.Forms.RibbonPanel()
            Me.SecondaryTab = New System.Windows.Forms.RibbonTab()
            Me.FourthPanel = New System.Windows.Forms.RibbonPanel()
            Me.FifthPanel = New System.Windows.Forms.RibbonPanel()
            Me.SixthPanel = New System.Windows.Forms.RibbonPanel()
            Me.MainPanel = New System.Windows.Forms.RibbonPanel()
            Me.TwelfthPanel = New System.Windows.Forms.RibbonPanel()
            Me.ThirteenthPanel = New System.Windows.Forms.RibbonPanel()
            Me.TertiaryTab = New System.Windows.Forms.RibbonTab()
            Me.PrimaryPanel = New System.Windows.Forms.RibbonPanel()
            Me.SecondaryPanel2 = New System.Windows.Forms.RibbonPanel()
            Me.SeventhPanel = New System.Windows.Forms.RibbonPanel()
            Me.QuaternaryPanel = New System.Windows.Forms.RibbonPanel()
            Me.MainTab = New System.Windows.Forms.RibbonTab()
            Me.SecondaryPanel = New System.Windows.Forms.RibbonPanel()
            Me.SecondaryTab2 = New System.Windows.Forms.RibbonTab()
            Me.QuinaryPanel = New System.Windows.Forms.RibbonPanel()
            Me.SenaryPanel = New System.Windows.Forms.RibbonPanel()
            Me.FourteenthPanel = New System.Windows.Forms.RibbonPanel()
            Me.FifteenthPanel = New System.Windows.Forms.RibbonPanel()
            Me.CompressionComboBox = New System.Windows.Forms.RibbonComboBox()
            Me.SecondaryComboBox = New System.Windows.Forms.RibbonComboBox()
            Me.TertiaryComboBox = New System.Windows.Forms.RibbonComboBox()
            Me.HiddenComboBox = New System.Windows.Forms.RibbonComboBox()
            Me.OptionCheckBox = New System.Windows.Forms.RibbonCheckBox()
            Me.RefreshTimer = New System.Windows.Forms.Timer(Me._components)
            Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me._components)
            Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
            Me.RestoreTrayMenuItem = New System.Windows.Forms.ToolStripMenuItem()
            Me.ExitTrayMenuItem = New System.Windows.Forms.ToolStripMenuItem()
            Me.KeyListButton = New System.Windows.Forms.RibbonButton()
            Me.KeyImportButton = New System.Windows.Forms.RibbonButton()
            Me.PgpKeyExportButton = New System.Windows.Forms.RibbonButton()
            Me.KeyExportButton = New System.Windows.Forms.RibbonButton()
            Me.ExportKeysButton = New System.Windows.Forms.RibbonButton()
            Me.KeyManagerForm2Button = New System.Windows.Forms.RibbonButton()
            Me.KeyListForm2Button = New System.Windows.Forms.RibbonButton()
            Me.BackupButton = New System.Windows.Forms.RibbonButton()
            Me.KeyGenerationButton = New System.Windows.Forms.RibbonButton()
            Me.PgpEncryptButton = New System.Windows.Forms.RibbonButton()
            Me.EncryptionForm2Button = New System.Windows.Forms.RibbonButton()
            Me.EncryptionButton = New System.Windows.Forms.RibbonButton()
            Me.PgpFileButton = New System.Windows.Forms.RibbonButton()
            Me.TenthButton = New System.Windows.Forms.RibbonButton()
            Me.EleventhButton = New System.Windows.Forms.RibbonButton()
            Me.PgpEncryptForm2Button = New System.Windows.Forms.RibbonButton()
            Me.PgpMainButton = New System.Windows.Forms.RibbonButton()
            Me.PgpButton = New System.Windows.Forms.RibbonButton()
            Me.PgpToolButton = New System.Windows.Forms.RibbonButton()
            Me.ChangePrivateKeyPassphraseButton = New System.Windows.Forms.RibbonButton()
            Me.ComputerInfoButton = New System.Windows.Forms.RibbonButton()
            Me.ExternalProgramButton = New System.Windows.Forms.RibbonButton()
            Me.DeactivationButton = New System.Windows.Forms.RibbonButton()
            Me.FourteenthButton = New System.Windows.Forms.RibbonButton()
            Me.ContextMenu.SuspendLayout()
            Me.TrayContextMenu.SuspendLayout()
            Me.SuspendLayout()
            '
            'MainRibbon
            '
            Me.MainRibbon.BorderMode = CType(ResourceTable.ReadInt32(11212), System.Windows.Forms.RibbonWindowMode)
            Me.MainRibbon.ContextMenuStrip = Me.ContextMenu
            Me.MainRibbon.Font = New System.Drawing.Font(StringTable.ReadString(17198), ResourceTable.ReadSingle(11216))
            Me.MainRibbon.Location = New System.Drawing.Point(ResourceTable.ReadInt32(11220), ResourceTable.ReadInt32(11224))
            Me.MainRibbon.Minimized = ResourceTable.ReadInt32(11228) <> 0
            Me.MainRibbon.Name = StringTable.ReadString(17215)
            '
            '
            '
            Me.MainRibbon.OrbDropDown.BorderRoundness = ResourceTable.ReadInt32(11232)
            Me.MainRibbon.OrbDropDown.Location = New System.Drawing.Point(ResourceTable.ReadInt32(11236), ResourceTable.ReadInt32(11240))
            Me.MainRibbon.OrbDropDown.Name = ""
            Me.MainRibbon.OrbDropDown.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11244), ResourceTable.ReadInt32(11248))
            Me.MainRibbon.OrbDropDown.TabIndex = ResourceTable.ReadInt32(11252)
            Me.MainRibbon.OrbImage = Nothing
            Me.MainRibbon.OrbStyle = CType(ResourceTable.ReadInt32(11256), System.Windows.Forms.RibbonOrbStyle)
            Me.MainRibbon.OrbText = StringTable.ReadString(17230)
            Me.MainRibbon.OrbVisible = ResourceTable.ReadInt32(11260) <> 0
            Me.MainRibbon.RibbonTabFont = New System.Drawing.Font(StringTable.ReadString(17239), ResourceTable.ReadSingle(11264))
            Me.MainRibbon.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11268), ResourceTable.ReadInt32(11272))
            Me.MainRibbon.TabIndex = ResourceTable.ReadInt32(11276)
            Me.MainRibbon.Tabs.Add(Me.FourthTab)
            Me.MainRibbon.Tabs.Add(Me.PrimaryTab)
            Me.MainRibbon.Tabs.Add(Me.SecondaryTab)
            Me.MainRibbon.Tabs.Add(Me.TertiaryTab)
            Me.MainRibbon.Tabs.Add(Me.MainTab)
            Me.MainRibbon.Tabs.Add(Me.SecondaryTab2)
            Me.MainRibbon.TabsMargin = New System.Windows.Forms.Padding(ResourceTable.ReadInt32(11280), ResourceTable.ReadInt32(11284), ResourceTable.ReadInt32(11288), ResourceTable.ReadInt32(11292))
            Me.MainRibbon.Text = StringTable.ReadString(17215)
            Me.MainRibbon.ThemeColor = CType(ResourceTable.ReadInt32(11296), System.Windows.Forms.RibbonTheme)
            '
            'ContextMenu
            '
            n = New System.Windows.Forms.ToolStripItem(ResourceTable.ReadInt32(11300) - 1) {}
            n(ResourceTable.ReadInt32(11304)) = Me.ContextMenuItem
            Me.ContextMenu.Items.AddRange(n)
            Me.ContextMenu.Name = StringTable.ReadString(17264)
            Me.ContextMenu.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11308), ResourceTable.ReadInt32(11312))
            '
            'ContextMenuItem
            '
            Me.ContextMenuItem.Name = StringTable.ReadString(17299)
            Me.ContextMenuItem.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11316), ResourceTable.ReadInt32(11320))
            Me.ContextMenuItem.Text = StringTable.ReadString(17230)
            '
            'FourthTab
            '
            Me.FourthTab.Panels.Add(Me.TertiaryPanel2)
            Me.FourthTab.Panels.Add(Me.EighthPanel)
            Me.FourthTab.Panels.Add(Me.NinthPanel)
            Me.FourthTab.Panels.Add(Me.TenthPanel)
            Me.FourthTab.Panels.Add(Me.EleventhPanel)
            Me.FourthTab.Panels.Add(Me.ContextPanel)
            Me.FourthTab.Text = StringTable.ReadString(17342)
            Me.FourthTab.ToolTip = StringTable.ReadString(17375)
            '
            'TertiaryPanel2
            '
            Me.TertiaryPanel2.Items.Add(Me.KeyListButton)
            Me.TertiaryPanel2.Text = StringTable.ReadString(17452)
            '
            'EighthPanel
            '
            Me.EighthPanel.Items.Add(Me.KeyImportButton)
            Me.EighthPanel.Text = StringTable.ReadString(17471)
            '
            'NinthPanel
            '
            Me.NinthPanel.Items.Add(Me.PgpKeyExportButton)
            Me.NinthPanel.Items.Add(Me.KeyExportButton)
            Me.NinthPanel.Items.Add(Me.ExportKeysButton)
            Me.NinthPanel.Text = StringTable.ReadString(17484)
            '
            'TenthPanel
            '
            Me.TenthPanel.Items.Add(Me.KeyManagerForm2Button)
            Me.TenthPanel.Text = StringTable.ReadString(17497)
            '
            'EleventhPanel
            '
            Me.EleventhPanel.Items.Add(Me.KeyListForm2Button)
            Me.EleventhPanel.Text = StringTable.ReadString(17508)
            '
            'ContextPanel
            '
            Me.ContextPanel.Items.Add(Me.BackupButton)
            Me.ContextPanel.Text = StringTable.ReadString(17525)
            '
            'PrimaryTab
            '
            Me.PrimaryTab.Panels.Add(Me.TertiaryPanel)
            Me.PrimaryTab.Text = StringTable.ReadString(17550)
            '
            'TertiaryPanel
            '
            Me.TertiaryPanel.Items.Add(Me.KeyGenerationButton)
            Me.TertiaryPanel.Text = StringTable.ReadString(17575)
            '
            'SecondaryTab
            '
            Me.SecondaryTab.Panels.Add(Me.FourthPanel)
            Me.SecondaryTab.Panels.Add(Me.FifthPanel)
            Me.SecondaryTab.Panels.Add(Me.SixthPanel)
            Me.SecondaryTab.Panels.Add(Me.MainPanel)
            Me.SecondaryTab.Panels.Add(Me.TwelfthPanel)
            Me.SecondaryTab.Panels.Add(Me.ThirteenthPanel)
            Me.SecondaryTab.Text = StringTable.ReadString(17598)
            '
            'FourthPanel
            '
            Me.FourthPanel.Items.Add(Me.PgpEncryptButton)
            Me.FourthPanel.Text = StringTable.ReadString(13863)
            '
            'FifthPanel
            '
            Me.FifthPanel.Items.Add(Me.EncryptionForm2Button)
            Me.FifthPanel.Text = StringTable.ReadString(10448)
            '
            'SixthPanel
            '
            Me.SixthPanel.Items.Add(Me.EncryptionButton)
            Me.SixthPanel.Text = StringTable.ReadString(17617)
            '
            'MainPanel
            '
            Me.MainPanel.Items.Add(Me.PgpFileButton)
            Me.MainPanel.Text = StringTable.ReadString(17656)
            '
            'TwelfthPanel
            '
            Me.TwelfthPanel.Items.Add(Me.TenthButton)
            Me.TwelfthPanel.Text = StringTable.ReadString(17699)
            '
            'ThirteenthPanel
            '
            Me.ThirteenthPanel.Items.Add(Me.EleventhButton)
            Me.ThirteenthPanel.Text = StringTable.ReadString(17736)
            '
            'TertiaryTab
            '
            Me.TertiaryTab.Panels.Add(Me.PrimaryPanel)
            Me.TertiaryTab.Panels.Add(Me.SecondaryPanel2)
            Me.TertiaryTab.Panels.Add(Me.SeventhPanel)
            Me.TertiaryTab.Panels.Add(Me.QuaternaryPanel)
            Me.TertiaryTab.Text = StringTable.ReadString(17777)
            '
            'PrimaryPanel
            '
            Me.PrimaryPanel.Items.Add(Me.PgpEncryptForm2Button)
            Me.PrimaryPanel.Text = StringTable.ReadString(17790)
            '
            'SecondaryPanel2
            '
            Me.SecondaryPanel2.Items.Add(Me.PgpMainButton)
            Me.SecondaryPanel2.Text = StringTable.ReadString(17825)
            '
            'SeventhPanel
            '
            Me.SeventhPanel.Items.Add(Me.PgpButton)
            Me.SeventhPanel.Text = StringTable.ReadString(17860)
            '
            'QuaternaryPanel
            '
            Me.QuaternaryPanel.Items.Add(Me.PgpToolButton)
            Me.QuaternaryPanel.Text = StringTable.ReadString(17889)
            '
            'MainTab
            '
            Me.MainTab.Panels.Add(Me.SecondaryPanel)
            Me.MainTab.Text = StringTable.ReadString(17922)
            '
            'SecondaryPanel
            '
            Me.SecondaryPanel.Items.Add(Me.ChangePrivateKeyPassphraseButton)
            Me.SecondaryPanel.Text = StringTable.ReadString(17961)
            '
            'SecondaryTab2
            '
            Me.SecondaryTab2.Panels.Add(Me.QuinaryPanel)
            Me.SecondaryTab2.Panels.Add(Me.SenaryPanel)
            Me.SecondaryTab2.Panels.Add(Me.FourteenthPanel)
            Me.SecondaryTab2.Panels.Add(Me.FifteenthPanel)
            Me.SecondaryTab2.Text = StringTable.ReadString(18016)
            '
            'QuinaryPanel
            '
            Me.QuinaryPanel.Items.Add(Me.ComputerInfoButton)
            Me.QuinaryPanel.Text = StringTable.ReadString(18025)
            '
            'SenaryPanel
            '
            Me.SenaryPanel.Items.Add(Me.ExternalProgramButton)
            Me.SenaryPanel.Text = StringTable.ReadString(18050)
            '
            'FourteenthPanel
            '
            Me.FourteenthPanel.Items.Add(Me.DeactivationButton)
            Me.FourteenthPanel.Text = StringTable.ReadString(18069)
            '
            'FifteenthPanel
            '
            Me.FifteenthPanel.Items.Add(Me.FourteenthButton)
            Me.FifteenthPanel.Text = StringTable.ReadString(18116)
            '
            'CompressionComboBox
            '
            Me.CompressionComboBox.TextBoxText = ""
            '
            'SecondaryComboBox
            '
            Me.SecondaryComboBox.TextBoxText = ""
            '
            'TertiaryComboBox
            '
            Me.TertiaryComboBox.TextBoxText = ""
            '
            'HiddenComboBox
            '
            Me.HiddenComboBox.MaxSizeMode = CType(ResourceTable.ReadInt32(11324), System.Windows.Forms.RibbonElementSizeMode)
            Me.HiddenComboBox.Text = StringTable.ReadString(18151)
            Me.HiddenComboBox.TextBoxText = StringTable.ReadString(18182)
            Me.HiddenComboBox.TextBoxWidth = ResourceTable.ReadInt32(11328)
            '
            'TrayIcon
            '
            Me.TrayIcon.ContextMenuStrip = Me.TrayContextMenu
            Me.TrayIcon.Icon = CType(resources.GetObject(StringTable.ReadString(18197)), System.Drawing.Icon)
            Me.TrayIcon.Text = StringTable.ReadString(18230)
            '
            'TrayContextMenu
            '
            n = New System.Windows.Forms.ToolStripItem(ResourceTable.ReadInt32(11332) - 1) {}
            n(ResourceTable.ReadInt32(11336)) = Me.RestoreTrayMenuItem
            n(ResourceTable.ReadInt32(11340)) = Me.ExitTrayMenuItem
            Me.TrayContextMenu.Items.AddRange(n)
            Me.TrayContextMenu.Name = StringTable.ReadString(18239)
            Me.TrayContextMenu.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11344), ResourceTable.ReadInt32(11348))
            '
            'RestoreTrayMenuItem
            '
            Me.RestoreTrayMenuItem.Name = StringTable.ReadString(18286)
            Me.RestoreTrayMenuItem.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11352), ResourceTable.ReadInt32(11356))
            Me.RestoreTrayMenuItem.Text = StringTable.ReadString(18329)
            '
            'ExitTrayMenuItem
            '
            Me.ExitTrayMenuItem.Name = StringTable.ReadString(18338)
            Me.ExitTrayMenuItem.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11360), ResourceTable.ReadInt32(11364))
            Me.ExitTrayMenuItem.Text = StringTable.ReadString(17230)
            '
            'KeyListButton
            '
            Me.KeyListButton.Image = CType(resources.GetObject(StringTable.ReadString(18383)), System.Drawing.Image)
            Me.KeyListButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18440)), System.Drawing.Image)
            Me.KeyListButton.Text = ""
            '
            'KeyImportButton
            '
            Me.KeyImportButton.Image = CType(resources.GetObject(StringTable.ReadString(18507)), System.Drawing.Image)
            Me.KeyImportButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18556)), System.Drawing.Image)
            '
            'PgpKeyExportButton
            '
            Me.PgpKeyExportButton.Image = CType(resources.GetObject(StringTable.ReadString(18615)), System.Drawing.Image)
            Me.PgpKeyExportButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18670)), System.Drawing.Image)
            '
            'KeyExportButton
            '
            Me.KeyExportButton.Image = CType(resources.GetObject(StringTable.ReadString(18735)), System.Drawing.Image)
            Me.KeyExportButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18796)), System.Drawing.Image)
            '
            'ExportKeysButton
            '
            Me.ExportKeysButton.Image = CType(resources.GetObject(StringTable.ReadString(18867)), System.Drawing.Image)
            Me.ExportKeysButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18924)), System.Drawing.Image)
            '
            'KeyManagerForm2Button
            '
            Me.KeyManagerForm2Button.Image = CType(resources.GetObject(StringTable.ReadString(18991)), System.Drawing.Image)
            Me.KeyManagerForm2Button.SmallImage = CType(resources.GetObject(StringTable.ReadString(19040)), System.Drawing.Image)
            Me.KeyManagerForm2Button.Text = StringTable.ReadString(19099)
            '
            'KeyListForm2Button
            '
            Me.KeyListForm2Button.Image = CType(resources.GetObject(StringTable.ReadString(19112)), System.Drawing.Image)
            Me.KeyListForm2Button.SmallImage = CType(resources.GetObject(StringTable.ReadString(19167)), System.Drawing.Image)
            Me.KeyListForm2Button.Text = ""
            '
            'BackupButton
            '
            Me.BackupButton.Image = CType(resources.GetObject(StringTable.ReadString(19232)), System.Drawing.Image)
            Me.BackupButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19281)), System.Drawing.Image)
            '
            'KeyGenerationButton
            '
            Me.KeyGenerationButton.Image = CType(resources.GetObject(StringTable.ReadString(19340)), System.Drawing.Image)
            Me.KeyGenerationButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19389)), System.Drawing.Image)
            '
            'PgpEncryptButton
            '
            Me.PgpEncryptButton.Image = CType(resources.GetObject(StringTable.ReadString(19448)), System.Drawing.Image)
            Me.PgpEncryptButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19513)), System.Drawing.Image)
            '
            'EncryptionForm2Button
            '
            Me.EncryptionForm2Button.Image = CType(resources.GetObject(StringTable.ReadString(19588)), System.Drawing.Image)
            Me.EncryptionForm2Button.SmallImage = CType(resources.GetObject(StringTable.ReadString(19653)), System.Drawing.Image)
            '
            'EncryptionButton
            '
            Me.EncryptionButton.Image = CType(resources.GetObject(StringTable.ReadString(19728)), System.Drawing.Image)
            Me.EncryptionButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19795)), System.Drawing.Image)
            '
            'PgpFileButton
            '
            Me.PgpFileButton.Image = CType(resources.GetObject(StringTable.ReadString(19872)), System.Drawing.Image)
            Me.PgpFileButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19943)), System.Drawing.Image)
            '
            'TenthButton
            '
            Me.TenthButton.Image = CType(resources.GetObject(StringTable.ReadString(20024)), System.Drawing.Image)
            Me.TenthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20085)), System.Drawing.Image)
            '
            'EleventhButton
            '
            Me.EleventhButton.Image = CType(resources.GetObject(StringTable.ReadString(20156)), System.Drawing.Image)
            Me.EleventhButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20201)), System.Drawing.Image)
            '
            'PgpEncryptForm2Button
            '
            Me.PgpEncryptForm2Button.Image = CType(resources.GetObject(StringTable.ReadString(20256)), System.Drawing.Image)
            Me.PgpEncryptForm2Button.SmallImage = CType(resources.GetObject(StringTable.ReadString(20295)), System.Drawing.Image)
            Me.PgpEncryptForm2Button.Text = StringTable.ReadString(13848)
            '
            'PgpMainButton
            '
            Me.PgpMainButton.Image = CType(resources.GetObject(StringTable.ReadString(20344)), System.Drawing.Image)
            Me.PgpMainButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20383)), System.Drawing.Image)
            Me.PgpMainButton.Text = ""
            '
            'PgpButton
            '
            Me.PgpButton.Image = CType(resources.GetObject(StringTable.ReadString(20432)), System.Drawing.Image)
            Me.PgpButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20473)), System.Drawing.Image)
            Me.PgpButton.Text = ""
            '
            'PgpToolButton
            '
            Me.PgpToolButton.Image = CType(resources.GetObject(StringTable.ReadString(20524)), System.Drawing.Image)
            Me.PgpToolButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20585)), System.Drawing.Image)
            '
            'ChangePrivateKeyPassphraseButton
            '
            Me.ChangePrivateKeyPassphraseButton.Image = CType(resources.GetObject(StringTable.ReadString(20656)), System.Drawing.Image)
            Me.ChangePrivateKeyPassphraseButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20695)), System.Drawing.Image)
            Me.ChangePrivateKeyPassphraseButton.Text = ""
            Me.ChangePrivateKeyPassphraseButton.ToolTip = StringTable.ReadString(20744)
            '
            'ComputerInfoButton
            '
            Me.ComputerInfoButton.Image = CType(resources.GetObject(StringTable.ReadString(20803)), System.Drawing.Image)
            Me.ComputerInfoButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20862)), System.Drawing.Image)
            '
            'ExternalProgramButton
            '
            Me.ExternalProgramButton.Image = CType(resources.GetObject(StringTable.ReadString(20931)), System.Drawing.Image)
            Me.ExternalProgramButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20984)), System.Drawing.Image)
            '
            'DeactivationButton
            '
            Me.DeactivationButton.Image = CType(resources.GetObject(StringTable.ReadString(21047)), System.Drawing.Image)
            Me.DeactivationButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(21126)), System.Drawing.Image)
            '
            'FourteenthButton
            '
            Me.FourteenthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(21215)), System.Drawing.Image)
            '
            'MainForm2
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(ResourceTable.ReadSingle(11368), ResourceTable.ReadSingle(11372))
            Me.AutoScaleMode = CType(ResourceTable.ReadInt32(11376), System.Windows.Forms.AutoScaleMode)
            Me.AutoSizeMode = CType(ResourceTable.ReadInt32(11380), System.Windows.Forms.AutoSizeMode)
            Me.ClientSize = New System.Drawing.Size(ResourceTable.ReadInt32(11384), ResourceTable.ReadInt32(11388))
            Me.Controls.Add(Me.MainRibbon)
            Me.Icon = CType(resources.GetObject(StringTable.ReadString(1074)), System.Drawing.Icon)
            Me.MaximizeBox = ResourceTable.ReadInt32(11392) <> 0
            Me.MinimizeBox = ResourceTable.ReadInt32(11396) <> 0
            Me.Name = StringTable.ReadString(21274)
            Me.StartPosition = CType(ResourceTable.ReadInt32(11400), System.Windows.Forms.FormStartPosition)
            Me.Text = StringTable.ReadString(21289)
            Me.ContextMenu.ResumeLayout(ResourceTable.ReadInt32(11404) <> 0)
            Me.TrayContextMenu.ResumeLayout(ResourceTable.ReadInt32(11408) <> 0)
            Me.ResumeLayout(ResourceTable.ReadInt32(11412) <> 0)
        Catch ex As Exception
            ExceptionLogger.Report(ex, Me, resources)
            Throw
        End Try

    End Sub 'InitializeComponent
End Class 'MainForm2
