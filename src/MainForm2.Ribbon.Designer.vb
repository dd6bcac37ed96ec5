Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainRibbon As System.Windows.Forms.Ribbon
    Friend WithEvents PrimaryTab As System.Windows.Forms.RibbonTab
    Friend WithEvents SecondaryTab As System.Windows.Forms.RibbonTab
    Friend WithEvents TertiaryTab As System.Windows.Forms.RibbonTab
    Friend WithEvents PrimaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SecondaryPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents TertiaryPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents PrimaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents FourthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FifthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SixthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SeventhPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SecondaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TertiaryButton As System.Windows.Forms.RibbonButton
    Friend WithEvents QuaternaryButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents FourthTab As System.Windows.Forms.RibbonTab
    Friend WithEvents EighthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FifthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents NinthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents SixthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents SeventhButton As System.Windows.Forms.RibbonButton
    Friend WithEvents EighthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents NinthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents EleventhPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents MenuButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TwelfthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents ThirteenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FourteenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents FifteenthPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents TenthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents EleventhButton As System.Windows.Forms.RibbonButton
    Friend WithEvents TwelfthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents ThirteenthButton As System.Windows.Forms.RibbonButton
    Friend WithEvents FourteenthButton As System.Windows.Forms.RibbonButton
End Class
