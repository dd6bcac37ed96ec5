<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ByteArrayButton = New System.Windows.Forms.Button()
        Me.OpenDialogButton = New System.Windows.Forms.Button()
        Me.CheckFileChangesButton = New System.Windows.Forms.Button()
        Me.ChangeSlightlyButton = New System.Windows.Forms.Button()
        Me.SelectFileButton = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OverWipeTextBox = New System.Windows.Forms.TextBox()
        Me.OverWipeButton = New System.Windows.Forms.Button()
        Me.OverWipeLabel = New System.Windows.Forms.Label()
        Me.CountTextBox = New System.Windows.Forms.TextBox()
        Me.DateTestButton = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HashTextBox = New System.Windows.Forms.TextBox()
        Me.HashButton = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CdButton = New System.Windows.Forms.Button()
        Me.TakeOwnershipButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HasherButton = New System.Windows.Forms.Button()
        Me.HasherTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ByteArrayButton
        '
        Me.ByteArrayButton.Location = New System.Drawing.Point(12, 41)
        Me.ByteArrayButton.Name = "btnByteArray"
        Me.ByteArrayButton.Size = New System.Drawing.Size(75, 23)
        Me.ByteArrayButton.TabIndex = 1
        Me.ByteArrayButton.Text = "FileToByte"
        Me.ByteArrayButton.UseVisualStyleBackColor = True
        '
        'OpenDialogButton
        '
        Me.OpenDialogButton.Location = New System.Drawing.Point(12, 70)
        Me.OpenDialogButton.Name = "btnOpenDialog"
        Me.OpenDialogButton.Size = New System.Drawing.Size(75, 23)
        Me.OpenDialogButton.TabIndex = 2
        Me.OpenDialogButton.Text = "Open Dialog"
        Me.OpenDialogButton.UseVisualStyleBackColor = True
        '
        'CheckFileChangesButton
        '
        Me.CheckFileChangesButton.Location = New System.Drawing.Point(12, 99)
        Me.CheckFileChangesButton.Name = "btnCheckFileChanges"
        Me.CheckFileChangesButton.Size = New System.Drawing.Size(75, 23)
        Me.CheckFileChangesButton.TabIndex = 3
        Me.CheckFileChangesButton.Text = "btnCheckFileChanges"
        Me.CheckFileChangesButton.UseVisualStyleBackColor = True
        '
        'ChangeSlightlyButton
        '
        Me.ChangeSlightlyButton.Location = New System.Drawing.Point(12, 128)
        Me.ChangeSlightlyButton.Name = "btnChangeSlightly"
        Me.ChangeSlightlyButton.Size = New System.Drawing.Size(75, 23)
        Me.ChangeSlightlyButton.TabIndex = 4
        Me.ChangeSlightlyButton.Text = "btnChangeSlightly"
        Me.ChangeSlightlyButton.UseVisualStyleBackColor = True
        '
        'SelectFileButton
        '
        Me.SelectFileButton.Location = New System.Drawing.Point(12, 157)
        Me.SelectFileButton.Name = "btnSelectFile"
        Me.SelectFileButton.Size = New System.Drawing.Size(75, 23)
        Me.SelectFileButton.TabIndex = 5
        Me.SelectFileButton.Text = "btnSelectFile"
        Me.SelectFileButton.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 186)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'OverWipeTextBox
        '
        Me.OverWipeTextBox.Location = New System.Drawing.Point(118, 12)
        Me.OverWipeTextBox.Name = "txtOverWipe"
        Me.OverWipeTextBox.Size = New System.Drawing.Size(200, 20)
        Me.OverWipeTextBox.TabIndex = 7
        '
        'OverWipeButton
        '
        Me.OverWipeButton.Location = New System.Drawing.Point(324, 10)
        Me.OverWipeButton.Name = "btnOverWipe"
        Me.OverWipeButton.Size = New System.Drawing.Size(75, 23)
        Me.OverWipeButton.TabIndex = 8
        Me.OverWipeButton.Text = "OverWipe"
        Me.OverWipeButton.UseVisualStyleBackColor = True
        '
        'OverWipeLabel
        '
        Me.OverWipeLabel.Location = New System.Drawing.Point(118, 41)
        Me.OverWipeLabel.Name = "lblOverWipe"
        Me.OverWipeLabel.Size = New System.Drawing.Size(200, 13)
        Me.OverWipeLabel.TabIndex = 9
        '
        'CountTextBox
        '
        Me.CountTextBox.Location = New System.Drawing.Point(118, 70)
        Me.CountTextBox.Name = "txtCount"
        Me.CountTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CountTextBox.TabIndex = 10
        '
        'DateTestButton
        '
        Me.DateTestButton.Location = New System.Drawing.Point(224, 68)
        Me.DateTestButton.Name = "btnDateTest"
        Me.DateTestButton.Size = New System.Drawing.Size(75, 23)
        Me.DateTestButton.TabIndex = 11
        Me.DateTestButton.Text = "Date"
        Me.DateTestButton.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(118, 99)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(224, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Label1"
        '
        'HashTextBox
        '
        Me.HashTextBox.Location = New System.Drawing.Point(118, 128)
        Me.HashTextBox.Name = "txtHash"
        Me.HashTextBox.Size = New System.Drawing.Size(200, 20)
        Me.HashTextBox.TabIndex = 14
        '
        'HashButton
        '
        Me.HashButton.Location = New System.Drawing.Point(324, 126)
        Me.HashButton.Name = "bthHash"
        Me.HashButton.Size = New System.Drawing.Size(75, 23)
        Me.HashButton.TabIndex = 15
        Me.HashButton.Text = "hash"
        Me.HashButton.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(118, 186)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(281, 95)
        Me.ListBox1.TabIndex = 16
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 215)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "FindALL"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 244)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(118, 287)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(281, 20)
        Me.TextBox2.TabIndex = 19
        '
        'CdButton
        '
        Me.CdButton.Location = New System.Drawing.Point(12, 273)
        Me.CdButton.Name = "btnCD"
        Me.CdButton.Size = New System.Drawing.Size(75, 23)
        Me.CdButton.TabIndex = 20
        Me.CdButton.Text = "cd"
        Me.CdButton.UseVisualStyleBackColor = True
        '
        'TakeOwnershipButton
        '
        Me.TakeOwnershipButton.Location = New System.Drawing.Point(12, 302)
        Me.TakeOwnershipButton.Name = "btnTakeOwnership"
        Me.TakeOwnershipButton.Size = New System.Drawing.Size(75, 23)
        Me.TakeOwnershipButton.TabIndex = 21
        Me.TakeOwnershipButton.Text = "hash2"
        Me.TakeOwnershipButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 157)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Label2"
        '
        'HasherButton
        '
        Me.HasherButton.Location = New System.Drawing.Point(324, 313)
        Me.HasherButton.Name = "btnHasher"
        Me.HasherButton.Size = New System.Drawing.Size(75, 23)
        Me.HasherButton.TabIndex = 24
        Me.HasherButton.Text = "hash"
        Me.HasherButton.UseVisualStyleBackColor = True
        '
        'HasherTextBox
        '
        Me.HasherTextBox.Location = New System.Drawing.Point(118, 315)
        Me.HasherTextBox.Name = "txtHasher"
        Me.HasherTextBox.Size = New System.Drawing.Size(200, 20)
        Me.HasherTextBox.TabIndex = 23
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 350)
        Me.Controls.Add(Me.HasherTextBox)
        Me.Controls.Add(Me.HasherButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TakeOwnershipButton)
        Me.Controls.Add(Me.CdButton)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.HashButton)
        Me.Controls.Add(Me.HashTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DateTestButton)
        Me.Controls.Add(Me.CountTextBox)
        Me.Controls.Add(Me.OverWipeLabel)
        Me.Controls.Add(Me.OverWipeButton)
        Me.Controls.Add(Me.OverWipeTextBox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.SelectFileButton)
        Me.Controls.Add(Me.ChangeSlightlyButton)
        Me.Controls.Add(Me.CheckFileChangesButton)
        Me.Controls.Add(Me.OpenDialogButton)
        Me.Controls.Add(Me.ByteArrayButton)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ByteArrayButton As System.Windows.Forms.Button
    Friend WithEvents OpenDialogButton As System.Windows.Forms.Button
    Friend WithEvents CheckFileChangesButton As System.Windows.Forms.Button
    Friend WithEvents ChangeSlightlyButton As System.Windows.Forms.Button
    Friend WithEvents SelectFileButton As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OverWipeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OverWipeButton As System.Windows.Forms.Button
    Friend WithEvents OverWipeLabel As System.Windows.Forms.Label
    Friend WithEvents CountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTestButton As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HashTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HashButton As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CdButton As System.Windows.Forms.Button
    Friend WithEvents TakeOwnershipButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HasherButton As System.Windows.Forms.Button
    Friend WithEvents HasherTextBox As System.Windows.Forms.TextBox

End Class
