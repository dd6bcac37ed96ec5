<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComputerInfoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComputerInfoForm))
        Me.ServiceCodeLabel = New System.Windows.Forms.Label()
        Me.ServiceCodeTextBox = New System.Windows.Forms.TextBox()
        Me.CopyCheckBox = New System.Windows.Forms.CheckBox()
        Me.SystemInfoList = New System.Windows.Forms.ListBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DetailsList = New System.Windows.Forms.ListBox()
        Me.ComputerDisplayInfoLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SystemGroupBox = New System.Windows.Forms.GroupBox()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.OutputList = New System.Windows.Forms.ListBox()
        Me.DetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.SystemGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ServiceCodeLabel
        '
        Me.ServiceCodeLabel.AutoSize = True
        Me.ServiceCodeLabel.Location = New System.Drawing.Point(21, 26)
        Me.ServiceCodeLabel.Name = "ServiceCodeLabel"
        Me.ServiceCodeLabel.Size = New System.Drawing.Size(92, 13)
        Me.ServiceCodeLabel.TabIndex = 0
        Me.ServiceCodeLabel.Text = "License Activation"
        '
        'ServiceCodeTextBox
        '
        Me.ServiceCodeTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.ServiceCodeTextBox.Location = New System.Drawing.Point(18, 69)
        Me.ServiceCodeTextBox.Name = "ServiceCodeTextBox"
        Me.ServiceCodeTextBox.Size = New System.Drawing.Size(555, 20)
        Me.ServiceCodeTextBox.TabIndex = 1
        '
        'CopyCheckBox
        '
        Me.CopyCheckBox.AutoSize = True
        Me.CopyCheckBox.Location = New System.Drawing.Point(21, 512)
        Me.CopyCheckBox.Name = "CopyCheckBox"
        Me.CopyCheckBox.Size = New System.Drawing.Size(152, 17)
        Me.CopyCheckBox.TabIndex = 2
        Me.CopyCheckBox.Text = "Copy Fastest File Host link"
        Me.CopyCheckBox.UseVisualStyleBackColor = True
        '
        'SystemInfoList
        '
        Me.SystemInfoList.FormattingEnabled = True
        Me.SystemInfoList.Location = New System.Drawing.Point(21, 135)
        Me.SystemInfoList.Name = "SystemInfoList"
        Me.SystemInfoList.Size = New System.Drawing.Size(521, 95)
        Me.SystemInfoList.TabIndex = 4
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(27, 119)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(57, 13)
        Me.TitleLabel.TabIndex = 5
        Me.TitleLabel.Text = "Operations"
        '
        'DetailsList
        '
        Me.DetailsList.FormattingEnabled = True
        Me.DetailsList.Location = New System.Drawing.Point(16, 20)
        Me.DetailsList.Name = "DetailsList"
        Me.DetailsList.Size = New System.Drawing.Size(513, 212)
        Me.DetailsList.TabIndex = 6
        '
        'ComputerDisplayInfoLabel
        '
        Me.ComputerDisplayInfoLabel.AutoSize = True
        Me.ComputerDisplayInfoLabel.Location = New System.Drawing.Point(556, 521)
        Me.ComputerDisplayInfoLabel.Name = "ComputerDisplayInfoLabel"
        Me.ComputerDisplayInfoLabel.Size = New System.Drawing.Size(19, 13)
        Me.ComputerDisplayInfoLabel.TabIndex = 7
        Me.ComputerDisplayInfoLabel.Text = "OK"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(30, 328)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(36, 13)
        Me.StatusLabel.TabIndex = 8
        Me.StatusLabel.Text = "History"
        '
        'SystemGroupBox
        '
        Me.SystemGroupBox.Controls.Add(Me.ResultLabel)
        Me.SystemGroupBox.Controls.Add(Me.OutputList)
        Me.SystemGroupBox.Controls.Add(Me.StatusLabel)
        Me.SystemGroupBox.Controls.Add(Me.SystemInfoList)
        Me.SystemGroupBox.Controls.Add(Me.ComputerDisplayInfoLabel)
        Me.SystemGroupBox.Controls.Add(Me.DetailsList)
        Me.SystemGroupBox.Controls.Add(Me.TitleLabel)
        Me.SystemGroupBox.Location = New System.Drawing.Point(43, 297)
        Me.SystemGroupBox.Name = "SystemGroupBox"
        Me.SystemGroupBox.Size = New System.Drawing.Size(553, 196)
        Me.SystemGroupBox.TabIndex = 9
        Me.SystemGroupBox.TabStop = False
        Me.SystemGroupBox.Text = ""
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Location = New System.Drawing.Point(18, 3)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(118, 13)
        Me.ResultLabel.TabIndex = 0
        '
        'OutputList
        '
        Me.OutputList.FormattingEnabled = True
        Me.OutputList.Location = New System.Drawing.Point(9, 19)
        Me.OutputList.Name = "OutputList"
        Me.OutputList.Size = New System.Drawing.Size(513, 160)
        Me.OutputList.TabIndex = 1
        '
        'DetailsGroupBox
        '
        Me.DetailsGroupBox.Location = New System.Drawing.Point(7, 8)
        Me.DetailsGroupBox.Name = "DetailsGroupBox"
        Me.DetailsGroupBox.Size = New System.Drawing.Size(532, 183)
        Me.DetailsGroupBox.TabIndex = 0
        Me.DetailsGroupBox.TabStop = False
        Me.DetailsGroupBox.Text = ""
        '
        'ComputerInfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 540)
        Me.ControlBox = True
        Me.Controls.Add(Me.CopyCheckBox)
        Me.Controls.Add(Me.ServiceCodeTextBox)
        Me.Controls.Add(Me.ServiceCodeLabel)
        Me.Controls.Add(Me.SystemGroupBox)
        Me.Controls.Add(Me.DetailsGroupBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ComputerInfoForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.SystemGroupBox.ResumeLayout(False)
        Me.SystemGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ServiceCodeLabel As System.Windows.Forms.Label
    Friend WithEvents ServiceCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CopyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SystemInfoList As System.Windows.Forms.ListBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsList As System.Windows.Forms.ListBox
    Friend WithEvents ComputerDisplayInfoLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents SystemGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OutputList As System.Windows.Forms.ListBox
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
End Class
