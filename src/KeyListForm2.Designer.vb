<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class KeyListForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyListForm2))
        Me.KeyList = New System.Windows.Forms.ListView()
        Me.colKeyId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKeyIdHex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colUserId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKey = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColValidUntil = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PropertiesButton = New System.Windows.Forms.Button()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'KeyList
        '
        Me.KeyList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KeyList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKeyId, Me.colKeyIdHex, Me.colUserId, Me.colKey, Me.colSize, Me.colType, Me.ColCreated, Me.ColValidUntil})
        Me.KeyList.FullRowSelect = True
        Me.KeyList.GridLines = True
        Me.KeyList.Location = New System.Drawing.Point(12, 29)
        Me.KeyList.MultiSelect = False
        Me.KeyList.Name = "listKeys"
        Me.KeyList.Size = New System.Drawing.Size(642, 189)
        Me.KeyList.TabIndex = 6
        Me.KeyList.UseCompatibleStateImageBehavior = False
        Me.KeyList.View = System.Windows.Forms.View.Details
        '
        'colKeyId
        '
        Me.colKeyId.Text = "Key Id"
        Me.colKeyId.Width = 80
        '
        'colKeyIdHex
        '
        Me.colKeyIdHex.Text = "Key Id Hex"
        Me.colKeyIdHex.Width = 106
        '
        'colUserId
        '
        Me.colUserId.Text = "User ID"
        Me.colUserId.Width = 141
        '
        'colKey
        '
        Me.colKey.Text = "Key"
        Me.colKey.Width = 74
        '
        'colSize
        '
        Me.colSize.Text = "Size"
        Me.colSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colSize.Width = 100
        '
        'colType
        '
        Me.colType.Text = "Type"
        Me.colType.Width = 95
        '
        'ColCreated
        '
        Me.ColCreated.Text = "Created"
        Me.ColCreated.Width = 150
        '
        'ColValidUntil
        '
        Me.ColValidUntil.Text = "Valid until"
        Me.ColValidUntil.Width = 150
        '
        'PropertiesButton
        '
        Me.PropertiesButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PropertiesButton.Location = New System.Drawing.Point(63, 224)
        Me.PropertiesButton.Name = "btnProperties"
        Me.PropertiesButton.Size = New System.Drawing.Size(87, 25)
        Me.PropertiesButton.TabIndex = 19
        Me.PropertiesButton.Text = "&Properties"
        Me.PropertiesButton.UseVisualStyleBackColor = True
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.InfoLabel.Location = New System.Drawing.Point(9, 12)
        Me.InfoLabel.Name = "Label1"
        Me.InfoLabel.Size = New System.Drawing.Size(129, 13)
        Me.InfoLabel.TabIndex = 20
        Me.InfoLabel.Text = "Available encrypt keys:"
        '
        'KeyListForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(666, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.PropertiesButton)
        Me.Controls.Add(Me.KeyList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "chooseKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose a key"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents KeyList As System.Windows.Forms.ListView
    Private WithEvents colKeyId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKeyIdHex As System.Windows.Forms.ColumnHeader
    Private WithEvents colUserId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKey As System.Windows.Forms.ColumnHeader
    Private WithEvents colSize As System.Windows.Forms.ColumnHeader
    Private WithEvents colType As System.Windows.Forms.ColumnHeader
    Private WithEvents ColCreated As System.Windows.Forms.ColumnHeader
    Private WithEvents ColValidUntil As System.Windows.Forms.ColumnHeader
    Friend WithEvents PropertiesButton As System.Windows.Forms.Button
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
End Class
