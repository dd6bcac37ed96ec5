<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PictureInfoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PictureInfoForm))
        Me.Picture = New System.Windows.Forms.PictureBox()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.InfoGroup = New System.Windows.Forms.GroupBox()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.Picture.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.Picture.Location = New System.Drawing.Point(11, 12)
        Me.Picture.Name = "PictureBox1"
        Me.Picture.Size = New System.Drawing.Size(52, 39)
        Me.Picture.TabIndex = 1
        Me.Picture.TabStop = False
        '
        'Label1
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(69, 4)
        Me.FirstLabel.Name = "Label1"
        Me.FirstLabel.Size = New System.Drawing.Size(246, 16)
        Me.FirstLabel.TabIndex = 6
        Me.FirstLabel.Text = "SSES Shared Storage Encrypted Synchronizer"
        '
        'Label2
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SecondLabel.Location = New System.Drawing.Point(69, 24)
        Me.SecondLabel.Name = "Label2"
        Me.SecondLabel.Size = New System.Drawing.Size(350, 16)
        Me.SecondLabel.TabIndex = 7
        Me.SecondLabel.Text = "© 2011 SSES v1.0. All rights reserved."
        '
        'Label3
        '
        Me.ThirdLabel.AutoSize = True
        Me.ThirdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ThirdLabel.Location = New System.Drawing.Point(69, 44)
        Me.ThirdLabel.Name = "Label3"
        Me.ThirdLabel.Size = New System.Drawing.Size(550, 16)
        Me.ThirdLabel.TabIndex = 8
        Me.ThirdLabel.Text = "Developed by Quillo (Brenna Vasko) & SSES Community"
        '
        'GroupBox1
        '
        Me.InfoGroup.Location = New System.Drawing.Point(3, 63)
        Me.InfoGroup.Name = "GroupBox1"
        Me.InfoGroup.Size = New System.Drawing.Size(547, 74)
        Me.InfoGroup.TabIndex = 9
        Me.InfoGroup.TabStop = False
        Me.InfoGroup.Text = "Credits"
        '
        'About_dialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(553, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.Picture)
        Me.Controls.Add(Me.InfoGroup)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About_dialog"
        Me.Text = "About_dialog"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents InfoGroup As System.Windows.Forms.GroupBox
End Class
