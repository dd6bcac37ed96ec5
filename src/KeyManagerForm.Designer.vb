<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyManagerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyManagerForm))
        Me.listKeys = New System.Windows.Forms.ListView()
        Me.colKeyId = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.KeyIdHexColumn = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colUserId = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKey = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colSize = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colType = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CreatedColumn = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ValidUntilColumn = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CopyHexButton = New System.Windows.Forms.Button()
        Me.CopyUserIdButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'listKeys
        '
        Me.listKeys.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listKeys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKeyId, Me.KeyIdHexColumn, Me.colUserId, Me.colKey, Me.colSize, Me.colType, Me.CreatedColumn, Me.ValidUntilColumn})
        Me.listKeys.FullRowSelect = True
        Me.listKeys.GridLines = True
        Me.listKeys.Location = New System.Drawing.Point(12, 41)
        Me.listKeys.MultiSelect = False
        Me.listKeys.Name = "listKeys"
        Me.listKeys.Size = New System.Drawing.Size(760, 358)
        Me.listKeys.TabIndex = 0
        Me.listKeys.UseCompatibleStateImageBehavior = False
        Me.listKeys.View = System.Windows.Forms.View.Details
        '
        'colKeyId
        '
        Me.colKeyId.Text = ""
        Me.colKeyId.Width = 80
        '
        'KeyIdHexColumn
        '
        Me.KeyIdHexColumn.Text = ""
        Me.KeyIdHexColumn.Width = 80
        '
        'colUserId
        '
        Me.colUserId.Text = ""
        Me.colUserId.Width = 200
        '
        'colKey
        '
        Me.colKey.Text = ""
        Me.colKey.Width = 200
        '
        'colSize
        '
        Me.colSize.Text = ""
        Me.colSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colSize.Width = 50
        '
        'colType
        '
        Me.colType.Text = ""
        Me.colType.Width = 60
        '
        'CreatedColumn
        '
        Me.CreatedColumn.Text = ""
        Me.CreatedColumn.Width = 120
        '
        'ValidUntilColumn
        '
        Me.ValidUntilColumn.Text = ""
        Me.ValidUntilColumn.Width = 120
        '
        'CopyHexButton
        '
        Me.CopyHexButton.Location = New System.Drawing.Point(168, 12)
        Me.CopyHexButton.Name = "CopyHexButton"
        Me.CopyHexButton.Size = New System.Drawing.Size(150, 23)
        Me.CopyHexButton.TabIndex = 1
        Me.CopyHexButton.Text = ""
        Me.CopyHexButton.UseVisualStyleBackColor = True
        Me.CopyHexButton.Visible = False
        '
        'CopyUserIdButton
        '
        Me.CopyUserIdButton.Location = New System.Drawing.Point(12, 12)
        Me.CopyUserIdButton.Name = "CopyUserIdButton"
        Me.CopyUserIdButton.Size = New System.Drawing.Size(150, 23)
        Me.CopyUserIdButton.TabIndex = 2
        Me.CopyUserIdButton.Text = ""
        Me.CopyUserIdButton.UseVisualStyleBackColor = True
        '
        'KeyManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 411)
        Me.Controls.Add(Me.listKeys)
        Me.Controls.Add(Me.CopyHexButton)
        Me.Controls.Add(Me.CopyUserIdButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KeyManagerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents listKeys As System.Windows.Forms.ListView
    Private WithEvents colKeyId As System.Windows.Forms.ColumnHeader
    Friend WithEvents KeyIdHexColumn As System.Windows.Forms.ColumnHeader
    Private WithEvents colUserId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKey As System.Windows.Forms.ColumnHeader
    Private WithEvents colSize As System.Windows.Forms.ColumnHeader
    Private WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents CreatedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents ValidUntilColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents CopyHexButton As System.Windows.Forms.Button
    Friend WithEvents CopyUserIdButton As System.Windows.Forms.Button
End Class
