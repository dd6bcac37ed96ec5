<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyListForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyListForm))
        Me.KeysListView = New System.Windows.Forms.ListView()
        Me.colKeyId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKeyIdHex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colUserId = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colKey = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColValidUntil = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'KeysListView
        '
        Me.KeysListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KeysListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKeyId, Me.colKeyIdHex, Me.colUserId, Me.colKey, Me.colSize, Me.colType, Me.ColCreated, Me.ColValidUntil})
        Me.KeysListView.FullRowSelect = True
        Me.KeysListView.GridLines = True
        Me.KeysListView.Location = New System.Drawing.Point(15, 12)
        Me.KeysListView.MultiSelect = False
        Me.KeysListView.Name = "listKeys"
        Me.KeysListView.Size = New System.Drawing.Size(766, 175)
        Me.KeysListView.TabIndex = 2
        Me.KeysListView.UseCompatibleStateImageBehavior = False
        Me.KeysListView.View = System.Windows.Forms.View.Details
        '
        'colKeyId
        '
        Me.colKeyId.Text = "Key Id"
        Me.colKeyId.Width = 100
        '
        'colKeyIdHex
        '
        Me.colKeyIdHex.Text = "Key Id Hex"
        Me.colKeyIdHex.Width = 149
        '
        'colUserId
        '
        Me.colUserId.Text = "User Id"
        Me.colUserId.Width = 168
        '
        'colKey
        '
        Me.colKey.Text = "Key"
        Me.colKey.Width = 32
        '
        'colSize
        '
        Me.colSize.Text = "Size"
        Me.colSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colSize.Width = 46
        '
        'colType
        '
        Me.colType.Text = "Type"
        Me.colType.Width = 39
        '
        'ColCreated
        '
        Me.ColCreated.Text = "Created"
        Me.ColCreated.Width = 110
        '
        'ColValidUntil
        '
        Me.ColValidUntil.Text = "Valid Until"
        Me.ColValidUntil.Width = 110
        '
        'KeyListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 199)
        Me.ControlBox = False
        Me.Controls.Add(Me.KeysListView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKeyManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Keys"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents KeysListView As System.Windows.Forms.ListView
    Private WithEvents colKeyId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKeyIdHex As System.Windows.Forms.ColumnHeader
    Private WithEvents colUserId As System.Windows.Forms.ColumnHeader
    Private WithEvents colKey As System.Windows.Forms.ColumnHeader
    Private WithEvents colSize As System.Windows.Forms.ColumnHeader
    Private WithEvents colType As System.Windows.Forms.ColumnHeader
    Private WithEvents ColCreated As System.Windows.Forms.ColumnHeader
    Private WithEvents ColValidUntil As System.Windows.Forms.ColumnHeader

End Class
