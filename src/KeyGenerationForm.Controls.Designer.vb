Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    'The three combos MainForm2 presets on Helpers.DefaultKeyGenerationForm, in the order InitializeControlStates sets them.
    Public ReadOnly Property PrimaryRule() As System.Windows.Forms.ComboBox
        Get
            Return Me.AlgorithmCombo
        End Get
    End Property

    Public ReadOnly Property SecondaryRule() As System.Windows.Forms.ComboBox
        Get
            Return Me.EncodingCombo
        End Get
    End Property

    Public ReadOnly Property TertiaryRule() As System.Windows.Forms.ComboBox
        Get
            Return Me.FormatCombo
        End Get
    End Property

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent2()
        Me._components = New System.ComponentModel.Container()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.GeneralTab = New System.Windows.Forms.TabPage()
        Me.FilterGroup = New System.Windows.Forms.GroupBox()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.InputBox = New System.Windows.Forms.TextBox()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.KeyBox = New System.Windows.Forms.TextBox()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.ArchiveCheck = New System.Windows.Forms.CheckBox()
        Me.RateLabel = New System.Windows.Forms.Label()
        Me.StrengthLabel = New System.Windows.Forms.Label()
        Me.ElapsedLabel = New System.Windows.Forms.Label()
        Me.DelayBox = New System.Windows.Forms.TextBox()
        Me.FooterLabel2 = New System.Windows.Forms.Label()
        Me.StartButton = New System.Windows.Forms.Button()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.AlgorithmCombo = New System.Windows.Forms.ComboBox()
        Me.HintLabel2 = New System.Windows.Forms.Label()
        Me.EncodingCombo = New System.Windows.Forms.ComboBox()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.FormatCombo = New System.Windows.Forms.ComboBox()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.LargeSizeOption = New System.Windows.Forms.RadioButton()
        Me.SmallSizeOption = New System.Windows.Forms.RadioButton()
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.AdvancedTab = New System.Windows.Forms.TabPage()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.AutoSaveCheck = New System.Windows.Forms.CheckBox()
        Me.ConfirmDeleteCheck = New System.Windows.Forms.CheckBox()
        Me.Bzip2CheckBox = New System.Windows.Forms.CheckBox()
        Me.NoneCheckBox = New System.Windows.Forms.CheckBox()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.AllowDragDropCheck = New System.Windows.Forms.CheckBox()
        Me.ShowStatusBarCheck = New System.Windows.Forms.CheckBox()
        Me.ShowToolbarCheck = New System.Windows.Forms.CheckBox()
        Me.ConfirmExitCheck = New System.Windows.Forms.CheckBox()
        Me.ReopenLastFileCheck = New System.Windows.Forms.CheckBox()
        Me.RememberWindowCheck = New System.Windows.Forms.CheckBox()
        Me.CompactModeCheck = New System.Windows.Forms.CheckBox()
        Me.CheckSpellingCheck = New System.Windows.Forms.CheckBox()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ShowLineEndingsCheck = New System.Windows.Forms.CheckBox()
        Me.ShowTooltipsCheck = New System.Windows.Forms.CheckBox()
        Me.AutoUpdateCheck = New System.Windows.Forms.CheckBox()
        Me.ShowHiddenFilesCheck = New System.Windows.Forms.CheckBox()
        Me.WordWrapCheck = New System.Windows.Forms.CheckBox()
        Me.LineNumbersCheck = New System.Windows.Forms.CheckBox()
        Me.EnableSoundCheck = New System.Windows.Forms.CheckBox()
        Me.HighlightSyntaxCheck = New System.Windows.Forms.CheckBox()
        Me.BackupOnSaveCheck = New System.Windows.Forms.CheckBox()
        Me.TrimWhitespaceCheck = New System.Windows.Forms.CheckBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.ImportProgress = New System.Windows.Forms.ProgressBar()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.PollTimer = New System.Windows.Forms.Timer(Me._components)
        Me.HelpTips = New System.Windows.Forms.ToolTip(Me._components)
        Me.MainTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.FilterGroup.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.AdvancedTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Generate a key pair"
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.GeneralTab)
        Me.MainTabs.Controls.Add(Me.AdvancedTab)
        Me.MainTabs.Location = New System.Drawing.Point(12, 32)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(760, 466)
        Me.MainTabs.TabIndex = 1
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.FilterGroup)
        Me.GeneralTab.Controls.Add(Me.OptionsGroup)
        Me.GeneralTab.BackColor = System.Drawing.Color.Black
        Me.GeneralTab.Location = New System.Drawing.Point(4, 22)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Size = New System.Drawing.Size(752, 440)
        Me.GeneralTab.TabIndex = 0
        Me.GeneralTab.Text = "General"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.CountLabel)
        Me.FilterGroup.Controls.Add(Me.InputBox)
        Me.FilterGroup.Controls.Add(Me.PathLabel)
        Me.FilterGroup.Controls.Add(Me.KeyBox)
        Me.FilterGroup.Controls.Add(Me.SizeLabel)
        Me.FilterGroup.Controls.Add(Me.PasswordBox)
        Me.FilterGroup.Controls.Add(Me.ArchiveCheck)
        Me.FilterGroup.Controls.Add(Me.RateLabel)
        Me.FilterGroup.Controls.Add(Me.StrengthLabel)
        Me.FilterGroup.Controls.Add(Me.ElapsedLabel)
        Me.FilterGroup.Controls.Add(Me.DelayBox)
        Me.FilterGroup.Controls.Add(Me.FooterLabel2)
        Me.FilterGroup.Controls.Add(Me.StartButton)
        Me.FilterGroup.Location = New System.Drawing.Point(8, 8)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(736, 200)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.TabStop = False
        Me.FilterGroup.Text = "User ID and passphrase"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(16, 30)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.TabIndex = 0
        Me.CountLabel.Text = "Name:"
        '
        'InputBox
        '
        Me.InputBox.Location = New System.Drawing.Point(160, 27)
        Me.InputBox.Name = "InputBox"
        Me.InputBox.Size = New System.Drawing.Size(300, 20)
        Me.InputBox.TabIndex = 1
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.Location = New System.Drawing.Point(16, 62)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.TabIndex = 2
        Me.PathLabel.Text = "E-mail:"
        '
        'KeyBox
        '
        Me.KeyBox.Location = New System.Drawing.Point(160, 59)
        Me.KeyBox.Name = "KeyBox"
        Me.KeyBox.Size = New System.Drawing.Size(300, 20)
        Me.KeyBox.TabIndex = 3
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.Location = New System.Drawing.Point(16, 94)
        Me.SizeLabel.Name = "SizeLabel"
        Me.SizeLabel.TabIndex = 4
        Me.SizeLabel.Text = "Passphrase:"
        '
        'PasswordBox
        '
        Me.PasswordBox.Location = New System.Drawing.Point(160, 91)
        Me.PasswordBox.Name = "PasswordBox"
        Me.PasswordBox.Size = New System.Drawing.Size(300, 20)
        Me.PasswordBox.TabIndex = 5
        '
        'ArchiveCheck
        '
        Me.ArchiveCheck.AutoSize = True
        Me.ArchiveCheck.Location = New System.Drawing.Point(480, 93)
        Me.ArchiveCheck.Name = "ArchiveCheck"
        Me.ArchiveCheck.TabIndex = 6
        Me.ArchiveCheck.Text = "Hide passphrase"
        Me.ArchiveCheck.UseVisualStyleBackColor = True
        '
        'RateLabel
        '
        Me.RateLabel.AutoSize = True
        Me.RateLabel.Location = New System.Drawing.Point(16, 126)
        Me.RateLabel.Name = "RateLabel"
        Me.RateLabel.TabIndex = 7
        Me.RateLabel.Text = "Strength:"
        '
        'StrengthLabel
        '
        Me.StrengthLabel.Location = New System.Drawing.Point(160, 123)
        Me.StrengthLabel.Name = "StrengthLabel"
        Me.StrengthLabel.Size = New System.Drawing.Size(300, 20)
        Me.StrengthLabel.TabIndex = 8
        '
        'ElapsedLabel
        '
        Me.ElapsedLabel.AutoSize = True
        Me.ElapsedLabel.Location = New System.Drawing.Point(16, 162)
        Me.ElapsedLabel.Name = "ElapsedLabel"
        Me.ElapsedLabel.TabIndex = 9
        Me.ElapsedLabel.Text = "Random passphrase:"
        '
        'DelayBox
        '
        Me.DelayBox.Location = New System.Drawing.Point(160, 159)
        Me.DelayBox.Name = "DelayBox"
        Me.DelayBox.Size = New System.Drawing.Size(60, 20)
        Me.DelayBox.TabIndex = 10
        '
        'FooterLabel2
        '
        Me.FooterLabel2.AutoSize = True
        Me.FooterLabel2.Location = New System.Drawing.Point(226, 162)
        Me.FooterLabel2.Name = "FooterLabel2"
        Me.FooterLabel2.TabIndex = 11
        Me.FooterLabel2.Text = "characters"
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(320, 156)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(140, 25)
        Me.StartButton.TabIndex = 12
        Me.StartButton.Text = "&Generate"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.HeaderLabel)
        Me.OptionsGroup.Controls.Add(Me.AlgorithmCombo)
        Me.OptionsGroup.Controls.Add(Me.HintLabel2)
        Me.OptionsGroup.Controls.Add(Me.EncodingCombo)
        Me.OptionsGroup.Controls.Add(Me.SourceLabel)
        Me.OptionsGroup.Controls.Add(Me.FormatCombo)
        Me.OptionsGroup.Controls.Add(Me.HintLabel)
        Me.OptionsGroup.Controls.Add(Me.LargeSizeOption)
        Me.OptionsGroup.Controls.Add(Me.SmallSizeOption)
        Me.OptionsGroup.Controls.Add(Me.StartDatePicker)
        Me.OptionsGroup.Location = New System.Drawing.Point(8, 216)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(736, 200)
        Me.OptionsGroup.TabIndex = 1
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = "Key"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(16, 30)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "Key type:"
        '
        'AlgorithmCombo
        '
        Me.AlgorithmCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AlgorithmCombo.Items.AddRange([Enum].GetNames(GetType(DidiSoft.Pgp.KeyAlgorithm)))
        Me.AlgorithmCombo.Location = New System.Drawing.Point(160, 27)
        Me.AlgorithmCombo.Name = "AlgorithmCombo"
        Me.AlgorithmCombo.Size = New System.Drawing.Size(200, 21)
        Me.AlgorithmCombo.TabIndex = 1
        '
        'HintLabel2
        '
        Me.HintLabel2.AutoSize = True
        Me.HintLabel2.Location = New System.Drawing.Point(16, 62)
        Me.HintLabel2.Name = "HintLabel2"
        Me.HintLabel2.TabIndex = 2
        Me.HintLabel2.Text = "Key size:"
        '
        'EncodingCombo
        '
        Me.EncodingCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EncodingCombo.Items.AddRange(New Object() {"1024", "2048", "3072", "4096"})
        Me.EncodingCombo.Location = New System.Drawing.Point(160, 59)
        Me.EncodingCombo.Name = "EncodingCombo"
        Me.EncodingCombo.Size = New System.Drawing.Size(200, 21)
        Me.EncodingCombo.TabIndex = 3
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Location = New System.Drawing.Point(16, 94)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.TabIndex = 4
        Me.SourceLabel.Text = "Curve:"
        '
        'FormatCombo
        '
        Me.FormatCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormatCombo.Items.AddRange([Enum].GetNames(GetType(DidiSoft.Pgp.EcCurve)))
        Me.FormatCombo.Location = New System.Drawing.Point(160, 91)
        Me.FormatCombo.Name = "FormatCombo"
        Me.FormatCombo.Size = New System.Drawing.Size(200, 21)
        Me.FormatCombo.TabIndex = 5
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(16, 130)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.TabIndex = 6
        Me.HintLabel.Text = "Expiration:"
        '
        'LargeSizeOption
        '
        Me.LargeSizeOption.AutoSize = True
        Me.LargeSizeOption.Checked = True
        Me.LargeSizeOption.Location = New System.Drawing.Point(160, 128)
        Me.LargeSizeOption.Name = "LargeSizeOption"
        Me.LargeSizeOption.TabIndex = 7
        Me.LargeSizeOption.TabStop = True
        Me.LargeSizeOption.Text = "Never"
        Me.LargeSizeOption.UseVisualStyleBackColor = True
        '
        'SmallSizeOption
        '
        Me.SmallSizeOption.AutoSize = True
        Me.SmallSizeOption.Location = New System.Drawing.Point(160, 158)
        Me.SmallSizeOption.Name = "SmallSizeOption"
        Me.SmallSizeOption.TabIndex = 8
        Me.SmallSizeOption.Text = "Expires on:"
        Me.SmallSizeOption.UseVisualStyleBackColor = True
        '
        'StartDatePicker
        '
        Me.StartDatePicker.Location = New System.Drawing.Point(260, 156)
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(240, 20)
        Me.StartDatePicker.TabIndex = 9
        '
        'AdvancedTab
        '
        Me.AdvancedTab.Controls.Add(Me.DescriptionLabel)
        Me.AdvancedTab.Controls.Add(Me.ErrorLabel)
        Me.AdvancedTab.Controls.Add(Me.CaptionLabel)
        Me.AdvancedTab.Controls.Add(Me.FooterLabel)
        Me.AdvancedTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.AutoSaveCheck, Me.ConfirmDeleteCheck, Me.Bzip2CheckBox, Me.NoneCheckBox, Me.AllowDragDropCheck, Me.ShowStatusBarCheck, Me.ShowToolbarCheck, Me.ConfirmExitCheck, Me.ReopenLastFileCheck, Me.RememberWindowCheck, Me.CompactModeCheck, Me.CheckSpellingCheck, Me.ShowLineEndingsCheck, Me.ShowTooltipsCheck, Me.AutoUpdateCheck, Me.ShowHiddenFilesCheck, Me.WordWrapCheck, Me.LineNumbersCheck, Me.EnableSoundCheck, Me.HighlightSyntaxCheck, Me.BackupOnSaveCheck, Me.TrimWhitespaceCheck})
        Me.AdvancedTab.BackColor = System.Drawing.Color.Black
        Me.AdvancedTab.Location = New System.Drawing.Point(4, 22)
        Me.AdvancedTab.Name = "AdvancedTab"
        Me.AdvancedTab.Size = New System.Drawing.Size(752, 440)
        Me.AdvancedTab.TabIndex = 1
        Me.AdvancedTab.Text = "Advanced"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(8, 8)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.TabIndex = 0
        Me.DescriptionLabel.Text = "Preferred algorithms of the new key:"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.AutoSize = True
        Me.ErrorLabel.Location = New System.Drawing.Point(8, 40)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.TabIndex = 1
        Me.ErrorLabel.Text = "Compression"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(200, 40)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.TabIndex = 2
        Me.CaptionLabel.Text = "Hash"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Location = New System.Drawing.Point(392, 40)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.TabIndex = 3
        Me.FooterLabel.Text = "Cipher"
        '
        'AutoSaveCheck
        '
        Me.AutoSaveCheck.AutoSize = True
        Me.AutoSaveCheck.Location = New System.Drawing.Point(8, 64)
        Me.AutoSaveCheck.Name = "AutoSaveCheck"
        Me.AutoSaveCheck.TabIndex = 4
        Me.AutoSaveCheck.Text = "ZIP"
        Me.AutoSaveCheck.UseVisualStyleBackColor = True
        '
        'ConfirmDeleteCheck
        '
        Me.ConfirmDeleteCheck.AutoSize = True
        Me.ConfirmDeleteCheck.Location = New System.Drawing.Point(8, 88)
        Me.ConfirmDeleteCheck.Name = "ConfirmDeleteCheck"
        Me.ConfirmDeleteCheck.TabIndex = 5
        Me.ConfirmDeleteCheck.Text = "ZLIB"
        Me.ConfirmDeleteCheck.UseVisualStyleBackColor = True
        '
        'Bzip2CheckBox
        '
        Me.Bzip2CheckBox.AutoSize = True
        Me.Bzip2CheckBox.Location = New System.Drawing.Point(8, 112)
        Me.Bzip2CheckBox.Name = "Bzip2CheckBox"
        Me.Bzip2CheckBox.TabIndex = 6
        Me.Bzip2CheckBox.Text = "BZIP2"
        Me.Bzip2CheckBox.UseVisualStyleBackColor = True
        '
        'NoneCheckBox
        '
        Me.NoneCheckBox.AutoSize = True
        Me.NoneCheckBox.Location = New System.Drawing.Point(8, 136)
        Me.NoneCheckBox.Name = "NoneCheckBox"
        Me.NoneCheckBox.TabIndex = 7
        Me.NoneCheckBox.Text = "Uncompressed"
        Me.NoneCheckBox.UseVisualStyleBackColor = True
        '
        'AllowDragDropCheck
        '
        Me.AllowDragDropCheck.AutoSize = True
        Me.AllowDragDropCheck.Location = New System.Drawing.Point(200, 64)
        Me.AllowDragDropCheck.Name = "AllowDragDropCheck"
        Me.AllowDragDropCheck.TabIndex = 8
        Me.AllowDragDropCheck.Text = "MD5"
        Me.AllowDragDropCheck.UseVisualStyleBackColor = True
        '
        'ShowStatusBarCheck
        '
        Me.ShowStatusBarCheck.AutoSize = True
        Me.ShowStatusBarCheck.Location = New System.Drawing.Point(200, 88)
        Me.ShowStatusBarCheck.Name = "ShowStatusBarCheck"
        Me.ShowStatusBarCheck.TabIndex = 9
        Me.ShowStatusBarCheck.Text = "MD2"
        Me.ShowStatusBarCheck.UseVisualStyleBackColor = True
        '
        'ShowToolbarCheck
        '
        Me.ShowToolbarCheck.AutoSize = True
        Me.ShowToolbarCheck.Location = New System.Drawing.Point(200, 112)
        Me.ShowToolbarCheck.Name = "ShowToolbarCheck"
        Me.ShowToolbarCheck.TabIndex = 10
        Me.ShowToolbarCheck.Text = "RIPEMD-160"
        Me.ShowToolbarCheck.UseVisualStyleBackColor = True
        '
        'ConfirmExitCheck
        '
        Me.ConfirmExitCheck.AutoSize = True
        Me.ConfirmExitCheck.Location = New System.Drawing.Point(200, 136)
        Me.ConfirmExitCheck.Name = "ConfirmExitCheck"
        Me.ConfirmExitCheck.TabIndex = 11
        Me.ConfirmExitCheck.Text = "SHA-1"
        Me.ConfirmExitCheck.UseVisualStyleBackColor = True
        '
        'ReopenLastFileCheck
        '
        Me.ReopenLastFileCheck.AutoSize = True
        Me.ReopenLastFileCheck.Location = New System.Drawing.Point(200, 160)
        Me.ReopenLastFileCheck.Name = "ReopenLastFileCheck"
        Me.ReopenLastFileCheck.TabIndex = 12
        Me.ReopenLastFileCheck.Text = "SHA-224"
        Me.ReopenLastFileCheck.UseVisualStyleBackColor = True
        '
        'RememberWindowCheck
        '
        Me.RememberWindowCheck.AutoSize = True
        Me.RememberWindowCheck.Location = New System.Drawing.Point(200, 184)
        Me.RememberWindowCheck.Name = "RememberWindowCheck"
        Me.RememberWindowCheck.TabIndex = 13
        Me.RememberWindowCheck.Text = "SHA-256"
        Me.RememberWindowCheck.UseVisualStyleBackColor = True
        '
        'CompactModeCheck
        '
        Me.CompactModeCheck.AutoSize = True
        Me.CompactModeCheck.Location = New System.Drawing.Point(200, 208)
        Me.CompactModeCheck.Name = "CompactModeCheck"
        Me.CompactModeCheck.TabIndex = 14
        Me.CompactModeCheck.Text = "SHA-384"
        Me.CompactModeCheck.UseVisualStyleBackColor = True
        '
        'CheckSpellingCheck
        '
        Me.CheckSpellingCheck.AutoSize = True
        Me.CheckSpellingCheck.Location = New System.Drawing.Point(200, 232)
        Me.CheckSpellingCheck.Name = "CheckSpellingCheck"
        Me.CheckSpellingCheck.TabIndex = 15
        Me.CheckSpellingCheck.Text = "SHA-512"
        Me.CheckSpellingCheck.UseVisualStyleBackColor = True
        '
        'ShowLineEndingsCheck
        '
        Me.ShowLineEndingsCheck.AutoSize = True
        Me.ShowLineEndingsCheck.Location = New System.Drawing.Point(392, 64)
        Me.ShowLineEndingsCheck.Name = "ShowLineEndingsCheck"
        Me.ShowLineEndingsCheck.TabIndex = 16
        Me.ShowLineEndingsCheck.Text = "CAST5"
        Me.ShowLineEndingsCheck.UseVisualStyleBackColor = True
        '
        'ShowTooltipsCheck
        '
        Me.ShowTooltipsCheck.AutoSize = True
        Me.ShowTooltipsCheck.Location = New System.Drawing.Point(392, 88)
        Me.ShowTooltipsCheck.Name = "ShowTooltipsCheck"
        Me.ShowTooltipsCheck.TabIndex = 17
        Me.ShowTooltipsCheck.Text = "AES-128"
        Me.ShowTooltipsCheck.UseVisualStyleBackColor = True
        '
        'AutoUpdateCheck
        '
        Me.AutoUpdateCheck.AutoSize = True
        Me.AutoUpdateCheck.Location = New System.Drawing.Point(392, 112)
        Me.AutoUpdateCheck.Name = "AutoUpdateCheck"
        Me.AutoUpdateCheck.TabIndex = 18
        Me.AutoUpdateCheck.Text = "AES-192"
        Me.AutoUpdateCheck.UseVisualStyleBackColor = True
        '
        'ShowHiddenFilesCheck
        '
        Me.ShowHiddenFilesCheck.AutoSize = True
        Me.ShowHiddenFilesCheck.Location = New System.Drawing.Point(392, 136)
        Me.ShowHiddenFilesCheck.Name = "ShowHiddenFilesCheck"
        Me.ShowHiddenFilesCheck.TabIndex = 19
        Me.ShowHiddenFilesCheck.Text = "AES-256"
        Me.ShowHiddenFilesCheck.UseVisualStyleBackColor = True
        '
        'WordWrapCheck
        '
        Me.WordWrapCheck.AutoSize = True
        Me.WordWrapCheck.Location = New System.Drawing.Point(392, 160)
        Me.WordWrapCheck.Name = "WordWrapCheck"
        Me.WordWrapCheck.TabIndex = 20
        Me.WordWrapCheck.Text = "Blowfish"
        Me.WordWrapCheck.UseVisualStyleBackColor = True
        '
        'LineNumbersCheck
        '
        Me.LineNumbersCheck.AutoSize = True
        Me.LineNumbersCheck.Location = New System.Drawing.Point(392, 184)
        Me.LineNumbersCheck.Name = "LineNumbersCheck"
        Me.LineNumbersCheck.TabIndex = 21
        Me.LineNumbersCheck.Text = "Twofish"
        Me.LineNumbersCheck.UseVisualStyleBackColor = True
        '
        'EnableSoundCheck
        '
        Me.EnableSoundCheck.AutoSize = True
        Me.EnableSoundCheck.Location = New System.Drawing.Point(392, 208)
        Me.EnableSoundCheck.Name = "EnableSoundCheck"
        Me.EnableSoundCheck.TabIndex = 22
        Me.EnableSoundCheck.Text = "Triple DES"
        Me.EnableSoundCheck.UseVisualStyleBackColor = True
        '
        'HighlightSyntaxCheck
        '
        Me.HighlightSyntaxCheck.AutoSize = True
        Me.HighlightSyntaxCheck.Location = New System.Drawing.Point(392, 232)
        Me.HighlightSyntaxCheck.Name = "HighlightSyntaxCheck"
        Me.HighlightSyntaxCheck.TabIndex = 23
        Me.HighlightSyntaxCheck.Text = "SAFER"
        Me.HighlightSyntaxCheck.UseVisualStyleBackColor = True
        '
        'BackupOnSaveCheck
        '
        Me.BackupOnSaveCheck.AutoSize = True
        Me.BackupOnSaveCheck.Location = New System.Drawing.Point(392, 256)
        Me.BackupOnSaveCheck.Name = "BackupOnSaveCheck"
        Me.BackupOnSaveCheck.TabIndex = 24
        Me.BackupOnSaveCheck.Text = "DES"
        Me.BackupOnSaveCheck.UseVisualStyleBackColor = True
        '
        'TrimWhitespaceCheck
        '
        Me.TrimWhitespaceCheck.AutoSize = True
        Me.TrimWhitespaceCheck.Location = New System.Drawing.Point(392, 280)
        Me.TrimWhitespaceCheck.Name = "TrimWhitespaceCheck"
        Me.TrimWhitespaceCheck.TabIndex = 25
        Me.TrimWhitespaceCheck.Text = "IDEA"
        Me.TrimWhitespaceCheck.UseVisualStyleBackColor = True
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(12, 515)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.TabIndex = 2
        Me.StatusLabel.Text = "Progress:"
        '
        'ImportProgress
        '
        Me.ImportProgress.Location = New System.Drawing.Point(80, 510)
        Me.ImportProgress.Name = "ImportProgress"
        Me.ImportProgress.Size = New System.Drawing.Size(540, 23)
        Me.ImportProgress.TabIndex = 3
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(640, 508)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(132, 27)
        Me.BrowseButton.TabIndex = 4
        Me.BrowseButton.Text = "&Create key"
        '
        'KeyGenerationForm
        '
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ImportProgress)
        Me.Controls.Add(Me.BrowseButton)
        Me.MainTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.AdvancedTab.ResumeLayout(False)
        Me.AdvancedTab.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
