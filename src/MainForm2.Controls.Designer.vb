Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents PgpEncryptButton As System.Windows.Forms.RibbonButton
    Friend WithEvents EncryptionForm2Button As System.Windows.Forms.RibbonButton
    Friend WithEvents EncryptionButton As System.Windows.Forms.RibbonButton
    Friend WithEvents MainPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents CompressionComboBox As System.Windows.Forms.RibbonComboBox
    Friend WithEvents SecondaryComboBox As System.Windows.Forms.RibbonComboBox
    Friend WithEvents TertiaryComboBox As System.Windows.Forms.RibbonComboBox
    Private WithEvents HiddenComboBox As System.Windows.Forms.RibbonComboBox
    Friend WithEvents OptionCheckBox As System.Windows.Forms.RibbonCheckBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MainTab As System.Windows.Forms.RibbonTab
    Friend WithEvents SecondaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents ChangePrivateKeyPassphraseButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TertiaryPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents KeyListButton As System.Windows.Forms.RibbonButton
    Friend WithEvents QuaternaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents PgpToolButton As System.Windows.Forms.RibbonButton
    Friend WithEvents PgpFileButton As System.Windows.Forms.RibbonButton
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents BackupButton As System.Windows.Forms.RibbonButton
    Friend WithEvents SecondaryTab2 As System.Windows.Forms.RibbonTab
    Friend WithEvents QuinaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents ComputerInfoButton As System.Windows.Forms.RibbonButton
    Friend WithEvents SenaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreTrayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitTrayMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
