Partial Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents PreferredAlgorithmsLabel As System.Windows.Forms.Label
    Friend WithEvents AdvancedTab As System.Windows.Forms.TabPage
    Public WithEvents ExpirationDatePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents ExpirationLabel As System.Windows.Forms.Label
    Public WithEvents ZipCheck As System.Windows.Forms.CheckBox
    Public WithEvents ExpiresOption As System.Windows.Forms.RadioButton
    Public WithEvents Ripemd160Check As System.Windows.Forms.CheckBox
    Public WithEvents NeverExpiresOption As System.Windows.Forms.RadioButton
    Public WithEvents Md2Check As System.Windows.Forms.CheckBox
    Public WithEvents Sha1Check As System.Windows.Forms.CheckBox
    Public WithEvents Sha224Check As System.Windows.Forms.CheckBox
    Public WithEvents Sha512Check As System.Windows.Forms.CheckBox
    Public WithEvents BlowfishCheck As System.Windows.Forms.CheckBox
    Public WithEvents TwofishCheck As System.Windows.Forms.CheckBox
    Public WithEvents SaferCheck As System.Windows.Forms.CheckBox
    Public WithEvents DesCheck As System.Windows.Forms.CheckBox
    Public WithEvents IdeaCheck As System.Windows.Forms.CheckBox
    Public WithEvents Aes256Check As System.Windows.Forms.CheckBox
    Public WithEvents UncompressedCheck As System.Windows.Forms.CheckBox
    Public WithEvents Sha384Check As System.Windows.Forms.CheckBox
    Public WithEvents Aes192Check As System.Windows.Forms.CheckBox
    Public WithEvents Bzip2Check As System.Windows.Forms.CheckBox
    Public WithEvents Sha256Check As System.Windows.Forms.CheckBox
    Public WithEvents Aes128Check As System.Windows.Forms.CheckBox
    Public WithEvents ZlibCheck As System.Windows.Forms.CheckBox
    Public WithEvents Md5Check As System.Windows.Forms.CheckBox
    Public WithEvents TripleDesCheck As System.Windows.Forms.CheckBox
    Public WithEvents Cast5Check As System.Windows.Forms.CheckBox
    Private WithEvents CompressionLabel As System.Windows.Forms.Label
    Private WithEvents HashLabel As System.Windows.Forms.Label
    Private WithEvents CipherLabel As System.Windows.Forms.Label
    Public WithEvents KeyTypeCombo As System.Windows.Forms.ComboBox
End Class
