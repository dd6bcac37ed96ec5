<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyDetailsForm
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
    private sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = new System.ComponentModel.ComponentResourceManager(GetType(KeyDetailsForm))
        Me.keyPhoto1 = new System.Windows.Forms.PictureBox
        Me.btnClose = new System.Windows.Forms.Button
        Me.cmbCompressions = new System.Windows.Forms.ComboBox
        Me.cmbHashes = new System.Windows.Forms.ComboBox
        Me.cmbCiphers = new System.Windows.Forms.ComboBox
        Me.lblTrust = new System.Windows.Forms.Label
        Me.lblKeySize = new System.Windows.Forms.Label
        Me.lblExpired = new System.Windows.Forms.Label
        Me.lblCreated = new System.Windows.Forms.Label
        Me.lblAlgorithm = new System.Windows.Forms.Label
        Me.lblKeyIDHex = new System.Windows.Forms.Label
        Me.label7 = new System.Windows.Forms.Label
        Me.label6 = new System.Windows.Forms.Label
        Me.label10 = new System.Windows.Forms.Label
        Me.label9 = new System.Windows.Forms.Label
        Me.label4 = new System.Windows.Forms.Label
        Me.label8 = new System.Windows.Forms.Label
        Me.label3 = new System.Windows.Forms.Label
        Me.label5 = new System.Windows.Forms.Label
        Me.label2 = new System.Windows.Forms.Label
        Me.label11 = new System.Windows.Forms.Label
        Me.label1 = new System.Windows.Forms.Label
        Me.txtSubKeys = new System.Windows.Forms.TextBox
        Me.txtUserIDs = new System.Windows.Forms.TextBox
        CType(Me.keyPhoto1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'keyPhoto1
        '
        Me.keyPhoto1.Image = CType(resources.GetObject("keyPhoto1.Image"),System.Drawing.Image)
        Me.keyPhoto1.Location = New System.Drawing.Point(20, 132)
        Me.keyPhoto1.Name = "keyPhoto1"
        Me.keyPhoto1.Size = New System.Drawing.Size(155, 133)
        Me.keyPhoto1.TabIndex = 0
        Me.keyPhoto1.TabStop = false
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(20, 270)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(155, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = true
        '
        'cmbCompressions
        '
        Me.cmbCompressions.FormattingEnabled = true
        Me.cmbCompressions.IntegralHeight = false
        Me.cmbCompressions.Location = New System.Drawing.Point(20, 376)
        Me.cmbCompressions.Name = "cmbCompressions"
        Me.cmbCompressions.Size = New System.Drawing.Size(155, 21)
        Me.cmbCompressions.TabIndex = 17
        '
        'cmbHashes
        '
        Me.cmbHashes.FormattingEnabled = true
        Me.cmbHashes.IntegralHeight = false
        Me.cmbHashes.Location = New System.Drawing.Point(20, 345)
        Me.cmbHashes.Name = "cmbHashes"
        Me.cmbHashes.Size = New System.Drawing.Size(155, 21)
        Me.cmbHashes.TabIndex = 14
        '
        'cmbCiphers
        '
        Me.cmbCiphers.FormattingEnabled = true
        Me.cmbCiphers.IntegralHeight = false
        Me.cmbCiphers.Location = New System.Drawing.Point(20, 314)
        Me.cmbCiphers.Name = "cmbCiphers"
        Me.cmbCiphers.Size = New System.Drawing.Size(155, 21)
        Me.cmbCiphers.TabIndex = 12
        '
        'lblTrust
        '
        Me.lblTrust.AutoSize = true
        Me.lblTrust.Location = New System.Drawing.Point(188, 416)
        Me.lblTrust.Name = "lblTrust"
        Me.lblTrust.Size = New System.Drawing.Size(191, 25)
        Me.lblTrust.TabIndex = 22
        Me.lblTrust.Text = "lblTrust"
        '
        'lblKeySize
        '
        Me.lblKeySize.AutoSize = true
        Me.lblKeySize.Location = New System.Drawing.Point(188, 385)
        Me.lblKeySize.Name = "lblKeySize"
        Me.lblKeySize.Size = New System.Drawing.Size(191, 25)
        Me.lblKeySize.TabIndex = 21
        Me.lblKeySize.Text = "lblKeySize"
        '
        'lblExpired
        '
        Me.lblExpired.AutoSize = true
        Me.lblExpired.Location = New System.Drawing.Point(188, 354)
        Me.lblExpired.Name = "lblExpired"
        Me.lblExpired.Size = New System.Drawing.Size(191, 25)
        Me.lblExpired.TabIndex = 20
        Me.lblExpired.Text = "lblExpired"
        '
        'lblCreated
        '
        Me.lblCreated.AutoSize = true
        Me.lblCreated.Location = New System.Drawing.Point(188, 323)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.Size = New System.Drawing.Size(191, 25)
        Me.lblCreated.TabIndex = 19
        Me.lblCreated.Text = "lblCreated"
        '
        'lblAlgorithm
        '
        Me.lblAlgorithm.AutoSize = true
        Me.lblAlgorithm.Location = New System.Drawing.Point(188, 292)
        Me.lblAlgorithm.Name = "lblAlgorithm"
        Me.lblAlgorithm.Size = New System.Drawing.Size(191, 25)
        Me.lblAlgorithm.TabIndex = 18
        Me.lblAlgorithm.Text = "lblAlgorithm"
        '
        'lblKeyIDHex
        '
        Me.lblKeyIDHex.AutoSize = true
        Me.lblKeyIDHex.Location = New System.Drawing.Point(188, 134)
        Me.lblKeyIDHex.Name = "lblKeyIDHex"
        Me.lblKeyIDHex.Size = New System.Drawing.Size(191, 25)
        Me.lblKeyIDHex.TabIndex = 0
        Me.lblKeyIDHex.Text = "lblKeyIDHex"
        '
        'label7
        '
        Me.label7.AutoSize = true
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(31, 214)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(128, 13)
        Me.label7.TabIndex = 0
        Me.label7.Text = "Prefered compresions:"
        '
        'label6
        '
        Me.label6.AutoSize = true
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(31, 186)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(123, 13)
        Me.label6.TabIndex = 0
        Me.label6.Text = "Prefered hash algorithms:"
        '
        'label10
        '
        Me.label10.AutoSize = true
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(31, 158)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(142, 13)
        Me.label10.TabIndex = 0
        Me.label10.Text = "Prefered cipher algorithms:"
        '
        'label9
        '
        Me.label9.AutoSize = true
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(189, 312)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(76, 13)
        Me.label9.TabIndex = 0
        Me.label9.Text = "Primary Subkey"
        '
        'label4
        '
        Me.label4.AutoSize = true
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(189, 281)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(116, 13)
        Me.label4.TabIndex = 0
        Me.label4.Text = "Primary Subkey numbers"
        '
        'label8
        '
        Me.label8.AutoSize = true
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(189, 250)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(86, 13)
        Me.label8.TabIndex = 0
        Me.label8.Text = "Trust model level:"
        '
        'label3
        '
        Me.label3.AutoSize = true
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(189, 220)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(51, 13)
        Me.label3.TabIndex = 0
        Me.label3.Text = "Key size:"
        '
        'label5
        '
        Me.label5.AutoSize = true
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(189, 189)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(53, 13)
        Me.label5.TabIndex = 0
        Me.label5.Text = "Expireson"
        '
        'label2
        '
        Me.label2.AutoSize = true
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(189, 158)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(71, 13)
        Me.label2.TabIndex = 0
        Me.label2.Text = "Created&date:"
        '
        'label11
        '
        Me.label11.AutoSize = true
        Me.label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(189, 428)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(36, 13)
        Me.label11.TabIndex = 0
        Me.label11.Text = "Trust:"
        '
        'label1
        '
        Me.label1.AutoSize = true
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(189, 128)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(76, 13)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Long Key ID:"
        '
        'txtSubKeys
        '
        Me.txtSubKeys.Location = New System.Drawing.Point(13, 28)
        Me.txtSubKeys.Multiline = true
        Me.txtSubKeys.Name = "txtSubKeys"
        Me.txtSubKeys.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSubKeys.Size = New System.Drawing.Size(362, 27)
        Me.txtSubKeys.TabIndex = 0
        '
        'txtUserIDs
        '
        Me.txtUserIDs.Location = New System.Drawing.Point(13, 3)
        Me.txtUserIDs.Multiline = true
        Me.txtUserIDs.Name = "txtUserIDs"
        Me.txtUserIDs.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUserIDs.Size = New System.Drawing.Size(362, 26)
        Me.txtUserIDs.TabIndex = 0
        '
        'myKeysForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 470)
        Me.Controls.Add(Me.keyPhoto1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cmbCompressions)
        Me.Controls.Add(Me.cmbHashes)
        Me.Controls.Add(Me.cmbCiphers)
        Me.Controls.Add(Me.lblTrust)
        Me.Controls.Add(Me.lblKeySize)
        Me.Controls.Add(Me.lblExpired)
        Me.Controls.Add(Me.lblCreated)
        Me.Controls.Add(Me.lblAlgorithm)
        Me.Controls.Add(Me.lblKeyIDHex)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txtSubKeys)
        Me.Controls.Add(Me.txtUserIDs)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.Name = "myKeysForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KeyPair Information"
        CType(Me.keyPhoto1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Private WithEvents keyPhoto1 As System.Windows.Forms.PictureBox
    Private WithEvents btnClose As System.Windows.Forms.Button
    Private WithEvents cmbCompressions As System.Windows.Forms.ComboBox
    Private WithEvents cmbHashes As System.Windows.Forms.ComboBox
    Private WithEvents cmbCiphers As System.Windows.Forms.ComboBox
    Private WithEvents lblTrust As System.Windows.Forms.Label
    Private WithEvents lblKeySize As System.Windows.Forms.Label
    Private WithEvents lblExpired As System.Windows.Forms.Label
    Private WithEvents lblCreated As System.Windows.Forms.Label
    Private WithEvents lblAlgorithm As System.Windows.Forms.Label
    Private WithEvents lblKeyIDHex As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txtSubKeys As System.Windows.Forms.TextBox
    Private WithEvents txtUserIDs As System.Windows.Forms.TextBox
End Class
