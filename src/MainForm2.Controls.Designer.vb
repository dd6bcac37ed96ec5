Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents SecondaryButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents TertiaryButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents MainPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents CompressionComboBox As System.Windows.Forms.RibbonComboBox
    Friend WithEvents SecondaryComboBox As System.Windows.Forms.RibbonComboBox
    Friend WithEvents TertiaryComboBox As System.Windows.Forms.RibbonComboBox
    Private WithEvents HiddenComboBox As System.Windows.Forms.RibbonComboBox
    Friend WithEvents OptionCheckBox As System.Windows.Forms.RibbonCheckBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MainTab As System.Windows.Forms.RibbonTab
    Friend WithEvents SecondaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents QuaternaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TertiaryPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents QuinaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents QuaternaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SenaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents SeptenaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents OctonaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents SecondaryTab2 As System.Windows.Forms.RibbonTab
    Friend WithEvents QuinaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents NonaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents SenaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TrayMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrayMenuItem2 As System.Windows.Forms.ToolStripMenuItem
End Class
