Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    Private WithEvents HeaderLabel As System.Windows.Forms.Label
    Private WithEvents FooterLabel2 As System.Windows.Forms.Label
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Public WithEvents FormatCombo As System.Windows.Forms.ComboBox
    Public WithEvents EncodingCombo As System.Windows.Forms.ComboBox
    Private WithEvents HintLabel2 As System.Windows.Forms.Label
    Public WithEvents ImportProgress As System.Windows.Forms.ProgressBar
    Public WithEvents InputBox As System.Windows.Forms.TextBox
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ArchiveCheck As System.Windows.Forms.CheckBox
    Private WithEvents PathLabel As System.Windows.Forms.Label
    Private WithEvents SizeLabel As System.Windows.Forms.Label
    Public WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents ElapsedLabel As System.Windows.Forms.Label
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents DelayBox As System.Windows.Forms.TextBox
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents StrengthLabel As System.Windows.Forms.Label
    Public WithEvents KeyBox As System.Windows.Forms.TextBox
    Friend WithEvents HelpTips As System.Windows.Forms.ToolTip

    Public Sub InitializeComponent()
        SuspendLayout()
        AutoScaleDimensions = New SizeF(96F, 96F)
        BackColor = Color.Black
        ClientSize = New Size(784, 561)
        DoubleBuffered = True
        ForeColor = Color.WhiteSmoke
        FormBorderStyle = FormBorderStyle.None
        KeyPreview = True
        MaximizeBox = False
        MinimizeBox = False
        Name = "encrypt"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "Encrypt"
        TopMost = True
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
