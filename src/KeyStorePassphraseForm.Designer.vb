<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyStorePassphraseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyStorePassphraseForm))
        Me.TxtKeyStorePassphrase = New System.Windows.Forms.TextBox()
        Me.BtnKeyStorePassPhrase = New System.Windows.Forms.Button()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.ShowPasswordCheckBox = New System.Windows.Forms.CheckBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.IconList = New System.Windows.Forms.ImageList(Me.components)
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.FirstTimeLabel = New System.Windows.Forms.Label()
        Me.CheckTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'TxtKeyStorePassphrase
        '
        Me.TxtKeyStorePassphrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKeyStorePassphrase.Location = New System.Drawing.Point(65, 42)
        Me.TxtKeyStorePassphrase.Name = "txtKeyStorePassphrase"
        Me.TxtKeyStorePassphrase.Size = New System.Drawing.Size(307, 20)
        Me.TxtKeyStorePassphrase.TabIndex = 1
        '
        'BtnKeyStorePassPhrase
        '
        Me.BtnKeyStorePassPhrase.Location = New System.Drawing.Point(230, 68)
        Me.BtnKeyStorePassPhrase.Name = "BtnKeyStorePassPhrase"
        Me.BtnKeyStorePassPhrase.Size = New System.Drawing.Size(142, 31)
        Me.BtnKeyStorePassPhrase.TabIndex = 2
        Me.BtnKeyStorePassPhrase.Text = "OK"
        Me.BtnKeyStorePassPhrase.UseVisualStyleBackColor = true
        '
        'PromptLabel
        '
        Me.PromptLabel.AutoSize = false
        Me.PromptLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PromptLabel.Location = New System.Drawing.Point(65, 13)
        Me.PromptLabel.Name = "Label1"
        Me.PromptLabel.Size = New System.Drawing.Size(307, 26)
        Me.PromptLabel.TabIndex = 0
        Me.PromptLabel.Text = "Enter your password for secure access to encrypted information.(minimum 4 charact"& _ 
    "ers,max 30)"
        '
        'ShowPasswordCheckBox
        '
        Me.ShowPasswordCheckBox.AutoSize = true
        Me.ShowPasswordCheckBox.Checked = true
        Me.ShowPasswordCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowPasswordCheckBox.Location = New System.Drawing.Point(65, 68)
        Me.ShowPasswordCheckBox.Name = "CheckBox1"
        Me.ShowPasswordCheckBox.Size = New System.Drawing.Size(96, 30)
        Me.ShowPasswordCheckBox.TabIndex = 3
        Me.ShowPasswordCheckBox.Text = "Show passphrase"
        Me.ShowPasswordCheckBox.UseVisualStyleBackColor = true
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(65, 105)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(307, 27)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = true
        '
        'IconList
        '
        Me.IconList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.IconList.ImageSize = New System.Drawing.Size(16, 16)
        Me.IconList.TransparentColor = System.Drawing.Color.Transparent
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(16, 13)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(42, 54)
        Me.LogoPictureBox.TabIndex = 5
        Me.LogoPictureBox.TabStop = false
        '
        'FirstTimeLabel
        '
        Me.FirstTimeLabel.AutoSize = false
        Me.FirstTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstTimeLabel.Location = New System.Drawing.Point(82, 42)
        Me.FirstTimeLabel.Name = "lblFirstTime"
        Me.FirstTimeLabel.Size = New System.Drawing.Size(266, 23)
        Me.FirstTimeLabel.TabIndex = 7
        Me.FirstTimeLabel.Text = "Select Yes to call program, No to do not"
        Me.FirstTimeLabel.Visible = false
        '
        'CheckTimer
        '
        '
        'KeyStorePassphraseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 139)
        Me.ControlBox = false
        Me.Controls.Add(Me.FirstTimeLabel)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.ShowPasswordCheckBox)
        Me.Controls.Add(Me.PromptLabel)
        Me.Controls.Add(Me.BtnKeyStorePassPhrase)
        Me.Controls.Add(Me.TxtKeyStorePassphrase)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "KeyStorePassphraseForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TxtKeyStorePassphrase As System.Windows.Forms.TextBox
    Friend WithEvents BtnKeyStorePassPhrase As System.Windows.Forms.Button
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents ShowPasswordCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FirstTimeLabel As System.Windows.Forms.Label
    Friend WithEvents CheckTimer As System.Windows.Forms.Timer
End Class
