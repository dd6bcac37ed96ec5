<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgpKeyExportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgpKeyExportForm))
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.ExportKeysTabPage = New System.Windows.Forms.TabPage()
        Me.PgpBlockCheckBox = New System.Windows.Forms.CheckBox()
        Me.PassphraseLabel = New System.Windows.Forms.Label()
        Me.DisplayTextBox = New System.Windows.Forms.TextBox()
        Me.DisplayLabel = New System.Windows.Forms.Label()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.CommentLabel = New System.Windows.Forms.Label()
        Me.CommentTextBox = New System.Windows.Forms.TextBox()
        Me.GetIdButton = New System.Windows.Forms.Button()
        Me.ExportKeysButton = New System.Windows.Forms.Button()
        Me.ArmorCheckBox = New System.Windows.Forms.CheckBox()
        Me.KeyIdTextBox = New System.Windows.Forms.TextBox()
        Me.KeyLabel = New System.Windows.Forms.Label()
        Me.LoadButton = New System.Windows.Forms.Button()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.ExportToTextBox = New System.Windows.Forms.TextBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.ExportFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.OptionsLabel = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainTabControl.SuspendLayout()
        Me.ExportKeysTabPage.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.ExportKeysTabPage)
        Me.MainTabControl.Location = New System.Drawing.Point(-1, 0)
        Me.MainTabControl.Name = "TabControl1"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(462, 345)
        Me.MainTabControl.TabIndex = 33
        '
        'ExportKeysTabPage
        '
        Me.ExportKeysTabPage.Controls.Add(Me.PgpBlockCheckBox)
        Me.ExportKeysTabPage.Controls.Add(Me.PassphraseLabel)
        Me.ExportKeysTabPage.Controls.Add(Me.DisplayTextBox)
        Me.ExportKeysTabPage.Controls.Add(Me.DisplayLabel)
        Me.ExportKeysTabPage.Controls.Add(Me.OptionsGroupBox)
        Me.ExportKeysTabPage.Location = New System.Drawing.Point(4, 25)
        Me.ExportKeysTabPage.Name = "TabPageExportKeys"
        Me.ExportKeysTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ExportKeysTabPage.Size = New System.Drawing.Size(454, 316)
        Me.ExportKeysTabPage.TabIndex = 1
        Me.ExportKeysTabPage.Text = "Export keys"
        Me.ExportKeysTabPage.UseVisualStyleBackColor = True
        '
        'PgpBlockCheckBox
        '
        Me.PgpBlockCheckBox.AutoSize = True
        Me.PgpBlockCheckBox.Checked = True
        Me.PgpBlockCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PgpBlockCheckBox.Location = New System.Drawing.Point(364, 189)
        Me.PgpBlockCheckBox.Name = "CBPGPBlock"
        Me.PgpBlockCheckBox.Size = New System.Drawing.Size(84, 17)
        Me.PgpBlockCheckBox.TabIndex = 119
        Me.PgpBlockCheckBox.Text = "PGP Block"
        Me.PgpBlockCheckBox.UseVisualStyleBackColor = True
        '
        'PassphraseLabel
        '
        Me.PassphraseLabel.AutoSize = True
        Me.PassphraseLabel.Location = New System.Drawing.Point(138, 289)
        Me.PassphraseLabel.Name = "Label143"
        Me.PassphraseLabel.Size = New System.Drawing.Size(14, 13)
        Me.PassphraseLabel.TabIndex = 137
        Me.PassphraseLabel.Text = "..."
        '
        'DisplayTextBox
        '
        Me.DisplayTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.DisplayTextBox.Location = New System.Drawing.Point(56, 218)
        Me.DisplayTextBox.Multiline = True
        Me.DisplayTextBox.Name = "txtExpotDisplay"
        Me.DisplayTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DisplayTextBox.Size = New System.Drawing.Size(392, 58)
        Me.DisplayTextBox.TabIndex = 114
        Me.ToolTip.SetToolTip(Me.DisplayTextBox, StringTable.ReadString(35013))
        '
        'DisplayLabel
        '
        Me.DisplayLabel.AutoSize = True
        Me.DisplayLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DisplayLabel.Location = New System.Drawing.Point(6, 67)
        Me.DisplayLabel.Name = "Label82"
        Me.DisplayLabel.Size = New System.Drawing.Size(47, 13)
        Me.DisplayLabel.TabIndex = 110
        Me.DisplayLabel.Text = "Comment"
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.CommentLabel)
        Me.OptionsGroupBox.Controls.Add(Me.CommentTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.GetIdButton)
        Me.OptionsGroupBox.Controls.Add(Me.ExportKeysButton)
        Me.OptionsGroupBox.Controls.Add(Me.ArmorCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.KeyIdTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.KeyLabel)
        Me.OptionsGroupBox.Controls.Add(Me.LoadButton)
        Me.OptionsGroupBox.Controls.Add(Me.PasswordTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.ExportToTextBox)
        Me.OptionsGroupBox.Controls.Add(Me.NameLabel)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(6, 16)
        Me.OptionsGroupBox.Name = "GroupBox1"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(442, 84)
        Me.OptionsGroupBox.TabIndex = 109
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "Details"
        '
        'CommentLabel
        '
        Me.CommentLabel.AutoSize = True
        Me.CommentLabel.Location = New System.Drawing.Point(6, 219)
        Me.CommentLabel.Name = "Label2"
        Me.CommentLabel.Size = New System.Drawing.Size(37, 13)
        Me.CommentLabel.TabIndex = 115
        Me.CommentLabel.Text = "Output"
        '
        'CommentTextBox
        '
        Me.CommentTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.CommentTextBox.Location = New System.Drawing.Point(66, 20)
        Me.CommentTextBox.Name = "txtComment"
        Me.CommentTextBox.Size = New System.Drawing.Size(370, 21)
        Me.CommentTextBox.TabIndex = 109
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(341, 185)
        Me.GetIdButton.Name = "btnGetID"
        Me.GetIdButton.Size = New System.Drawing.Size(107, 23)
        Me.GetIdButton.TabIndex = 117
        Me.GetIdButton.Text = "Export ID"
        Me.ToolTip.SetToolTip(Me.GetIdButton, StringTable.ReadString(33933))
        Me.GetIdButton.UseVisualStyleBackColor = True
        '
        'ExportKeysButton
        '
        Me.ExportKeysButton.Location = New System.Drawing.Point(58, 137)
        Me.ExportKeysButton.Name = "BtnExportKeys"
        Me.ExportKeysButton.Size = New System.Drawing.Size(280, 42)
        Me.ExportKeysButton.TabIndex = 116
        Me.ExportKeysButton.Text = "Export Key(s)"
        Me.ExportKeysButton.UseVisualStyleBackColor = True
        '
        'ArmorCheckBox
        '
        Me.ArmorCheckBox.AutoSize = True
        Me.ArmorCheckBox.Checked = True
        Me.ArmorCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ArmorCheckBox.Location = New System.Drawing.Point(345, 110)
        Me.ArmorCheckBox.Name = "CheckBox1"
        Me.ArmorCheckBox.Size = New System.Drawing.Size(103, 17)
        Me.ArmorCheckBox.TabIndex = 113
        Me.ArmorCheckBox.Text = "Export Secret ?"
        Me.ArmorCheckBox.UseVisualStyleBackColor = True
        '
        'KeyIdTextBox
        '
        Me.KeyIdTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.KeyIdTextBox.Location = New System.Drawing.Point(56, 185)
        Me.KeyIdTextBox.Name = "txtExpprtID"
        Me.KeyIdTextBox.Size = New System.Drawing.Size(283, 21)
        Me.KeyIdTextBox.TabIndex = 109
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSize = True
        Me.KeyLabel.Location = New System.Drawing.Point(6, 111)
        Me.KeyLabel.Name = "Label83"
        Me.KeyLabel.Size = New System.Drawing.Size(46, 13)
        Me.KeyLabel.TabIndex = 111
        Me.KeyLabel.Text = "Password"
        '
        'LoadButton
        '
        Me.LoadButton.Location = New System.Drawing.Point(393, 284)
        Me.LoadButton.Name = "BtnExportToLoad"
        Me.LoadButton.Size = New System.Drawing.Size(55, 23)
        Me.LoadButton.TabIndex = 135
        Me.LoadButton.Text = "Load"
        Me.LoadButton.UseVisualStyleBackColor = True
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PasswordTextBox.Location = New System.Drawing.Point(58, 107)
        Me.PasswordTextBox.Name = "txtExportPassword"
        Me.PasswordTextBox.Size = New System.Drawing.Size(280, 21)
        Me.PasswordTextBox.TabIndex = 112
        Me.ToolTip.SetToolTip(Me.PasswordTextBox, StringTable.ReadString(32600))
        '
        'ExportToTextBox
        '
        Me.ExportToTextBox.Location = New System.Drawing.Point(56, 285)
        Me.ExportToTextBox.Name = "txtExportTo"
        Me.ExportToTextBox.Size = New System.Drawing.Size(331, 21)
        Me.ExportToTextBox.TabIndex = 134
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(6, 289)
        Me.NameLabel.Name = "Label118"
        Me.NameLabel.Size = New System.Drawing.Size(40, 13)
        Me.NameLabel.TabIndex = 136
        Me.NameLabel.Text = "Export"
        '
        'ExportFileDialog
        '
        Me.ExportFileDialog.Title = StringTable.ReadString(12253)
        '
        'OptionsLabel
        '
        Me.OptionsLabel.AutoSize = True
        Me.OptionsLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.OptionsLabel.Location = New System.Drawing.Point(13, 24)
        Me.OptionsLabel.Name = "Label1"
        Me.OptionsLabel.Size = New System.Drawing.Size(47, 13)
        Me.OptionsLabel.TabIndex = 110
        Me.OptionsLabel.Text = "Comment"
        '
        'PgpKeyExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 347)
        Me.ControlBox = False
        Me.Controls.Add(Me.OptionsLabel)
        Me.Controls.Add(Me.MainTabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PgpKeyExportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringTable.ReadString(35993)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainTabControl.ResumeLayout(False)
        Me.ExportKeysTabPage.ResumeLayout(False)
        Me.ExportKeysTabPage.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ExportKeysTabPage As System.Windows.Forms.TabPage
    Friend WithEvents PassphraseLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ExportToTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LoadButton As System.Windows.Forms.Button
    Friend WithEvents DisplayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DisplayLabel As System.Windows.Forms.Label
    Friend WithEvents ExportKeysButton As System.Windows.Forms.Button
    Friend WithEvents ArmorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents KeyLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Friend WithEvents ExportFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsLabel As System.Windows.Forms.Label
    Friend WithEvents CommentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents PgpBlockCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
