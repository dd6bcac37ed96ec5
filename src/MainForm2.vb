' Designer-generated half of the main window class. It declares the ribbon tabs, panels, buttons,
' combo boxes, a timer, the tray icon and context menus, and the Dispose override that releases
' the designer's component container. It also holds the DidiSoft.Pgp key store object and a cached
' list of its key pairs. RefreshKeyList keeps that cache in step with whichever store is currently
' open.
Imports DidiSoft.Pgp
Imports System.Threading
Imports System.Deployment
Imports System.Management
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the component
        ' container throws. The container is released only when disposing is True, which is the
        ' managed cleanup path, and is skipped on the finalizer path.
        Try
            If disposing Then
                ' _components can be Nothing if the form held no designer components, so the check
                ' avoids a NullReferenceException during disposal.
                If Not (_components Is Nothing) Then
                    _components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These ribbon fields are declared WithEvents so that Handles clauses can bind event handlers
    ''' to them. Assigning a different control instance to a field moves those handlers to the new
    ''' instance. Until the designer code assigns them, each field is Nothing.
    ''' </summary>
    Friend WithEvents Ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents RibbonKeyManagement As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonTabFiles As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonTabString As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanelEncryption As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanelDecryption As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel1 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonCreate As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel3 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel4 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel5 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton8 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton9 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton10 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonTabKeyStore As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanelImportExport As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonImport As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelExport As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonExportPub As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonExportPriKey As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonExpKeyRing As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelRemove As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonDelete As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelProperty As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonPropertes As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonFileEncryption As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonFileDecryption As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonFileEncryptSign As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel6 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonComboBox1 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonComboBox2 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonComboBox3 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonComboBox4 As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonCheckBox1 As System.Windows.Forms.RibbonCheckBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers may touch these controls
    ''' directly without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RibbonTab1 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel8 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton6 As System.Windows.Forms.RibbonButton
    Friend WithEvents StoreFrontPanel As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonStoreFront As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel7 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonVerifyString As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButtonDecryptVerifyFile As System.Windows.Forms.RibbonButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RibbonPanel9 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonBackup As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonTabHelp As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanelServiceCode As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonServiceCode As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelHelpFile As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonHelpFile As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelDeactivate As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonDeactivateServiceCode As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelSecure As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonSecureDelete As System.Windows.Forms.RibbonButton
    ''' <summary>
    ''' Tray icon field, with the context menu that sits alongside it; both stay Nothing until the
    ''' designer code assigns them.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStripSysTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RibbonPanelMSecure As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonSDMF As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanelUpdate As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButtonUpdate As System.Windows.Forms.RibbonButton

    ' Objects
    Private _keyStore As KeyStore

    ''' <summary>
    ''' The list is created at declaration, so it is never Nothing, even before any store is opened.
    ''' RefreshKeyList clears and refills this same instance rather than replacing it. Any code
    ''' holding a reference to the list therefore sees each refresh.
    ''' </summary>
    Private _keyPairs As List(Of KeyPairInformation) = New List(Of KeyPairInformation)

    ''' <summary>
    ''' Key store file name as a bare name with no directory part.
    ''' </summary>
    Private Const _keystoreFileName As String = "local.keystore"

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' has been called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reloads _keyPairs from the open key store; False while no store is open.
    ''' </summary>
    Private Function RefreshKeyList() As Boolean
        ' Clearing happens before the Nothing check. With no store open, the list therefore ends
        ' empty and the method returns False, so no stale keys from a previous store remain.
        _keyPairs.Clear()
        If _keyStore Is Nothing Then Return False
        ' The keys returned by GetKeys are appended to the emptied list. For example, a store
        ' holding three key pairs leaves three entries in _keyPairs, and the method returns True.
        _keyPairs.AddRange(_keyStore.GetKeys())
        Return True
    End Function

End Class
