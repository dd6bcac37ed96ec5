Partial Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents AdvancedTab As System.Windows.Forms.TabPage
    Public WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents HintLabel As System.Windows.Forms.Label
    Public WithEvents AutoSaveCheck As System.Windows.Forms.CheckBox
    Public WithEvents SmallSizeOption As System.Windows.Forms.RadioButton
    Public WithEvents ShowToolbarCheck As System.Windows.Forms.CheckBox
    Public WithEvents LargeSizeOption As System.Windows.Forms.RadioButton
    Public WithEvents ShowStatusBarCheck As System.Windows.Forms.CheckBox
    Public WithEvents ConfirmExitCheck As System.Windows.Forms.CheckBox
    Public WithEvents ReopenLastFileCheck As System.Windows.Forms.CheckBox
    Public WithEvents CheckSpellingCheck As System.Windows.Forms.CheckBox
    Public WithEvents WordWrapCheck As System.Windows.Forms.CheckBox
    Public WithEvents LineNumbersCheck As System.Windows.Forms.CheckBox
    Public WithEvents HighlightSyntaxCheck As System.Windows.Forms.CheckBox
    Public WithEvents BackupOnSaveCheck As System.Windows.Forms.CheckBox
    Public WithEvents TrimWhitespaceCheck As System.Windows.Forms.CheckBox
    Public WithEvents ShowHiddenFilesCheck As System.Windows.Forms.CheckBox
    Public WithEvents NoneCheckBox As System.Windows.Forms.CheckBox
    Public WithEvents CompactModeCheck As System.Windows.Forms.CheckBox
    Public WithEvents AutoUpdateCheck As System.Windows.Forms.CheckBox
    Public WithEvents Bzip2CheckBox As System.Windows.Forms.CheckBox
    Public WithEvents RememberWindowCheck As System.Windows.Forms.CheckBox
    Public WithEvents ShowTooltipsCheck As System.Windows.Forms.CheckBox
    Public WithEvents ConfirmDeleteCheck As System.Windows.Forms.CheckBox
    Public WithEvents AllowDragDropCheck As System.Windows.Forms.CheckBox
    Public WithEvents EnableSoundCheck As System.Windows.Forms.CheckBox
    Public WithEvents ShowLineEndingsCheck As System.Windows.Forms.CheckBox
    Private WithEvents ErrorLabel As System.Windows.Forms.Label
    Private WithEvents CaptionLabel As System.Windows.Forms.Label
    Private WithEvents FooterLabel As System.Windows.Forms.Label
    Public WithEvents AlgorithmCombo As System.Windows.Forms.ComboBox
End Class
