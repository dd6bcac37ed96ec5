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
            Me.TrayMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
            Me.TrayMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
            Me.QuinaryButton = New System.Windows.Forms.RibbonButton()
            Me.FifthButton = New System.Windows.Forms.RibbonButton()
            Me.SixthButton = New System.Windows.Forms.RibbonButton()
            Me.SeventhButton = New System.Windows.Forms.RibbonButton()
            Me.EighthButton = New System.Windows.Forms.RibbonButton()
            Me.NinthButton = New System.Windows.Forms.RibbonButton()
            Me.MenuButton = New System.Windows.Forms.RibbonButton()
            Me.OctonaryButton = New System.Windows.Forms.RibbonButton()
            Me.PrimaryButton = New System.Windows.Forms.RibbonButton()
            Me.PrimaryButton2 = New System.Windows.Forms.RibbonButton()
            Me.SecondaryButton2 = New System.Windows.Forms.RibbonButton()
            Me.TertiaryButton2 = New System.Windows.Forms.RibbonButton()
            Me.SeptenaryButton = New System.Windows.Forms.RibbonButton()
            Me.TenthButton = New System.Windows.Forms.RibbonButton()
            Me.EleventhButton = New System.Windows.Forms.RibbonButton()
            Me.SecondaryButton = New System.Windows.Forms.RibbonButton()
            Me.TertiaryButton = New System.Windows.Forms.RibbonButton()
            Me.QuaternaryButton2 = New System.Windows.Forms.RibbonButton()
            Me.SenaryButton = New System.Windows.Forms.RibbonButton()
            Me.QuaternaryButton = New System.Windows.Forms.RibbonButton()
            Me.NonaryButton = New System.Windows.Forms.RibbonButton()
            Me.TwelfthButton = New System.Windows.Forms.RibbonButton()
            Me.ThirteenthButton = New System.Windows.Forms.RibbonButton()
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
            Me.TertiaryPanel2.Items.Add(Me.QuinaryButton)
            Me.TertiaryPanel2.Text = StringTable.ReadString(17452)
            '
            'EighthPanel
            '
            Me.EighthPanel.Items.Add(Me.FifthButton)
            Me.EighthPanel.Text = StringTable.ReadString(17471)
            '
            'NinthPanel
            '
            Me.NinthPanel.Items.Add(Me.SixthButton)
            Me.NinthPanel.Items.Add(Me.SeventhButton)
            Me.NinthPanel.Items.Add(Me.EighthButton)
            Me.NinthPanel.Text = StringTable.ReadString(17484)
            '
            'TenthPanel
            '
            Me.TenthPanel.Items.Add(Me.NinthButton)
            Me.TenthPanel.Text = StringTable.ReadString(17497)
            '
            'EleventhPanel
            '
            Me.EleventhPanel.Items.Add(Me.MenuButton)
            Me.EleventhPanel.Text = StringTable.ReadString(17508)
            '
            'ContextPanel
            '
            Me.ContextPanel.Items.Add(Me.OctonaryButton)
            Me.ContextPanel.Text = StringTable.ReadString(17525)
            '
            'PrimaryTab
            '
            Me.PrimaryTab.Panels.Add(Me.TertiaryPanel)
            Me.PrimaryTab.Text = StringTable.ReadString(17550)
            '
            'TertiaryPanel
            '
            Me.TertiaryPanel.Items.Add(Me.PrimaryButton)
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
            Me.FourthPanel.Items.Add(Me.PrimaryButton2)
            Me.FourthPanel.Text = StringTable.ReadString(13863)
            '
            'FifthPanel
            '
            Me.FifthPanel.Items.Add(Me.SecondaryButton2)
            Me.FifthPanel.Text = StringTable.ReadString(10448)
            '
            'SixthPanel
            '
            Me.SixthPanel.Items.Add(Me.TertiaryButton2)
            Me.SixthPanel.Text = StringTable.ReadString(17617)
            '
            'MainPanel
            '
            Me.MainPanel.Items.Add(Me.SeptenaryButton)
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
            Me.PrimaryPanel.Items.Add(Me.SecondaryButton)
            Me.PrimaryPanel.Text = StringTable.ReadString(17790)
            '
            'SecondaryPanel2
            '
            Me.SecondaryPanel2.Items.Add(Me.TertiaryButton)
            Me.SecondaryPanel2.Text = StringTable.ReadString(17825)
            '
            'SeventhPanel
            '
            Me.SeventhPanel.Items.Add(Me.QuaternaryButton2)
            Me.SeventhPanel.Text = StringTable.ReadString(17860)
            '
            'QuaternaryPanel
            '
            Me.QuaternaryPanel.Items.Add(Me.SenaryButton)
            Me.QuaternaryPanel.Text = StringTable.ReadString(17889)
            '
            'MainTab
            '
            Me.MainTab.Panels.Add(Me.SecondaryPanel)
            Me.MainTab.Text = StringTable.ReadString(17922)
            '
            'SecondaryPanel
            '
            Me.SecondaryPanel.Items.Add(Me.QuaternaryButton)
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
            Me.QuinaryPanel.Items.Add(Me.NonaryButton)
            Me.QuinaryPanel.Text = StringTable.ReadString(18025)
            '
            'SenaryPanel
            '
            Me.SenaryPanel.Items.Add(Me.TwelfthButton)
            Me.SenaryPanel.Text = StringTable.ReadString(18050)
            '
            'FourteenthPanel
            '
            Me.FourteenthPanel.Items.Add(Me.ThirteenthButton)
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
            n(ResourceTable.ReadInt32(11336)) = Me.TrayMenuItem1
            n(ResourceTable.ReadInt32(11340)) = Me.TrayMenuItem2
            Me.TrayContextMenu.Items.AddRange(n)
            Me.TrayContextMenu.Name = StringTable.ReadString(18239)
            Me.TrayContextMenu.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11344), ResourceTable.ReadInt32(11348))
            '
            'TrayMenuItem1
            '
            Me.TrayMenuItem1.Name = StringTable.ReadString(18286)
            Me.TrayMenuItem1.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11352), ResourceTable.ReadInt32(11356))
            Me.TrayMenuItem1.Text = StringTable.ReadString(18329)
            '
            'TrayMenuItem2
            '
            Me.TrayMenuItem2.Name = StringTable.ReadString(18338)
            Me.TrayMenuItem2.Size = New System.Drawing.Size(ResourceTable.ReadInt32(11360), ResourceTable.ReadInt32(11364))
            Me.TrayMenuItem2.Text = StringTable.ReadString(17230)
            '
            'QuinaryButton
            '
            Me.QuinaryButton.Image = CType(resources.GetObject(StringTable.ReadString(18383)), System.Drawing.Image)
            Me.QuinaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18440)), System.Drawing.Image)
            Me.QuinaryButton.Text = ""
            '
            'FifthButton
            '
            Me.FifthButton.Image = CType(resources.GetObject(StringTable.ReadString(18507)), System.Drawing.Image)
            Me.FifthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18556)), System.Drawing.Image)
            '
            'SixthButton
            '
            Me.SixthButton.Image = CType(resources.GetObject(StringTable.ReadString(18615)), System.Drawing.Image)
            Me.SixthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18670)), System.Drawing.Image)
            '
            'SeventhButton
            '
            Me.SeventhButton.Image = CType(resources.GetObject(StringTable.ReadString(18735)), System.Drawing.Image)
            Me.SeventhButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18796)), System.Drawing.Image)
            '
            'EighthButton
            '
            Me.EighthButton.Image = CType(resources.GetObject(StringTable.ReadString(18867)), System.Drawing.Image)
            Me.EighthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(18924)), System.Drawing.Image)
            '
            'NinthButton
            '
            Me.NinthButton.Image = CType(resources.GetObject(StringTable.ReadString(18991)), System.Drawing.Image)
            Me.NinthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19040)), System.Drawing.Image)
            Me.NinthButton.Text = StringTable.ReadString(19099)
            '
            'MenuButton
            '
            Me.MenuButton.Image = CType(resources.GetObject(StringTable.ReadString(19112)), System.Drawing.Image)
            Me.MenuButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19167)), System.Drawing.Image)
            Me.MenuButton.Text = ""
            '
            'OctonaryButton
            '
            Me.OctonaryButton.Image = CType(resources.GetObject(StringTable.ReadString(19232)), System.Drawing.Image)
            Me.OctonaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19281)), System.Drawing.Image)
            '
            'PrimaryButton
            '
            Me.PrimaryButton.Image = CType(resources.GetObject(StringTable.ReadString(19340)), System.Drawing.Image)
            Me.PrimaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19389)), System.Drawing.Image)
            '
            'PrimaryButton2
            '
            Me.PrimaryButton2.Image = CType(resources.GetObject(StringTable.ReadString(19448)), System.Drawing.Image)
            Me.PrimaryButton2.SmallImage = CType(resources.GetObject(StringTable.ReadString(19513)), System.Drawing.Image)
            '
            'SecondaryButton2
            '
            Me.SecondaryButton2.Image = CType(resources.GetObject(StringTable.ReadString(19588)), System.Drawing.Image)
            Me.SecondaryButton2.SmallImage = CType(resources.GetObject(StringTable.ReadString(19653)), System.Drawing.Image)
            '
            'TertiaryButton2
            '
            Me.TertiaryButton2.Image = CType(resources.GetObject(StringTable.ReadString(19728)), System.Drawing.Image)
            Me.TertiaryButton2.SmallImage = CType(resources.GetObject(StringTable.ReadString(19795)), System.Drawing.Image)
            '
            'SeptenaryButton
            '
            Me.SeptenaryButton.Image = CType(resources.GetObject(StringTable.ReadString(19872)), System.Drawing.Image)
            Me.SeptenaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(19943)), System.Drawing.Image)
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
            'SecondaryButton
            '
            Me.SecondaryButton.Image = CType(resources.GetObject(StringTable.ReadString(20256)), System.Drawing.Image)
            Me.SecondaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20295)), System.Drawing.Image)
            Me.SecondaryButton.Text = StringTable.ReadString(13848)
            '
            'TertiaryButton
            '
            Me.TertiaryButton.Image = CType(resources.GetObject(StringTable.ReadString(20344)), System.Drawing.Image)
            Me.TertiaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20383)), System.Drawing.Image)
            Me.TertiaryButton.Text = ""
            '
            'QuaternaryButton2
            '
            Me.QuaternaryButton2.Image = CType(resources.GetObject(StringTable.ReadString(20432)), System.Drawing.Image)
            Me.QuaternaryButton2.SmallImage = CType(resources.GetObject(StringTable.ReadString(20473)), System.Drawing.Image)
            Me.QuaternaryButton2.Text = ""
            '
            'SenaryButton
            '
            Me.SenaryButton.Image = CType(resources.GetObject(StringTable.ReadString(20524)), System.Drawing.Image)
            Me.SenaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20585)), System.Drawing.Image)
            '
            'QuaternaryButton
            '
            Me.QuaternaryButton.Image = CType(resources.GetObject(StringTable.ReadString(20656)), System.Drawing.Image)
            Me.QuaternaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20695)), System.Drawing.Image)
            Me.QuaternaryButton.Text = ""
            Me.QuaternaryButton.ToolTip = StringTable.ReadString(20744)
            '
            'NonaryButton
            '
            Me.NonaryButton.Image = CType(resources.GetObject(StringTable.ReadString(20803)), System.Drawing.Image)
            Me.NonaryButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20862)), System.Drawing.Image)
            '
            'TwelfthButton
            '
            Me.TwelfthButton.Image = CType(resources.GetObject(StringTable.ReadString(20931)), System.Drawing.Image)
            Me.TwelfthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(20984)), System.Drawing.Image)
            '
            'ThirteenthButton
            '
            Me.ThirteenthButton.Image = CType(resources.GetObject(StringTable.ReadString(21047)), System.Drawing.Image)
            Me.ThirteenthButton.SmallImage = CType(resources.GetObject(StringTable.ReadString(21126)), System.Drawing.Image)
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
