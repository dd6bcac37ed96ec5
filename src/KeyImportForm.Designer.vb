Imports Microsoft.VisualBasic.CompilerServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class KeyImportForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyImportForm))
        Me.ImportTabControl = New System.Windows.Forms.TabControl()
        Me.ImportKeysTab = New System.Windows.Forms.TabPage()
        Me.PgpBlockCheckBox = New System.Windows.Forms.CheckBox()
        Me.ImportStringLabel = New System.Windows.Forms.Label()
        Me.ImportStringTextBox = New System.Windows.Forms.TextBox()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.KeyStatusLabel = New System.Windows.Forms.Label()
        Me.KeyCountLabel = New System.Windows.Forms.Label()
        Me.PassphraseLabel = New System.Windows.Forms.Label()
        Me.KeyIdLabel = New System.Windows.Forms.Label()
        Me.ImportKeyButton = New System.Windows.Forms.Button()
        Me.KeypairRadioButton = New System.Windows.Forms.RadioButton()
        Me.LocateKeysButton = New System.Windows.Forms.Button()
        Me.PrivateKeyRadioButton = New System.Windows.Forms.RadioButton()
        Me.ImportPgpTextBox = New System.Windows.Forms.TextBox()
        Me.PublicKeyRadioButton = New System.Windows.Forms.RadioButton()
        Me.ImportWarningLabel = New System.Windows.Forms.Label()
        Me.InfoToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImportTabControl.SuspendLayout()
        Me.ImportKeysTab.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImportTabControl
        '
        Me.ImportTabControl.Controls.Add(Me.ImportKeysTab)
        Me.ImportTabControl.Location = New System.Drawing.Point(2, 2)
        Me.ImportTabControl.Name = "ImportTabControl"
        Me.ImportTabControl.SelectedIndex = 0
        Me.ImportTabControl.Size = New System.Drawing.Size(690, 389)
        Me.ImportTabControl.TabIndex = 0
        '
        'ImportKeysTab
        '
        Me.ImportKeysTab.Controls.Add(Me.PgpBlockCheckBox)
        Me.ImportKeysTab.Controls.Add(Me.ImportStringLabel)
        Me.ImportKeysTab.Controls.Add(Me.ImportStringTextBox)
        Me.ImportKeysTab.Controls.Add(Me.OptionsGroupBox)
        Me.ImportKeysTab.Location = New System.Drawing.Point(4, 22)
        Me.ImportKeysTab.Name = "ImportKeysTab"
        Me.ImportKeysTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ImportKeysTab.Size = New System.Drawing.Size(682, 363)
        Me.ImportKeysTab.TabIndex = 0
        Me.ImportKeysTab.Text = "Import Keys"
        Me.ImportKeysTab.UseVisualStyleBackColor = True
        '
        'PgpBlockCheckBox
        '
        Me.PgpBlockCheckBox.AutoSize = True
        Me.PgpBlockCheckBox.Location = New System.Drawing.Point(12, 8)
        Me.PgpBlockCheckBox.Name = "PgpBlockCheckBox"
        Me.PgpBlockCheckBox.Size = New System.Drawing.Size(174, 17)
        Me.PgpBlockCheckBox.TabIndex = 10
        Me.PgpBlockCheckBox.Tag = ""
        Me.PgpBlockCheckBox.Text = "Import PGP Key data From File"
        Me.InfoToolTip.SetToolTip(Me.PgpBlockCheckBox, "Choose how the PGP key data is imported")
        Me.PgpBlockCheckBox.UseVisualStyleBackColor = True
        '
        'ImportStringLabel
        '
        Me.ImportStringLabel.AutoSize = True
        Me.ImportStringLabel.Location = New System.Drawing.Point(12, 68)
        Me.ImportStringLabel.Name = "ImportStringLabel"
        Me.ImportStringLabel.Size = New System.Drawing.Size(195, 13)
        Me.ImportStringLabel.TabIndex = 7
        Me.ImportStringLabel.Text = "Paste the PGP  key Import String"
        '
        'ImportStringTextBox
        '
        Me.ImportStringTextBox.BackColor = System.Drawing.Color.White
        Me.ImportStringTextBox.Location = New System.Drawing.Point(0, 86)
        Me.ImportStringTextBox.Multiline = True
        Me.ImportStringTextBox.Name = "ImportStringTextBox"
        Me.ImportStringTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ImportStringTextBox.Size = New System.Drawing.Size(663, 52)
        Me.ImportStringTextBox.TabIndex = 8
        Me.InfoToolTip.SetToolTip(Me.ImportStringTextBox, "Paste the PGP key import string here")
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.KeyStatusLabel)
        Me.OptionsGroupBox.Controls.Add(Me.KeyCountLabel)
        Me.OptionsGroupBox.Controls.Add(Me.PassphraseLabel)
        Me.OptionsGroupBox.Controls.Add(Me.KeyIdLabel)
        Me.OptionsGroupBox.Controls.Add(Me.ImportKeyButton)
        Me.OptionsGroupBox.Controls.Add(Me.KeypairRadioButton)
        Me.OptionsGroupBox.Controls.Add(Me.LocateKeysButton)
        Me.OptionsGroupBox.Controls.Add(Me.PrivateKeyRadioButton)
        Me.OptionsGroupBox.Controls.Add(Me.ImportPgpTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.PublicKeyRadioButton)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(0, 143)
        Me.OptionsGroupBox.Name = "OptionsGroupBox"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(663, 210)
        Me.OptionsGroupBox.TabIndex = 9
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Notes"
        '
        'KeyStatusLabel
        '
        Me.KeyStatusLabel.AutoSize = True
        Me.KeyStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyStatusLabel.Location = New System.Drawing.Point(6, 54)
        Me.KeyStatusLabel.Name = "KeyStatusLabel"
        Me.KeyStatusLabel.Size = New System.Drawing.Size(633, 13)
        Me.KeyStatusLabel.TabIndex = 6
        Me.KeyStatusLabel.Text = "Please note when importing Private keys and Public key the Import will use the sa" & _
            "me Password for the Private keys (set this Password in the Import Private key se" & _
            "ction"
        '
        'KeyCountLabel
        '
        Me.KeyCountLabel.AutoSize = True
        Me.KeyCountLabel.Location = New System.Drawing.Point(6, 41)
        Me.KeyCountLabel.Name = "KeyCountLabel"
        Me.KeyCountLabel.Size = New System.Drawing.Size(163, 13)
        Me.KeyCountLabel.TabIndex = 5
        Me.KeyCountLabel.Text = "Import Keys pairs requires is a zip"
        '
        'PassphraseLabel
        '
        Me.PassphraseLabel.AutoSize = True
        Me.PassphraseLabel.Location = New System.Drawing.Point(6, 28)
        Me.PassphraseLabel.Name = "PassphraseLabel"
        Me.PassphraseLabel.Size = New System.Drawing.Size(441, 13)
        Me.PassphraseLabel.TabIndex = 4
        Me.PassphraseLabel.Text = "Require that you enter the Password that was used to encrypt the PGP private keys" & _
            " (Set this in Import PGP Keys dialogue)"
        '
        'KeyIdLabel
        '
        Me.KeyIdLabel.AutoSize = True
        Me.KeyIdLabel.Location = New System.Drawing.Point(6, 15)
        Me.KeyIdLabel.Name = "KeyIdLabel"
        Me.KeyIdLabel.Size = New System.Drawing.Size(232, 13)
        Me.KeyIdLabel.TabIndex = 3
        Me.KeyIdLabel.Text = "Importing Private keys has two methods available."
        '
        'ImportKeyButton
        '
        Me.ImportKeyButton.Location = New System.Drawing.Point(83, 140)
        Me.ImportKeyButton.Name = "ImportKeyButton"
        Me.ImportKeyButton.Size = New System.Drawing.Size(96, 43)
        Me.ImportKeyButton.TabIndex = 6
        Me.ImportKeyButton.Text = "Import"
        Me.InfoToolTip.SetToolTip(Me.ImportKeyButton, "Import the key into the keystore")
        Me.ImportKeyButton.UseVisualStyleBackColor = True
        '
        'KeypairRadioButton
        '
        Me.KeypairRadioButton.AutoSize = True
        Me.KeypairRadioButton.Location = New System.Drawing.Point(439, 80)
        Me.KeypairRadioButton.Name = "KeypairRadioButton"
        Me.KeypairRadioButton.Size = New System.Drawing.Size(108, 17)
        Me.KeypairRadioButton.TabIndex = 14
        Me.KeypairRadioButton.TabStop = True
        Me.KeypairRadioButton.Text = "Import Keys Pair"
        Me.KeypairRadioButton.UseVisualStyleBackColor = True
        '
        'LocateKeysButton
        '
        Me.LocateKeysButton.Location = New System.Drawing.Point(6, 140)
        Me.LocateKeysButton.Name = "LocateKeysButton"
        Me.LocateKeysButton.Size = New System.Drawing.Size(71, 42)
        Me.LocateKeysButton.TabIndex = 1
        Me.LocateKeysButton.Text = "Locate..."
        Me.InfoToolTip.SetToolTip(Me.LocateKeysButton, "Locate the key file to import")
        Me.LocateKeysButton.UseVisualStyleBackColor = True
        '
        'PrivateKeyRadioButton
        '
        Me.PrivateKeyRadioButton.AutoSize = True
        Me.PrivateKeyRadioButton.Location = New System.Drawing.Point(235, 80)
        Me.PrivateKeyRadioButton.Name = "PrivateKeyRadioButton"
        Me.PrivateKeyRadioButton.Size = New System.Drawing.Size(120, 17)
        Me.PrivateKeyRadioButton.TabIndex = 13
        Me.PrivateKeyRadioButton.TabStop = True
        Me.PrivateKeyRadioButton.Text = "Import Private Keys"
        Me.PrivateKeyRadioButton.UseVisualStyleBackColor = True
        '
        'ImportPgpTextBox
        '
        Me.ImportPgpTextBox.Location = New System.Drawing.Point(6, 108)
        Me.ImportPgpTextBox.Name = "ImportPgpTextBox"
        Me.ImportPgpTextBox.Size = New System.Drawing.Size(651, 20)
        Me.ImportPgpTextBox.TabIndex = 2
        '
        'PublicKeyRadioButton
        '
        Me.PublicKeyRadioButton.AutoSize = True
        Me.PublicKeyRadioButton.Location = New System.Drawing.Point(41, 80)
        Me.PublicKeyRadioButton.Name = "PublicKeyRadioButton"
        Me.PublicKeyRadioButton.Size = New System.Drawing.Size(127, 17)
        Me.PublicKeyRadioButton.TabIndex = 12
        Me.PublicKeyRadioButton.TabStop = True
        Me.PublicKeyRadioButton.Text = "Import Public Keys"
        Me.PublicKeyRadioButton.UseVisualStyleBackColor = True
        '
        'ImportWarningLabel
        '
        Me.ImportWarningLabel.AutoSize = True
        Me.ImportWarningLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportWarningLabel.Location = New System.Drawing.Point(12, 400)
        Me.ImportWarningLabel.Name = "ImportWarningLabel"
        Me.ImportWarningLabel.Size = New System.Drawing.Size(34, 13)
        Me.ImportWarningLabel.TabIndex = 11
        Me.ImportWarningLabel.Text = "Note:"
        '
        'InfoToolTip
        '
        Me.InfoToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'KeyImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.ImportWarningLabel)
        Me.Controls.Add(Me.ImportTabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KeyImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Keys"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ImportTabControl.ResumeLayout(False)
        Me.ImportKeysTab.ResumeLayout(False)
        Me.ImportKeysTab.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImportTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ImportKeysTab As System.Windows.Forms.TabPage
    Friend WithEvents KeypairRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PrivateKeyRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PublicKeyRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ImportWarningLabel As System.Windows.Forms.Label
    Friend WithEvents PgpBlockCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ImportStringLabel As System.Windows.Forms.Label
    Friend WithEvents ImportStringTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ImportKeyButton As System.Windows.Forms.Button
    Friend WithEvents ImportPgpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LocateKeysButton As System.Windows.Forms.Button
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents KeyStatusLabel As System.Windows.Forms.Label
    Friend WithEvents KeyCountLabel As System.Windows.Forms.Label
    Friend WithEvents PassphraseLabel As System.Windows.Forms.Label
    Friend WithEvents KeyIdLabel As System.Windows.Forms.Label
    Friend WithEvents InfoToolTip As System.Windows.Forms.ToolTip
End Class
