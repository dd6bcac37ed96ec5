<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyManagerForm2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyManagerForm2))
        Me.ListKeys = New System.Windows.Forms.ListView()
        Me.colKeyId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKeyIdHex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colUserId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKey = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColValidUntil = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.KeyStoreGroup = New System.Windows.Forms.GroupBox()
        Me.KeyStorePasswordBox = New System.Windows.Forms.TextBox()
        Me.KeyOptionsGroup = New System.Windows.Forms.GroupBox()
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.KeyStoreLabel = New System.Windows.Forms.Label()
        Me.KeyCountLabel = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.KeyStoreGroup.SuspendLayout()
        Me.KeyOptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListKeys
        '
        Me.ListKeys.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListKeys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKeyId, Me.colKeyIdHex, Me.colUserId, Me.colKey, Me.colSize, Me.colType, Me.ColCreated, Me.ColValidUntil})
        Me.ListKeys.FullRowSelect = True
        Me.ListKeys.GridLines = True
        Me.ListKeys.Location = New System.Drawing.Point(4, 27)
        Me.ListKeys.MultiSelect = False
        Me.ListKeys.Name = "ListKeys"
        Me.ListKeys.Size = New System.Drawing.Size(914, 238)
        Me.ListKeys.TabIndex = 0
        Me.ToolTips.SetToolTip(Me.ListKeys, "Select a key to manage it")
        Me.ListKeys.UseCompatibleStateImageBehavior = False
        Me.ListKeys.View = System.Windows.Forms.View.Details
        '
        'colKeyId
        '
        Me.colKeyId.Text = "Key ID"
        Me.colKeyId.Width = 92
        '
        'colKeyIdHex
        '
        Me.colKeyIdHex.Text = "Key ID (Hex)"
        Me.colKeyIdHex.Width = 110
        '
        'colUserId
        '
        Me.colUserId.Text = "User ID"
        Me.colUserId.Width = 132
        '
        'colKey
        '
        Me.colKey.Text = "Key"
        Me.colKey.Width = 50
        '
        'colSize
        '
        Me.colSize.Text = "Size"
        Me.colSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colSize.Width = 50
        '
        'colType
        '
        Me.colType.Text = "Type"
        Me.colType.Width = 100
        '
        'ColCreated
        '
        Me.ColCreated.Text = "Created"
        Me.ColCreated.Width = 78
        '
        'ColValidUntil
        '
        Me.ColValidUntil.Text = "Valid until"
        Me.ColValidUntil.Width = 67
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(236, 22)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(79, 20)
        Me.DeleteButton.TabIndex = 22
        Me.DeleteButton.Text = "Delete Key"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'KeyStoreGroup
        '
        Me.KeyStoreGroup.Controls.Add(Me.DeleteButton)
        Me.KeyStoreGroup.Location = New System.Drawing.Point(586, 268)
        Me.KeyStoreGroup.Name = "KeyStoreGroup"
        Me.KeyStoreGroup.Size = New System.Drawing.Size(332, 59)
        Me.KeyStoreGroup.TabIndex = 23
        Me.KeyStoreGroup.TabStop = False
        Me.KeyStoreGroup.Text = "Manage Keys"
        '
        'KeyStorePasswordBox
        '
        Me.KeyStorePasswordBox.Location = New System.Drawing.Point(17, 24)
        Me.KeyStorePasswordBox.Name = "KeyStorePasswordBox"
        Me.KeyStorePasswordBox.Size = New System.Drawing.Size(300, 20)
        Me.KeyStorePasswordBox.TabIndex = 3
        Me.ToolTips.SetToolTip(Me.KeyStorePasswordBox, "Enter your key store password")
        '
        'KeyOptionsGroup
        '
        Me.KeyOptionsGroup.Controls.Add(Me.OptionCheckBox)
        Me.KeyOptionsGroup.Controls.Add(Me.KeyStoreLabel)
        Me.KeyOptionsGroup.Controls.Add(Me.KeyStorePasswordBox)
        Me.KeyOptionsGroup.Location = New System.Drawing.Point(4, 268)
        Me.KeyOptionsGroup.Name = "KeyOptionsGroup"
        Me.KeyOptionsGroup.Size = New System.Drawing.Size(576, 59)
        Me.KeyOptionsGroup.TabIndex = 24
        Me.KeyOptionsGroup.TabStop = False
        Me.KeyOptionsGroup.Text = "Your Key Store Password"
        '
        'OptionCheckBox
        '
        Me.OptionCheckBox.AutoSize = True
        Me.OptionCheckBox.Checked = True
        Me.OptionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptionCheckBox.Location = New System.Drawing.Point(330, 26)
        Me.OptionCheckBox.Name = "OptionCheckBox"
        Me.OptionCheckBox.Size = New System.Drawing.Size(93, 17)
        Me.OptionCheckBox.TabIndex = 26
        Me.OptionCheckBox.Text = "Load Key Store"
        Me.OptionCheckBox.UseVisualStyleBackColor = True
        '
        'KeyStoreLabel
        '
        Me.KeyStoreLabel.AutoSize = True
        Me.KeyStoreLabel.Location = New System.Drawing.Point(440, 27)
        Me.KeyStoreLabel.Name = "KeyStoreLabel"
        Me.KeyStoreLabel.Size = New System.Drawing.Size(16, 13)
        Me.KeyStoreLabel.TabIndex = 25
        Me.KeyStoreLabel.Text = "  "
        '
        'KeyCountLabel
        '
        Me.KeyCountLabel.AutoSize = True
        Me.KeyCountLabel.Location = New System.Drawing.Point(870, 9)
        Me.KeyCountLabel.Name = "KeyCountLabel"
        Me.KeyCountLabel.Size = New System.Drawing.Size(39, 13)
        Me.KeyCountLabel.TabIndex = 24
        Me.KeyCountLabel.Text = "Label2"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Location = New System.Drawing.Point(4, 9)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(16, 13)
        Me.HintLabel.TabIndex = 23
        Me.HintLabel.Text = "  "
        '
        'KeyManagerForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.KeyCountLabel)
        Me.Controls.Add(Me.ListKeys)
        Me.Controls.Add(Me.KeyStoreGroup)
        Me.Controls.Add(Me.KeyOptionsGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KeyManagerForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Keys"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.KeyStoreGroup.ResumeLayout(False)
        Me.KeyOptionsGroup.ResumeLayout(False)
        Me.KeyOptionsGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ListKeys As System.Windows.Forms.ListView
    Private WithEvents colKeyId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKeyIdHex As System.Windows.Forms.ColumnHeader
    Private WithEvents colUserId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKey As System.Windows.Forms.ColumnHeader
    Private WithEvents colSize As System.Windows.Forms.ColumnHeader
    Private WithEvents colType As System.Windows.Forms.ColumnHeader
    Private WithEvents ColCreated As System.Windows.Forms.ColumnHeader
    Private WithEvents ColValidUntil As System.Windows.Forms.ColumnHeader
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents KeyStoreGroup As System.Windows.Forms.GroupBox
    Friend WithEvents KeyStorePasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyOptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents KeyStoreLabel As System.Windows.Forms.Label
    Friend WithEvents KeyCountLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
End Class
