Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    'The three combos MainForm2 presets on Helpers.DefaultKeyGenerationForm, in the order InitializeControlStates sets them.
    Public ReadOnly Property PrimaryRule() As System.Windows.Forms.ComboBox
        Get
            Return Me.KeyTypeCombo
        End Get
    End Property

    Public ReadOnly Property SecondaryRule() As System.Windows.Forms.ComboBox
        Get
            Return Me.KeySizeCombo
        End Get
    End Property

    Public ReadOnly Property TertiaryRule() As System.Windows.Forms.ComboBox
        Get
            Return Me.CurveCombo
        End Get
    End Property

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent2()
        Me._components = New System.ComponentModel.Container()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.MainTabs = New System.Windows.Forms.TabControl()
        Me.GeneralTab = New System.Windows.Forms.TabPage()
        Me.UserIdGroup = New System.Windows.Forms.GroupBox()
        Me.UserNameLabel = New System.Windows.Forms.Label()
        Me.UserNameBox = New System.Windows.Forms.TextBox()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.PassphraseLabel = New System.Windows.Forms.Label()
        Me.PassphraseBox = New System.Windows.Forms.TextBox()
        Me.HidePassphraseCheck = New System.Windows.Forms.CheckBox()
        Me.StrengthCaptionLabel = New System.Windows.Forms.Label()
        Me.StrengthLabel = New System.Windows.Forms.Label()
        Me.RandomPassphraseLabel = New System.Windows.Forms.Label()
        Me.PassphraseLengthBox = New System.Windows.Forms.TextBox()
        Me.CharactersLabel = New System.Windows.Forms.Label()
        Me.GeneratePassphraseButton = New System.Windows.Forms.Button()
        Me.KeyGroup = New System.Windows.Forms.GroupBox()
        Me.KeyTypeLabel = New System.Windows.Forms.Label()
        Me.KeyTypeCombo = New System.Windows.Forms.ComboBox()
        Me.KeySizeLabel = New System.Windows.Forms.Label()
        Me.KeySizeCombo = New System.Windows.Forms.ComboBox()
        Me.CurveLabel = New System.Windows.Forms.Label()
        Me.CurveCombo = New System.Windows.Forms.ComboBox()
        Me.ExpirationLabel = New System.Windows.Forms.Label()
        Me.NeverExpiresOption = New System.Windows.Forms.RadioButton()
        Me.ExpiresOption = New System.Windows.Forms.RadioButton()
        Me.ExpirationDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.AdvancedTab = New System.Windows.Forms.TabPage()
        Me.PreferredAlgorithmsLabel = New System.Windows.Forms.Label()
        Me.CompressionLabel = New System.Windows.Forms.Label()
        Me.ZipCheck = New System.Windows.Forms.CheckBox()
        Me.ZlibCheck = New System.Windows.Forms.CheckBox()
        Me.Bzip2Check = New System.Windows.Forms.CheckBox()
        Me.UncompressedCheck = New System.Windows.Forms.CheckBox()
        Me.HashLabel = New System.Windows.Forms.Label()
        Me.Md5Check = New System.Windows.Forms.CheckBox()
        Me.Md2Check = New System.Windows.Forms.CheckBox()
        Me.Ripemd160Check = New System.Windows.Forms.CheckBox()
        Me.Sha1Check = New System.Windows.Forms.CheckBox()
        Me.Sha224Check = New System.Windows.Forms.CheckBox()
        Me.Sha256Check = New System.Windows.Forms.CheckBox()
        Me.Sha384Check = New System.Windows.Forms.CheckBox()
        Me.Sha512Check = New System.Windows.Forms.CheckBox()
        Me.CipherLabel = New System.Windows.Forms.Label()
        Me.Cast5Check = New System.Windows.Forms.CheckBox()
        Me.Aes128Check = New System.Windows.Forms.CheckBox()
        Me.Aes192Check = New System.Windows.Forms.CheckBox()
        Me.Aes256Check = New System.Windows.Forms.CheckBox()
        Me.BlowfishCheck = New System.Windows.Forms.CheckBox()
        Me.TwofishCheck = New System.Windows.Forms.CheckBox()
        Me.TripleDesCheck = New System.Windows.Forms.CheckBox()
        Me.SaferCheck = New System.Windows.Forms.CheckBox()
        Me.DesCheck = New System.Windows.Forms.CheckBox()
        Me.IdeaCheck = New System.Windows.Forms.CheckBox()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.GenerationProgress = New System.Windows.Forms.ProgressBar()
        Me.CreateKeyButton = New System.Windows.Forms.Button()
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me._components)
        Me.HelpTips = New System.Windows.Forms.ToolTip(Me._components)
        Me.MainTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.UserIdGroup.SuspendLayout()
        Me.KeyGroup.SuspendLayout()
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
        Me.GeneralTab.Controls.Add(Me.UserIdGroup)
        Me.GeneralTab.Controls.Add(Me.KeyGroup)
        Me.GeneralTab.BackColor = System.Drawing.Color.Black
        Me.GeneralTab.Location = New System.Drawing.Point(4, 22)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Size = New System.Drawing.Size(752, 440)
        Me.GeneralTab.TabIndex = 0
        Me.GeneralTab.Text = "General"
        '
        'UserIdGroup
        '
        Me.UserIdGroup.Controls.Add(Me.UserNameLabel)
        Me.UserIdGroup.Controls.Add(Me.UserNameBox)
        Me.UserIdGroup.Controls.Add(Me.EmailLabel)
        Me.UserIdGroup.Controls.Add(Me.EmailBox)
        Me.UserIdGroup.Controls.Add(Me.PassphraseLabel)
        Me.UserIdGroup.Controls.Add(Me.PassphraseBox)
        Me.UserIdGroup.Controls.Add(Me.HidePassphraseCheck)
        Me.UserIdGroup.Controls.Add(Me.StrengthCaptionLabel)
        Me.UserIdGroup.Controls.Add(Me.StrengthLabel)
        Me.UserIdGroup.Controls.Add(Me.RandomPassphraseLabel)
        Me.UserIdGroup.Controls.Add(Me.PassphraseLengthBox)
        Me.UserIdGroup.Controls.Add(Me.CharactersLabel)
        Me.UserIdGroup.Controls.Add(Me.GeneratePassphraseButton)
        Me.UserIdGroup.Location = New System.Drawing.Point(8, 8)
        Me.UserIdGroup.Name = "UserIdGroup"
        Me.UserIdGroup.Size = New System.Drawing.Size(736, 200)
        Me.UserIdGroup.TabIndex = 0
        Me.UserIdGroup.TabStop = False
        Me.UserIdGroup.Text = "User ID and passphrase"
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.Location = New System.Drawing.Point(16, 30)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.TabIndex = 0
        Me.UserNameLabel.Text = "Name:"
        '
        'UserNameBox
        '
        Me.UserNameBox.Location = New System.Drawing.Point(160, 27)
        Me.UserNameBox.Name = "UserNameBox"
        Me.UserNameBox.Size = New System.Drawing.Size(300, 20)
        Me.UserNameBox.TabIndex = 1
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Location = New System.Drawing.Point(16, 62)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.TabIndex = 2
        Me.EmailLabel.Text = "E-mail:"
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(160, 59)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(300, 20)
        Me.EmailBox.TabIndex = 3
        '
        'PassphraseLabel
        '
        Me.PassphraseLabel.AutoSize = True
        Me.PassphraseLabel.Location = New System.Drawing.Point(16, 94)
        Me.PassphraseLabel.Name = "PassphraseLabel"
        Me.PassphraseLabel.TabIndex = 4
        Me.PassphraseLabel.Text = "Passphrase:"
        '
        'PassphraseBox
        '
        Me.PassphraseBox.Location = New System.Drawing.Point(160, 91)
        Me.PassphraseBox.Name = "PassphraseBox"
        Me.PassphraseBox.Size = New System.Drawing.Size(300, 20)
        Me.PassphraseBox.TabIndex = 5
        '
        'HidePassphraseCheck
        '
        Me.HidePassphraseCheck.AutoSize = True
        Me.HidePassphraseCheck.Location = New System.Drawing.Point(480, 93)
        Me.HidePassphraseCheck.Name = "HidePassphraseCheck"
        Me.HidePassphraseCheck.TabIndex = 6
        Me.HidePassphraseCheck.Text = "Hide passphrase"
        Me.HidePassphraseCheck.UseVisualStyleBackColor = True
        '
        'StrengthCaptionLabel
        '
        Me.StrengthCaptionLabel.AutoSize = True
        Me.StrengthCaptionLabel.Location = New System.Drawing.Point(16, 126)
        Me.StrengthCaptionLabel.Name = "StrengthCaptionLabel"
        Me.StrengthCaptionLabel.TabIndex = 7
        Me.StrengthCaptionLabel.Text = "Strength:"
        '
        'StrengthLabel
        '
        Me.StrengthLabel.Location = New System.Drawing.Point(160, 123)
        Me.StrengthLabel.Name = "StrengthLabel"
        Me.StrengthLabel.Size = New System.Drawing.Size(300, 20)
        Me.StrengthLabel.TabIndex = 8
        '
        'RandomPassphraseLabel
        '
        Me.RandomPassphraseLabel.AutoSize = True
        Me.RandomPassphraseLabel.Location = New System.Drawing.Point(16, 162)
        Me.RandomPassphraseLabel.Name = "RandomPassphraseLabel"
        Me.RandomPassphraseLabel.TabIndex = 9
        Me.RandomPassphraseLabel.Text = "Random passphrase:"
        '
        'PassphraseLengthBox
        '
        Me.PassphraseLengthBox.Location = New System.Drawing.Point(160, 159)
        Me.PassphraseLengthBox.Name = "PassphraseLengthBox"
        Me.PassphraseLengthBox.Size = New System.Drawing.Size(60, 20)
        Me.PassphraseLengthBox.TabIndex = 10
        '
        'CharactersLabel
        '
        Me.CharactersLabel.AutoSize = True
        Me.CharactersLabel.Location = New System.Drawing.Point(226, 162)
        Me.CharactersLabel.Name = "CharactersLabel"
        Me.CharactersLabel.TabIndex = 11
        Me.CharactersLabel.Text = "characters"
        '
        'GeneratePassphraseButton
        '
        Me.GeneratePassphraseButton.Location = New System.Drawing.Point(320, 156)
        Me.GeneratePassphraseButton.Name = "GeneratePassphraseButton"
        Me.GeneratePassphraseButton.Size = New System.Drawing.Size(140, 25)
        Me.GeneratePassphraseButton.TabIndex = 12
        Me.GeneratePassphraseButton.Text = "&Generate"
        '
        'KeyGroup
        '
        Me.KeyGroup.Controls.Add(Me.KeyTypeLabel)
        Me.KeyGroup.Controls.Add(Me.KeyTypeCombo)
        Me.KeyGroup.Controls.Add(Me.KeySizeLabel)
        Me.KeyGroup.Controls.Add(Me.KeySizeCombo)
        Me.KeyGroup.Controls.Add(Me.CurveLabel)
        Me.KeyGroup.Controls.Add(Me.CurveCombo)
        Me.KeyGroup.Controls.Add(Me.ExpirationLabel)
        Me.KeyGroup.Controls.Add(Me.NeverExpiresOption)
        Me.KeyGroup.Controls.Add(Me.ExpiresOption)
        Me.KeyGroup.Controls.Add(Me.ExpirationDatePicker)
        Me.KeyGroup.Location = New System.Drawing.Point(8, 216)
        Me.KeyGroup.Name = "KeyGroup"
        Me.KeyGroup.Size = New System.Drawing.Size(736, 200)
        Me.KeyGroup.TabIndex = 1
        Me.KeyGroup.TabStop = False
        Me.KeyGroup.Text = "Key"
        '
        'KeyTypeLabel
        '
        Me.KeyTypeLabel.AutoSize = True
        Me.KeyTypeLabel.Location = New System.Drawing.Point(16, 30)
        Me.KeyTypeLabel.Name = "KeyTypeLabel"
        Me.KeyTypeLabel.TabIndex = 0
        Me.KeyTypeLabel.Text = "Key type:"
        '
        'KeyTypeCombo
        '
        Me.KeyTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KeyTypeCombo.Items.AddRange([Enum].GetNames(GetType(DidiSoft.Pgp.KeyAlgorithm)))
        Me.KeyTypeCombo.Location = New System.Drawing.Point(160, 27)
        Me.KeyTypeCombo.Name = "KeyTypeCombo"
        Me.KeyTypeCombo.Size = New System.Drawing.Size(200, 21)
        Me.KeyTypeCombo.TabIndex = 1
        '
        'KeySizeLabel
        '
        Me.KeySizeLabel.AutoSize = True
        Me.KeySizeLabel.Location = New System.Drawing.Point(16, 62)
        Me.KeySizeLabel.Name = "KeySizeLabel"
        Me.KeySizeLabel.TabIndex = 2
        Me.KeySizeLabel.Text = "Key size:"
        '
        'KeySizeCombo
        '
        Me.KeySizeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KeySizeCombo.Items.AddRange(New Object() {"1024", "2048", "3072", "4096"})
        Me.KeySizeCombo.Location = New System.Drawing.Point(160, 59)
        Me.KeySizeCombo.Name = "KeySizeCombo"
        Me.KeySizeCombo.Size = New System.Drawing.Size(200, 21)
        Me.KeySizeCombo.TabIndex = 3
        '
        'CurveLabel
        '
        Me.CurveLabel.AutoSize = True
        Me.CurveLabel.Location = New System.Drawing.Point(16, 94)
        Me.CurveLabel.Name = "CurveLabel"
        Me.CurveLabel.TabIndex = 4
        Me.CurveLabel.Text = "Curve:"
        '
        'CurveCombo
        '
        Me.CurveCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CurveCombo.Items.AddRange([Enum].GetNames(GetType(DidiSoft.Pgp.EcCurve)))
        Me.CurveCombo.Location = New System.Drawing.Point(160, 91)
        Me.CurveCombo.Name = "CurveCombo"
        Me.CurveCombo.Size = New System.Drawing.Size(200, 21)
        Me.CurveCombo.TabIndex = 5
        '
        'ExpirationLabel
        '
        Me.ExpirationLabel.AutoSize = True
        Me.ExpirationLabel.Location = New System.Drawing.Point(16, 130)
        Me.ExpirationLabel.Name = "ExpirationLabel"
        Me.ExpirationLabel.TabIndex = 6
        Me.ExpirationLabel.Text = "Expiration:"
        '
        'NeverExpiresOption
        '
        Me.NeverExpiresOption.AutoSize = True
        Me.NeverExpiresOption.Checked = True
        Me.NeverExpiresOption.Location = New System.Drawing.Point(160, 128)
        Me.NeverExpiresOption.Name = "NeverExpiresOption"
        Me.NeverExpiresOption.TabIndex = 7
        Me.NeverExpiresOption.TabStop = True
        Me.NeverExpiresOption.Text = "Never"
        Me.NeverExpiresOption.UseVisualStyleBackColor = True
        '
        'ExpiresOption
        '
        Me.ExpiresOption.AutoSize = True
        Me.ExpiresOption.Location = New System.Drawing.Point(160, 158)
        Me.ExpiresOption.Name = "ExpiresOption"
        Me.ExpiresOption.TabIndex = 8
        Me.ExpiresOption.Text = "Expires on:"
        Me.ExpiresOption.UseVisualStyleBackColor = True
        '
        'ExpirationDatePicker
        '
        Me.ExpirationDatePicker.Location = New System.Drawing.Point(260, 156)
        Me.ExpirationDatePicker.Name = "ExpirationDatePicker"
        Me.ExpirationDatePicker.Size = New System.Drawing.Size(240, 20)
        Me.ExpirationDatePicker.TabIndex = 9
        '
        'AdvancedTab
        '
        Me.AdvancedTab.Controls.Add(Me.PreferredAlgorithmsLabel)
        Me.AdvancedTab.Controls.Add(Me.CompressionLabel)
        Me.AdvancedTab.Controls.Add(Me.HashLabel)
        Me.AdvancedTab.Controls.Add(Me.CipherLabel)
        Me.AdvancedTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.ZipCheck, Me.ZlibCheck, Me.Bzip2Check, Me.UncompressedCheck, Me.Md5Check, Me.Md2Check, Me.Ripemd160Check, Me.Sha1Check, Me.Sha224Check, Me.Sha256Check, Me.Sha384Check, Me.Sha512Check, Me.Cast5Check, Me.Aes128Check, Me.Aes192Check, Me.Aes256Check, Me.BlowfishCheck, Me.TwofishCheck, Me.TripleDesCheck, Me.SaferCheck, Me.DesCheck, Me.IdeaCheck})
        Me.AdvancedTab.BackColor = System.Drawing.Color.Black
        Me.AdvancedTab.Location = New System.Drawing.Point(4, 22)
        Me.AdvancedTab.Name = "AdvancedTab"
        Me.AdvancedTab.Size = New System.Drawing.Size(752, 440)
        Me.AdvancedTab.TabIndex = 1
        Me.AdvancedTab.Text = "Advanced"
        '
        'PreferredAlgorithmsLabel
        '
        Me.PreferredAlgorithmsLabel.AutoSize = True
        Me.PreferredAlgorithmsLabel.Location = New System.Drawing.Point(8, 8)
        Me.PreferredAlgorithmsLabel.Name = "PreferredAlgorithmsLabel"
        Me.PreferredAlgorithmsLabel.TabIndex = 0
        Me.PreferredAlgorithmsLabel.Text = "Preferred algorithms of the new key:"
        '
        'CompressionLabel
        '
        Me.CompressionLabel.AutoSize = True
        Me.CompressionLabel.Location = New System.Drawing.Point(8, 40)
        Me.CompressionLabel.Name = "CompressionLabel"
        Me.CompressionLabel.TabIndex = 1
        Me.CompressionLabel.Text = "Compression"
        '
        'HashLabel
        '
        Me.HashLabel.AutoSize = True
        Me.HashLabel.Location = New System.Drawing.Point(200, 40)
        Me.HashLabel.Name = "HashLabel"
        Me.HashLabel.TabIndex = 2
        Me.HashLabel.Text = "Hash"
        '
        'CipherLabel
        '
        Me.CipherLabel.AutoSize = True
        Me.CipherLabel.Location = New System.Drawing.Point(392, 40)
        Me.CipherLabel.Name = "CipherLabel"
        Me.CipherLabel.TabIndex = 3
        Me.CipherLabel.Text = "Cipher"
        '
        'ZipCheck
        '
        Me.ZipCheck.AutoSize = True
        Me.ZipCheck.Location = New System.Drawing.Point(8, 64)
        Me.ZipCheck.Name = "ZipCheck"
        Me.ZipCheck.TabIndex = 4
        Me.ZipCheck.Text = "ZIP"
        Me.ZipCheck.UseVisualStyleBackColor = True
        '
        'ZlibCheck
        '
        Me.ZlibCheck.AutoSize = True
        Me.ZlibCheck.Location = New System.Drawing.Point(8, 88)
        Me.ZlibCheck.Name = "ZlibCheck"
        Me.ZlibCheck.TabIndex = 5
        Me.ZlibCheck.Text = "ZLIB"
        Me.ZlibCheck.UseVisualStyleBackColor = True
        '
        'Bzip2Check
        '
        Me.Bzip2Check.AutoSize = True
        Me.Bzip2Check.Location = New System.Drawing.Point(8, 112)
        Me.Bzip2Check.Name = "Bzip2Check"
        Me.Bzip2Check.TabIndex = 6
        Me.Bzip2Check.Text = "BZIP2"
        Me.Bzip2Check.UseVisualStyleBackColor = True
        '
        'UncompressedCheck
        '
        Me.UncompressedCheck.AutoSize = True
        Me.UncompressedCheck.Location = New System.Drawing.Point(8, 136)
        Me.UncompressedCheck.Name = "UncompressedCheck"
        Me.UncompressedCheck.TabIndex = 7
        Me.UncompressedCheck.Text = "Uncompressed"
        Me.UncompressedCheck.UseVisualStyleBackColor = True
        '
        'Md5Check
        '
        Me.Md5Check.AutoSize = True
        Me.Md5Check.Location = New System.Drawing.Point(200, 64)
        Me.Md5Check.Name = "Md5Check"
        Me.Md5Check.TabIndex = 8
        Me.Md5Check.Text = "MD5"
        Me.Md5Check.UseVisualStyleBackColor = True
        '
        'Md2Check
        '
        Me.Md2Check.AutoSize = True
        Me.Md2Check.Location = New System.Drawing.Point(200, 88)
        Me.Md2Check.Name = "Md2Check"
        Me.Md2Check.TabIndex = 9
        Me.Md2Check.Text = "MD2"
        Me.Md2Check.UseVisualStyleBackColor = True
        '
        'Ripemd160Check
        '
        Me.Ripemd160Check.AutoSize = True
        Me.Ripemd160Check.Location = New System.Drawing.Point(200, 112)
        Me.Ripemd160Check.Name = "Ripemd160Check"
        Me.Ripemd160Check.TabIndex = 10
        Me.Ripemd160Check.Text = "RIPEMD-160"
        Me.Ripemd160Check.UseVisualStyleBackColor = True
        '
        'Sha1Check
        '
        Me.Sha1Check.AutoSize = True
        Me.Sha1Check.Location = New System.Drawing.Point(200, 136)
        Me.Sha1Check.Name = "Sha1Check"
        Me.Sha1Check.TabIndex = 11
        Me.Sha1Check.Text = "SHA-1"
        Me.Sha1Check.UseVisualStyleBackColor = True
        '
        'Sha224Check
        '
        Me.Sha224Check.AutoSize = True
        Me.Sha224Check.Location = New System.Drawing.Point(200, 160)
        Me.Sha224Check.Name = "Sha224Check"
        Me.Sha224Check.TabIndex = 12
        Me.Sha224Check.Text = "SHA-224"
        Me.Sha224Check.UseVisualStyleBackColor = True
        '
        'Sha256Check
        '
        Me.Sha256Check.AutoSize = True
        Me.Sha256Check.Location = New System.Drawing.Point(200, 184)
        Me.Sha256Check.Name = "Sha256Check"
        Me.Sha256Check.TabIndex = 13
        Me.Sha256Check.Text = "SHA-256"
        Me.Sha256Check.UseVisualStyleBackColor = True
        '
        'Sha384Check
        '
        Me.Sha384Check.AutoSize = True
        Me.Sha384Check.Location = New System.Drawing.Point(200, 208)
        Me.Sha384Check.Name = "Sha384Check"
        Me.Sha384Check.TabIndex = 14
        Me.Sha384Check.Text = "SHA-384"
        Me.Sha384Check.UseVisualStyleBackColor = True
        '
        'Sha512Check
        '
        Me.Sha512Check.AutoSize = True
        Me.Sha512Check.Location = New System.Drawing.Point(200, 232)
        Me.Sha512Check.Name = "Sha512Check"
        Me.Sha512Check.TabIndex = 15
        Me.Sha512Check.Text = "SHA-512"
        Me.Sha512Check.UseVisualStyleBackColor = True
        '
        'Cast5Check
        '
        Me.Cast5Check.AutoSize = True
        Me.Cast5Check.Location = New System.Drawing.Point(392, 64)
        Me.Cast5Check.Name = "Cast5Check"
        Me.Cast5Check.TabIndex = 16
        Me.Cast5Check.Text = "CAST5"
        Me.Cast5Check.UseVisualStyleBackColor = True
        '
        'Aes128Check
        '
        Me.Aes128Check.AutoSize = True
        Me.Aes128Check.Location = New System.Drawing.Point(392, 88)
        Me.Aes128Check.Name = "Aes128Check"
        Me.Aes128Check.TabIndex = 17
        Me.Aes128Check.Text = "AES-128"
        Me.Aes128Check.UseVisualStyleBackColor = True
        '
        'Aes192Check
        '
        Me.Aes192Check.AutoSize = True
        Me.Aes192Check.Location = New System.Drawing.Point(392, 112)
        Me.Aes192Check.Name = "Aes192Check"
        Me.Aes192Check.TabIndex = 18
        Me.Aes192Check.Text = "AES-192"
        Me.Aes192Check.UseVisualStyleBackColor = True
        '
        'Aes256Check
        '
        Me.Aes256Check.AutoSize = True
        Me.Aes256Check.Location = New System.Drawing.Point(392, 136)
        Me.Aes256Check.Name = "Aes256Check"
        Me.Aes256Check.TabIndex = 19
        Me.Aes256Check.Text = "AES-256"
        Me.Aes256Check.UseVisualStyleBackColor = True
        '
        'BlowfishCheck
        '
        Me.BlowfishCheck.AutoSize = True
        Me.BlowfishCheck.Location = New System.Drawing.Point(392, 160)
        Me.BlowfishCheck.Name = "BlowfishCheck"
        Me.BlowfishCheck.TabIndex = 20
        Me.BlowfishCheck.Text = "Blowfish"
        Me.BlowfishCheck.UseVisualStyleBackColor = True
        '
        'TwofishCheck
        '
        Me.TwofishCheck.AutoSize = True
        Me.TwofishCheck.Location = New System.Drawing.Point(392, 184)
        Me.TwofishCheck.Name = "TwofishCheck"
        Me.TwofishCheck.TabIndex = 21
        Me.TwofishCheck.Text = "Twofish"
        Me.TwofishCheck.UseVisualStyleBackColor = True
        '
        'TripleDesCheck
        '
        Me.TripleDesCheck.AutoSize = True
        Me.TripleDesCheck.Location = New System.Drawing.Point(392, 208)
        Me.TripleDesCheck.Name = "TripleDesCheck"
        Me.TripleDesCheck.TabIndex = 22
        Me.TripleDesCheck.Text = "Triple DES"
        Me.TripleDesCheck.UseVisualStyleBackColor = True
        '
        'SaferCheck
        '
        Me.SaferCheck.AutoSize = True
        Me.SaferCheck.Location = New System.Drawing.Point(392, 232)
        Me.SaferCheck.Name = "SaferCheck"
        Me.SaferCheck.TabIndex = 23
        Me.SaferCheck.Text = "SAFER"
        Me.SaferCheck.UseVisualStyleBackColor = True
        '
        'DesCheck
        '
        Me.DesCheck.AutoSize = True
        Me.DesCheck.Location = New System.Drawing.Point(392, 256)
        Me.DesCheck.Name = "DesCheck"
        Me.DesCheck.TabIndex = 24
        Me.DesCheck.Text = "DES"
        Me.DesCheck.UseVisualStyleBackColor = True
        '
        'IdeaCheck
        '
        Me.IdeaCheck.AutoSize = True
        Me.IdeaCheck.Location = New System.Drawing.Point(392, 280)
        Me.IdeaCheck.Name = "IdeaCheck"
        Me.IdeaCheck.TabIndex = 25
        Me.IdeaCheck.Text = "IDEA"
        Me.IdeaCheck.UseVisualStyleBackColor = True
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.Location = New System.Drawing.Point(12, 515)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.TabIndex = 2
        Me.ProgressLabel.Text = "Progress:"
        '
        'GenerationProgress
        '
        Me.GenerationProgress.Location = New System.Drawing.Point(80, 510)
        Me.GenerationProgress.Name = "GenerationProgress"
        Me.GenerationProgress.Size = New System.Drawing.Size(540, 23)
        Me.GenerationProgress.TabIndex = 3
        '
        'CreateKeyButton
        '
        Me.CreateKeyButton.Location = New System.Drawing.Point(640, 508)
        Me.CreateKeyButton.Name = "CreateKeyButton"
        Me.CreateKeyButton.Size = New System.Drawing.Size(132, 27)
        Me.CreateKeyButton.TabIndex = 4
        Me.CreateKeyButton.Text = "&Create key"
        '
        'KeyGenerationForm
        '
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.ProgressLabel)
        Me.Controls.Add(Me.GenerationProgress)
        Me.Controls.Add(Me.CreateKeyButton)
        Me.MainTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.UserIdGroup.ResumeLayout(False)
        Me.UserIdGroup.PerformLayout()
        Me.KeyGroup.ResumeLayout(False)
        Me.KeyGroup.PerformLayout()
        Me.AdvancedTab.ResumeLayout(False)
        Me.AdvancedTab.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
