<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeactivationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeactivationForm))
        Me.InstructionsLabel = New System.Windows.Forms.Label()
        Me.DeactivateCodeTextBox = New System.Windows.Forms.TextBox()
        Me.ActivateCheckBox = New System.Windows.Forms.CheckBox()
        Me.DeactivateNowButton = New System.Windows.Forms.Button()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.FirstGroupBox = New System.Windows.Forms.GroupBox()
        Me.SecondGroupBox = New System.Windows.Forms.GroupBox()
        Me.ToggleCheckBox = New System.Windows.Forms.CheckBox()
        Me.ThirdGroupBox = New System.Windows.Forms.GroupBox()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FirstGroupBox.SuspendLayout()
        Me.SecondGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'InstructionsLabel
        '
        Me.InstructionsLabel.AutoSize = True
        Me.InstructionsLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstructionsLabel.Location = New System.Drawing.Point(47, 9)
        Me.InstructionsLabel.Name = "lblInstructions"
        Me.InstructionsLabel.Size = New System.Drawing.Size(286, 30)
        Me.InstructionsLabel.TabIndex = 0
        Me.InstructionsLabel.Text = "Each machine has secure SSN (Secure Software Number) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Every operation on this softwa" & _
    "re is authenticated with this SSN. To permanently move this software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to another m" & _
    "achine, first permanently deactivate instance on this machine. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For reference this mac" & _
    "hine instance software number is "
        '
        'DeactivateCodeTextBox
        '
        Me.DeactivateCodeTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.DeactivateCodeTextBox.Location = New System.Drawing.Point(196, 38)
        Me.DeactivateCodeTextBox.Multiline = True
        Me.DeactivateCodeTextBox.Name = "txtDeactivateSC"
        Me.DeactivateCodeTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DeactivateCodeTextBox.Size = New System.Drawing.Size(171, 1)
        Me.DeactivateCodeTextBox.TabIndex = 1
        '
        'ActivateCheckBox
        '
        Me.ActivateCheckBox.AutoSize = True
        Me.ActivateCheckBox.Checked = True
        Me.ActivateCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ActivateCheckBox.Location = New System.Drawing.Point(136, 53)
        Me.ActivateCheckBox.Name = "CBActivate"
        Me.ActivateCheckBox.Size = New System.Drawing.Size(348, 17)
        Me.ActivateCheckBox.TabIndex = 2
        Me.ActivateCheckBox.Text = "Confirm to start deactivation (WARNING! Contact custom service for re-activation)"
        Me.ActivateCheckBox.UseVisualStyleBackColor = True
        '
        'DeactivateNowButton
        '
        Me.DeactivateNowButton.Location = New System.Drawing.Point(196, 76)
        Me.DeactivateNowButton.Name = "btnDeActivateNow"
        Me.DeactivateNowButton.Size = New System.Drawing.Size(126, 31)
        Me.DeactivateNowButton.TabIndex = 3
        Me.DeactivateNowButton.Text = "&De-Activate now"
        Me.DeactivateNowButton.UseVisualStyleBackColor = True
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(21, 22)
        Me.FirstLabel.Name = "Label1"
        Me.FirstLabel.Size = New System.Drawing.Size(41, 13)
        Me.FirstLabel.TabIndex = 12
        Me.FirstLabel.Text = "Label1"
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondLabel.Location = New System.Drawing.Point(21, 50)
        Me.SecondLabel.Name = "Label2"
        Me.SecondLabel.Size = New System.Drawing.Size(41, 13)
        Me.SecondLabel.TabIndex = 13
        Me.SecondLabel.Text = "Label2"
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Location = New System.Drawing.Point(21, 78)
        Me.ThirdLabel.Name = "Label3"
        Me.ThirdLabel.Size = New System.Drawing.Size(41, 13)
        Me.ThirdLabel.TabIndex = 14
        Me.ThirdLabel.Text = "Label3"
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSize = True
        Me.FourthLabel.Location = New System.Drawing.Point(21, 106)
        Me.FourthLabel.Name = "Label4"
        Me.FourthLabel.Size = New System.Drawing.Size(41, 13)
        Me.FourthLabel.TabIndex = 15
        Me.FourthLabel.Text = "Label4"
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSize = True
        Me.FifthLabel.Location = New System.Drawing.Point(21, 134)
        Me.FifthLabel.Name = "Label5"
        Me.FifthLabel.Size = New System.Drawing.Size(41, 13)
        Me.FifthLabel.TabIndex = 16
        Me.FifthLabel.Text = "Label5"
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSize = True
        Me.SixthLabel.Location = New System.Drawing.Point(21, 162)
        Me.SixthLabel.Name = "Label6"
        Me.SixthLabel.Size = New System.Drawing.Size(41, 13)
        Me.SixthLabel.TabIndex = 17
        Me.SixthLabel.Text = "Label6"
        '
        'FirstGroupBox
        '
        Me.FirstGroupBox.Controls.Add(Me.SixthLabel)
        Me.FirstGroupBox.Controls.Add(Me.ThirdLabel)
        Me.FirstGroupBox.Controls.Add(Me.FifthLabel)
        Me.FirstGroupBox.Controls.Add(Me.FourthLabel)
        Me.FirstGroupBox.Location = New System.Drawing.Point(11, 7)
        Me.FirstGroupBox.Name = "GroupBox1"
        Me.FirstGroupBox.Size = New System.Drawing.Size(451, 169)
        Me.FirstGroupBox.TabIndex = 18
        Me.FirstGroupBox.TabStop = False
        Me.FirstGroupBox.Text = "Current Parmanent Deactivation Status"
        '
        'SecondGroupBox
        '
        Me.SecondGroupBox.Controls.Add(Me.ToggleCheckBox)
        Me.SecondGroupBox.Controls.Add(Me.DeactivateCodeTextBox)
        Me.SecondGroupBox.Controls.Add(Me.ActivateCheckBox)
        Me.SecondGroupBox.Controls.Add(Me.DeactivateNowButton)
        Me.SecondGroupBox.Location = New System.Drawing.Point(470, 7)
        Me.SecondGroupBox.Name = "GroupBox2"
        Me.SecondGroupBox.Size = New System.Drawing.Size(381, 254)
        Me.SecondGroupBox.TabIndex = 19
        Me.SecondGroupBox.TabStop = False
        Me.SecondGroupBox.Text = "Deactivate"
        '
        'ToggleCheckBox
        '
        Me.ToggleCheckBox.AutoSize = True
        Me.ToggleCheckBox.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleCheckBox.Location = New System.Drawing.Point(60, 210)
        Me.ToggleCheckBox.Name = "CheckBox1"
        Me.ToggleCheckBox.Size = New System.Drawing.Size(278, 17)
        Me.ToggleCheckBox.TabIndex = 21
        Me.ToggleCheckBox.Text = "Activate at next program run (max period 30 Days)                "
        Me.ToggleCheckBox.UseVisualStyleBackColor = True
        '
        'ThirdGroupBox
        '
        Me.ThirdGroupBox.Location = New System.Drawing.Point(11, 182)
        Me.ThirdGroupBox.Name = "GroupBox3"
        Me.ThirdGroupBox.Size = New System.Drawing.Size(451, 79)
        Me.ThirdGroupBox.TabIndex = 20
        Me.ThirdGroupBox.TabStop = False
        Me.ThirdGroupBox.Text = "Activate"
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 500
        '
        'DeactivationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(856, 264)
        Me.ControlBox = False
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.InstructionsLabel)
        Me.Controls.Add(Me.ThirdGroupBox)
        Me.Controls.Add(Me.SecondGroupBox)
        Me.Controls.Add(Me.FirstGroupBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeactivationForm"
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.FirstGroupBox.ResumeLayout(False)
        Me.FirstGroupBox.PerformLayout()
        Me.SecondGroupBox.ResumeLayout(False)
        Me.SecondGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents InstructionsLabel As System.Windows.Forms.Label
    Friend WithEvents DeactivateCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActivateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DeactivateNowButton As System.Windows.Forms.Button
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents FirstGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SecondGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ThirdGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ToggleCheckBox As System.Windows.Forms.CheckBox
End Class
