<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyExportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyExportForm))
        Me.ExportTabs = New System.Windows.Forms.TabControl()
        Me.ExportKeysTab = New System.Windows.Forms.TabPage()
        Me.PgpBlockCheckBox = New System.Windows.Forms.CheckBox()
        Me.IdLabel = New System.Windows.Forms.Label()
        Me.DisplayBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.ExportGroup = New System.Windows.Forms.GroupBox()
        Me.CommentLabel = New System.Windows.Forms.Label()
        Me.GetIdButton = New System.Windows.Forms.Button()
        Me.ExportKeysButton = New System.Windows.Forms.Button()
        Me.CommentBox = New System.Windows.Forms.TextBox()
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.ExportIdBox = New System.Windows.Forms.TextBox()
        Me.FieldLabel = New System.Windows.Forms.Label()
        Me.ExportToLoadButton = New System.Windows.Forms.Button()
        Me.ExportPasswordBox = New System.Windows.Forms.TextBox()
        Me.ExportToBox = New System.Windows.Forms.TextBox()
        Me.ExportToLabel = New System.Windows.Forms.Label()
        Me.ExportFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.InfoToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExportTabs.SuspendLayout()
        Me.ExportKeysTab.SuspendLayout()
        Me.ExportGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExportTabs
        '
        Me.ExportTabs.Controls.Add(Me.ExportKeysTab)
        Me.ExportTabs.Location = New System.Drawing.Point(0, 35)
        Me.ExportTabs.Name = "TabControl1"
        Me.ExportTabs.SelectedIndex = 0
        Me.ExportTabs.Size = New System.Drawing.Size(650, 593)
        Me.ExportTabs.TabIndex = 3
        '
        'ExportKeysTab
        '
        Me.ExportKeysTab.Controls.Add(Me.PgpBlockCheckBox)
        Me.ExportKeysTab.Controls.Add(Me.IdLabel)
        Me.ExportKeysTab.Controls.Add(Me.DisplayBox)
        Me.ExportKeysTab.Controls.Add(Me.PasswordLabel)
        Me.ExportKeysTab.Controls.Add(Me.ExportGroup)
        Me.ExportKeysTab.Location = New System.Drawing.Point(4, 22)
        Me.ExportKeysTab.Name = "TabPageExportKeys"
        Me.ExportKeysTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ExportKeysTab.Size = New System.Drawing.Size(642, 567)
        Me.ExportKeysTab.TabIndex = 6
        Me.ExportKeysTab.Text = "Export keys"
        Me.ExportKeysTab.UseVisualStyleBackColor = True
        '
        'PgpBlockCheckBox
        '
        Me.PgpBlockCheckBox.AutoSize = True
        Me.PgpBlockCheckBox.Checked = True
        Me.PgpBlockCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PgpBlockCheckBox.Location = New System.Drawing.Point(18, 165)
        Me.PgpBlockCheckBox.Name = "CBPGPBlock"
        Me.PgpBlockCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.PgpBlockCheckBox.TabIndex = 71
        Me.PgpBlockCheckBox.Text = ""
        Me.PgpBlockCheckBox.UseVisualStyleBackColor = True
        '
        'IdLabel
        '
        Me.IdLabel.AutoSize = True
        Me.IdLabel.Location = New System.Drawing.Point(14, 60)
        Me.IdLabel.Name = "Label143"
        Me.IdLabel.Size = New System.Drawing.Size(78, 13)
        Me.IdLabel.TabIndex = 70
        Me.IdLabel.Text = "Display exports"
        '
        'DisplayBox
        '
        Me.DisplayBox.BackColor = System.Drawing.Color.White
        Me.DisplayBox.Location = New System.Drawing.Point(14, 76)
        Me.DisplayBox.Multiline = True
        Me.DisplayBox.Name = "txtExpotDisplay"
        Me.DisplayBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DisplayBox.Size = New System.Drawing.Size(613, 80)
        Me.DisplayBox.TabIndex = 69
        Me.InfoToolTip.SetToolTip(Me.DisplayBox, "")
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.Location = New System.Drawing.Point(18, 190)
        Me.PasswordLabel.Name = "Label82"
        Me.PasswordLabel.Size = New System.Drawing.Size(266, 13)
        Me.PasswordLabel.TabIndex = 65
        Me.PasswordLabel.Text = "Choose the key you want to export and export it to a file"
        '
        'ExportGroup
        '
        Me.ExportGroup.Controls.Add(Me.CommentLabel)
        Me.ExportGroup.Controls.Add(Me.GetIdButton)
        Me.ExportGroup.Controls.Add(Me.ExportKeysButton)
        Me.ExportGroup.Controls.Add(Me.CommentBox)
        Me.ExportGroup.Controls.Add(Me.OptionCheckBox)
        Me.ExportGroup.Controls.Add(Me.ExportIdBox)
        Me.ExportGroup.Controls.Add(Me.FieldLabel)
        Me.ExportGroup.Controls.Add(Me.ExportToLoadButton)
        Me.ExportGroup.Controls.Add(Me.ExportPasswordBox)
        Me.ExportGroup.Controls.Add(Me.ExportToBox)
        Me.ExportGroup.Controls.Add(Me.ExportToLabel)
        Me.ExportGroup.Location = New System.Drawing.Point(18, 205)
        Me.ExportGroup.Name = "GroupBox1"
        Me.ExportGroup.Size = New System.Drawing.Size(609, 235)
        Me.ExportGroup.TabIndex = 53
        Me.ExportGroup.TabStop = False
        Me.ExportGroup.Text = ""
        '
        'CommentLabel
        '
        Me.CommentLabel.AutoSize = True
        Me.CommentLabel.Location = New System.Drawing.Point(40, 150)
        Me.CommentLabel.Name = "Label2"
        Me.CommentLabel.Size = New System.Drawing.Size(35, 13)
        Me.CommentLabel.TabIndex = 57
        Me.CommentLabel.Text = ""
        '
        'GetIdButton
        '
        Me.GetIdButton.Location = New System.Drawing.Point(488, 19)
        Me.GetIdButton.Name = "btnGetID"
        Me.GetIdButton.Size = New System.Drawing.Size(107, 47)
        Me.GetIdButton.TabIndex = 56
        Me.GetIdButton.Text = "Get ID"
        Me.InfoToolTip.SetToolTip(Me.GetIdButton, "")
        Me.GetIdButton.UseVisualStyleBackColor = True
        '
        'ExportKeysButton
        '
        Me.ExportKeysButton.Location = New System.Drawing.Point(179, 176)
        Me.ExportKeysButton.Name = "BtnExportKeys"
        Me.ExportKeysButton.Size = New System.Drawing.Size(213, 30)
        Me.ExportKeysButton.TabIndex = 54
        Me.ExportKeysButton.Text = "Save public key to a file"
        Me.ExportKeysButton.UseVisualStyleBackColor = True
        '
        'CommentBox
        '
        Me.CommentBox.BackColor = System.Drawing.Color.White
        Me.CommentBox.Location = New System.Drawing.Point(144, 147)
        Me.CommentBox.Name = "txtComment"
        Me.CommentBox.Size = New System.Drawing.Size(230, 20)
        Me.CommentBox.TabIndex = 58
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.AutoSize = True
        Me.OptionCheckBox.Checked = True
        Me.OptionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptionCheckBox.Location = New System.Drawing.Point(15, 40)
        Me.OptionCheckBox.Name = "CheckBox1"
        Me.OptionCheckBox.Size = New System.Drawing.Size(128, 17)
        Me.OptionCheckBox.TabIndex = 40
        Me.OptionCheckBox.Text = "Paste ID by copy again"
        Me.OptionCheckBox.UseVisualStyleBackColor = True
        '
        'ExportIdBox
        '
        Me.ExportIdBox.BackColor = System.Drawing.Color.White
        Me.ExportIdBox.Location = New System.Drawing.Point(144, 20)
        Me.ExportIdBox.Name = "txtExpprtID"
        Me.ExportIdBox.Size = New System.Drawing.Size(320, 20)
        Me.ExportIdBox.TabIndex = 42
        '
        'FieldLabel
        '
        Me.FieldLabel.AutoSize = True
        Me.FieldLabel.Location = New System.Drawing.Point(40, 20)
        Me.FieldLabel.Name = "Label83"
        Me.FieldLabel.Size = New System.Drawing.Size(89, 13)
        Me.FieldLabel.TabIndex = 41
        Me.FieldLabel.Text = "*Paste or enter ID"
        '
        'ExportToLoadButton
        '
        Me.ExportToLoadButton.Location = New System.Drawing.Point(385, 138)
        Me.ExportToLoadButton.Name = "BtnExportToLoad"
        Me.ExportToLoadButton.Size = New System.Drawing.Size(206, 30)
        Me.ExportToLoadButton.TabIndex = 53
        Me.ExportToLoadButton.Text = "Save private key to a file"
        Me.ExportToLoadButton.UseVisualStyleBackColor = True
        '
        'ExportPasswordBox
        '
        Me.ExportPasswordBox.BackColor = System.Drawing.Color.White
        Me.ExportPasswordBox.Location = New System.Drawing.Point(144, 69)
        Me.ExportPasswordBox.Name = "txtExportPassword"
        Me.ExportPasswordBox.Size = New System.Drawing.Size(285, 20)
        Me.ExportPasswordBox.TabIndex = 24
        Me.InfoToolTip.SetToolTip(Me.ExportPasswordBox, "")
        '
        'ExportToBox
        '
        Me.ExportToBox.Location = New System.Drawing.Point(144, 97)
        Me.ExportToBox.Name = "txtExportTo"
        Me.ExportToBox.Size = New System.Drawing.Size(447, 20)
        Me.ExportToBox.TabIndex = 32
        '
        'ExportToLabel
        '
        Me.ExportToLabel.AutoSize = True
        Me.ExportToLabel.Location = New System.Drawing.Point(40, 69)
        Me.ExportToLabel.Name = "Label118"
        Me.ExportToLabel.Size = New System.Drawing.Size(96, 13)
        Me.ExportToLabel.TabIndex = 23
        Me.ExportToLabel.Text = "Export private Key"
        '
        'ExportFileDialog
        '
        Me.ExportFileDialog.Filter = ""
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(12, 9)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(41, 20)
        Me.TitleLabel.TabIndex = 4
        Me.TitleLabel.Text = ""
        '
        'KeyExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ExportTabs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ExportTabs.ResumeLayout(False)
        Me.ExportKeysTab.ResumeLayout(False)
        Me.ExportKeysTab.PerformLayout()
        Me.ExportGroup.ResumeLayout(False)
        Me.ExportGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExportTabs As System.Windows.Forms.TabControl
    Friend WithEvents ExportKeysTab As System.Windows.Forms.TabPage
    Friend WithEvents IdLabel As System.Windows.Forms.Label
    Friend WithEvents DisplayBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents ExportGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GetIdButton As System.Windows.Forms.Button
    Friend WithEvents ExportKeysButton As System.Windows.Forms.Button
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExportIdBox As System.Windows.Forms.TextBox
    Friend WithEvents FieldLabel As System.Windows.Forms.Label
    Friend WithEvents ExportToLoadButton As System.Windows.Forms.Button
    Friend WithEvents ExportPasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents ExportToBox As System.Windows.Forms.TextBox
    Friend WithEvents ExportToLabel As System.Windows.Forms.Label
    Friend WithEvents ExportFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CommentLabel As System.Windows.Forms.Label
    Friend WithEvents CommentBox As System.Windows.Forms.TextBox
    Friend WithEvents PgpBlockCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InfoToolTip As System.Windows.Forms.ToolTip
End Class
