<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PgpToolForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PgpToolForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._btnDecryptS = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbCompression = New System.Windows.Forms.ComboBox()
        Me.cmbHash = New System.Windows.Forms.ComboBox()
        Me.cmbCypher = New System.Windows.Forms.ComboBox()
        Me._txtPlanString = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me._txtEncryptedString = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me._txtComment = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me._txtPrivKeyID2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me._btnGetID = New System.Windows.Forms.Button()
        Me.txtStringSigningESPassword = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PGP2Compatible = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PGP2Compatible)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me._btnDecryptS)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbCompression)
        Me.GroupBox1.Controls.Add(Me.cmbHash)
        Me.GroupBox1.Controls.Add(Me.cmbCypher)
        Me.GroupBox1.Controls.Add(Me._txtPlanString)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me._txtEncryptedString)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(6, 186)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 136)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Encrypt String"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Hash:"
        '
        'btnDecryptS
        '
        Me._btnDecryptS.Location = New System.Drawing.Point(367, 100)
        Me._btnDecryptS.Name = "btnDecryptS"
        Me._btnDecryptS.Size = New System.Drawing.Size(157, 28)
        Me._btnDecryptS.TabIndex = 8
        Me._btnDecryptS.Text = "  Encrypt String"
        Me._btnDecryptS.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Cypher:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Compression:"
        '
        'cmbCompression
        '
        Me.cmbCompression.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCompression.FormattingEnabled = True
        Me.cmbCompression.Location = New System.Drawing.Point(70, 31)
        Me.cmbCompression.Name = "cmbCompression"
        Me.cmbCompression.Size = New System.Drawing.Size(184, 19)
        Me.cmbCompression.TabIndex = 3
        '
        'cmbHash
        '
        Me.cmbHash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHash.FormattingEnabled = True
        Me.cmbHash.Location = New System.Drawing.Point(70, 87)
        Me.cmbHash.Name = "cmbHash"
        Me.cmbHash.Size = New System.Drawing.Size(184, 19)
        Me.cmbHash.TabIndex = 7
        '
        'cmbCypher
        '
        Me.cmbCypher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCypher.FormattingEnabled = True
        Me.cmbCypher.Location = New System.Drawing.Point(70, 59)
        Me.cmbCypher.Name = "cmbCypher"
        Me.cmbCypher.Size = New System.Drawing.Size(184, 19)
        Me.cmbCypher.TabIndex = 5
        '
        'txtPlanString
        '
        Me._txtPlanString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._txtPlanString.BackColor = System.Drawing.Color.White
        Me._txtPlanString.Location = New System.Drawing.Point(257, 31)
        Me._txtPlanString.Multiline = True
        Me._txtPlanString.Name = "txtPlanString"
        Me._txtPlanString.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._txtPlanString.Size = New System.Drawing.Size(267, 19)
        Me._txtPlanString.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(257, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Plan String:"
        '
        'txtEncryptedString
        '
        Me._txtEncryptedString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._txtEncryptedString.BackColor = System.Drawing.Color.White
        Me._txtEncryptedString.Location = New System.Drawing.Point(6, 142)
        Me._txtEncryptedString.Multiline = True
        Me._txtEncryptedString.Name = "txtEncryptedString"
        Me._txtEncryptedString.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._txtEncryptedString.Size = New System.Drawing.Size(518, 125)
        Me._txtEncryptedString.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Encrypted String:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me._txtComment)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me._txtPrivKeyID2)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me._btnGetID)
        Me.GroupBox2.Controls.Add(Me.txtStringSigningESPassword)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 325)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(524, 218)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Decrypt String"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Comment:"
        '
        'txtComment
        '
        Me._txtComment.BackColor = System.Drawing.Color.White
        Me._txtComment.Location = New System.Drawing.Point(19, 34)
        Me._txtComment.Name = "txtComment"
        Me._txtComment.Size = New System.Drawing.Size(504, 19)
        Me._txtComment.TabIndex = 39
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(3, 1)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 2
        Me.CheckBox5.Text = ""
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(436, 46)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "In order to decrypt a string you need only to enter an encrypted string and a pas" & _
            "sword."
        '
        'txtPrivKeyID
        '
        Me._txtPrivKeyID2.BackColor = System.Drawing.Color.White
        Me._txtPrivKeyID2.Location = New System.Drawing.Point(257, 142)
        Me._txtPrivKeyID2.Name = "txtPrivKeyID"
        Me._txtPrivKeyID2.Size = New System.Drawing.Size(267, 19)
        Me._txtPrivKeyID2.TabIndex = 21
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(257, 126)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(266, 13)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "Private Key ID:"
        '
        'btnGetID
        '
        Me._btnGetID.Location = New System.Drawing.Point(15, 95)
        Me._btnGetID.Name = "btnGetID"
        Me._btnGetID.Size = New System.Drawing.Size(148, 28)
        Me._btnGetID.TabIndex = 1
        Me._btnGetID.Text = "  Decrypt String"
        Me._btnGetID.UseVisualStyleBackColor = True
        '
        'txtStringSigningESPassword
        '
        Me.txtStringSigningESPassword.BackColor = System.Drawing.Color.White
        Me.txtStringSigningESPassword.Location = New System.Drawing.Point(37, 10)
        Me.txtStringSigningESPassword.Name = "txtStringSigningESPassword"
        Me.txtStringSigningESPassword.Size = New System.Drawing.Size(487, 19)
        Me.txtStringSigningESPassword.TabIndex = 3
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(42, 75)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 13)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = ""
        '
        'PGP2Compatible
        '
        Me.PGP2Compatible.AutoSize = True
        Me.PGP2Compatible.Location = New System.Drawing.Point(367, 0)
        Me.PGP2Compatible.Name = "PGP2Compatible"
        Me.PGP2Compatible.Size = New System.Drawing.Size(157, 17)
        Me.PGP2Compatible.TabIndex = 44
        Me.PGP2Compatible.Text = "PGP2.6 Compatible:"
        Me.PGP2Compatible.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(540, 546)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encrypt String"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents _btnDecryptS As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents cmbCompression As System.Windows.Forms.ComboBox
    Private WithEvents cmbHash As System.Windows.Forms.ComboBox
    Private WithEvents cmbCypher As System.Windows.Forms.ComboBox
    Public WithEvents _txtPlanString As System.Windows.Forms.TextBox
    Private WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents _txtEncryptedString As System.Windows.Forms.TextBox
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _txtPrivKeyID2 As System.Windows.Forms.TextBox
    Private WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents _btnGetID As System.Windows.Forms.Button
    Private WithEvents txtStringSigningESPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents _txtComment As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PGP2Compatible As System.Windows.Forms.CheckBox
End Class
