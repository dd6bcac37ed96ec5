Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainRibbon As System.Windows.Forms.Ribbon
    Friend WithEvents PrimaryTab As System.Windows.Forms.RibbonTab
    Friend WithEvents SecondaryTab As System.Windows.Forms.RibbonTab
    Friend WithEvents TertiaryTab As System.Windows.Forms.RibbonTab
    Friend WithEvents PrimaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SecondaryPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents TertiaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents KeyGenerationButton As System.Windows.Forms.RibbonButton
    Friend WithEvents FourthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FifthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SixthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SeventhPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents PgpEncryptForm2Button As System.Windows.Forms.RibbonButton
    Friend WithEvents PgpMainButton As System.Windows.Forms.RibbonButton
    Friend WithEvents PgpButton As System.Windows.Forms.RibbonButton
    Friend WithEvents FourthTab As System.Windows.Forms.RibbonTab
    Friend WithEvents EighthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents KeyImportButton As System.Windows.Forms.RibbonButton
    Friend WithEvents NinthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents PgpKeyExportButton As System.Windows.Forms.RibbonButton
    Friend WithEvents KeyExportButton As System.Windows.Forms.RibbonButton
    Friend WithEvents ExportKeysButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents KeyManagerForm2Button As System.Windows.Forms.RibbonButton
    Friend WithEvents EleventhPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents KeyListForm2Button As System.Windows.Forms.RibbonButton
    Friend WithEvents TwelfthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents ThirteenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FourteenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FifteenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents TenthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents EleventhButton As System.Windows.Forms.RibbonButton
    Friend WithEvents ExternalProgramButton As System.Windows.Forms.RibbonButton
    Friend WithEvents DeactivationButton As System.Windows.Forms.RibbonButton
    Friend WithEvents FourteenthButton As System.Windows.Forms.RibbonButton
End Class
