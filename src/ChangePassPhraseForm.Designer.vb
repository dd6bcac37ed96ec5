<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePassPhraseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePassPhraseForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.TxtNewPassPhrase = New System.Windows.Forms.TextBox()
        Me.TxtCurrent = New System.Windows.Forms.TextBox()
        Me.BtnChangeStPass = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(417, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 72)
        Me.PictureBox1.TabIndex = 52
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.Label120)
        Me.GroupBox3.Controls.Add(Me.Label119)
        Me.GroupBox3.Controls.Add(Me.TxtNewPassPhrase)
        Me.GroupBox3.Controls.Add(Me.TxtCurrent)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(409, 93)
        Me.GroupBox3.TabIndex = 68
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Change PassPhrase"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(142, 15)
        Me.CheckBox1.TabIndex = 63
        Me.CheckBox1.Text = "Hide PassPhrase"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(159, 17)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(123, 17)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "Hide PassPhrase"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(51, 29)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(107, 13)
        Me.Label120.TabIndex = 63
        Me.Label120.Text = " Current PassPhrase:"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(51, 58)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(106, 13)
        Me.Label119.TabIndex = 62
        Me.Label119.Text = "New PassPhrase:"
        '
        'TxtNewPassPhrase
        '
        Me.TxtNewPassPhrase.Location = New System.Drawing.Point(160, 52)
        Me.TxtNewPassPhrase.Name = "txtNewPassPhrase"
        Me.TxtNewPassPhrase.Size = New System.Drawing.Size(220, 20)
        Me.TxtNewPassPhrase.TabIndex = 58
        '
        'TxtCurrent
        '
        Me.TxtCurrent.Location = New System.Drawing.Point(160, 23)
        Me.TxtCurrent.Name = "txtCurrent"
        Me.TxtCurrent.Size = New System.Drawing.Size(220, 20)
        Me.TxtCurrent.TabIndex = 54
        Me.ToolTipInfo.SetToolTip(Me.TxtCurrent, "Current PassPhrase")
        '
        'BtnChangeStPass
        '
        Me.BtnChangeStPass.Location = New System.Drawing.Point(259, 126)
        Me.BtnChangeStPass.Name = "BtnChangeStPass"
        Me.BtnChangeStPass.Size = New System.Drawing.Size(87, 31)
        Me.BtnChangeStPass.TabIndex = 69
        Me.BtnChangeStPass.Text = "&Change"
        Me.BtnChangeStPass.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnChangeStPass)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 81)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 40)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 440)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(632, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = ""
        '
        'ChangePassPhraseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePassPhraseForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Keystor Pass Phrase Change."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents TxtNewPassPhrase As System.Windows.Forms.TextBox
    Friend WithEvents TxtCurrent As System.Windows.Forms.TextBox
    Friend WithEvents BtnChangeStPass As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
End Class
