Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    Private WithEvents KeyTypeLabel As System.Windows.Forms.Label
    Private WithEvents CharactersLabel As System.Windows.Forms.Label
    Friend WithEvents KeyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CurveLabel As System.Windows.Forms.Label
    Public WithEvents CurveCombo As System.Windows.Forms.ComboBox
    Public WithEvents KeySizeCombo As System.Windows.Forms.ComboBox
    Private WithEvents KeySizeLabel As System.Windows.Forms.Label
    Public WithEvents GenerationProgress As System.Windows.Forms.ProgressBar
    Public WithEvents UserNameBox As System.Windows.Forms.TextBox
    Friend WithEvents UserNameLabel As System.Windows.Forms.Label
    Friend WithEvents HidePassphraseCheck As System.Windows.Forms.CheckBox
    Private WithEvents EmailLabel As System.Windows.Forms.Label
    Private WithEvents PassphraseLabel As System.Windows.Forms.Label
    Public WithEvents PassphraseBox As System.Windows.Forms.TextBox
    Friend WithEvents UserIdGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents CreateKeyButton As System.Windows.Forms.Button
    Friend WithEvents RandomPassphraseLabel As System.Windows.Forms.Label
    Friend WithEvents StrengthCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents PassphraseLengthBox As System.Windows.Forms.TextBox
    Friend WithEvents GeneratePassphraseButton As System.Windows.Forms.Button
    Friend WithEvents StrengthLabel As System.Windows.Forms.Label
    Public WithEvents EmailBox As System.Windows.Forms.TextBox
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
