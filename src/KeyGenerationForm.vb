Imports DidiSoft.Pgp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class KeyGenerationForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses, and Friend lets
    ''' other code in the same assembly reach them directly.
    ''' </summary>
    Friend WithEvents tabControlKeyGen As System.Windows.Forms.TabControl
    Friend WithEvents tabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents chkUncompressed As System.Windows.Forms.CheckBox
    Friend WithEvents rbtExpires As System.Windows.Forms.RadioButton
    Friend WithEvents chkRipemd160 As System.Windows.Forms.CheckBox
    Friend WithEvents rbtNever As System.Windows.Forms.RadioButton
    Friend WithEvents chkMd2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSha1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSha224 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSha512 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlowfish As System.Windows.Forms.CheckBox
    Friend WithEvents chkTwofish As System.Windows.Forms.CheckBox
    Friend WithEvents chkSafer As System.Windows.Forms.CheckBox
    Friend WithEvents chkDes As System.Windows.Forms.CheckBox
    Friend WithEvents chkIdea As System.Windows.Forms.CheckBox
    Friend WithEvents chkAes256 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBzip2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSha384 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAes192 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZlib As System.Windows.Forms.CheckBox
    Friend WithEvents chkSha256 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAes128 As System.Windows.Forms.CheckBox
    Friend WithEvents chkZip As System.Windows.Forms.CheckBox
    Friend WithEvents chkMd5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTripleDes As System.Windows.Forms.CheckBox
    Friend WithEvents chkCast5 As System.Windows.Forms.CheckBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents label98 As System.Windows.Forms.Label
    Friend WithEvents cmbEcCurve As System.Windows.Forms.ComboBox
    Friend WithEvents cmbKeySize2048 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents label127 As System.Windows.Forms.Label
    Friend WithEvents checkBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnCreateKey As System.Windows.Forms.Button
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents txtChrCount As System.Windows.Forms.TextBox
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents lblProgressBar22 As System.Windows.Forms.Label
    Friend WithEvents txtUserId As System.Windows.Forms.TextBox
    Friend WithEvents toolTipInfo As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' A bare file name with no directory part, so any path built from it depends on where it is
    ''' later combined or opened.
    ''' </summary>
    Private Const _keyStoreFileName As String = "local.keystore"

    ''' <summary>
    ''' Declared here but never assigned in this file, so it stays Nothing until some other code
    ''' sets it.
    ''' </summary>
    Private _keyStore As DidiSoft.Pgp.KeyStore
    'table to store key information
    Private _keyPairs As New List(Of KeyPairInformation)
    Private _keyTypeNames As String()

    Public Sub New()
        ' VB array bounds are upper indexes, so subtracting one makes the length equal the value
        ' read; for example, a value of 3 gives elements 0 to 2.
        Dim typeNames As String() = New String(ResourceTable.ReadInt32(6668) - 1) {}
        ' Each index read below must fall inside that length or an IndexOutOfRangeException is
        ' thrown. Any slot no line writes stays Nothing, and if two lines share an index the later
        ' write wins.
        typeNames(ResourceTable.ReadInt32(6672)) = StringTable.ReadString(8529)
        typeNames(ResourceTable.ReadInt32(6676)) = StringTable.ReadString(8558)
        typeNames(ResourceTable.ReadInt32(6680)) = StringTable.ReadString(8577)
        typeNames(ResourceTable.ReadInt32(6684)) = StringTable.ReadString(8586)
        typeNames(ResourceTable.ReadInt32(6688)) = StringTable.ReadString(8599)
        typeNames(ResourceTable.ReadInt32(6692)) = StringTable.ReadString(8612)
        typeNames(ResourceTable.ReadInt32(6696)) = StringTable.ReadString(8625)
        ' The field is set only after all seven writes finish, so it never holds a half-filled
        ' array, and the setup call below already sees the finished table.
        _keyTypeNames = typeNames

        ' This call is required by the designer.
        InitializeComponent2()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' components throws.
        Try
            ' False means the call comes from finalization, where managed objects such as the
            ' component container are left alone.
            If disposing Then
                ' The container is Nothing when no designer component was ever created, so the
                ' check avoids a NullReferenceException.
                If _components IsNot Nothing Then
                    _components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
