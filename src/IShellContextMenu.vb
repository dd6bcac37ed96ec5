' Declares a COM interface for filling a native menu, running a chosen command and reading command
' text.
Imports System.Runtime.InteropServices
Imports System.Text

''' <summary>
''' Member order must match the COM vtable slot order, because IUnknown-based dispatch binds methods
''' by position.
''' </summary>
<ComImport(), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("000214e4-0000-0000-c000-000000000046")> _
Friend Interface IShellContextMenu
    ''' <summary>
    ''' Returns the HRESULT rather than throwing, unlike the other members.
    ''' </summary>
    <PreserveSig()> _
    Function QueryContextMenu(ByVal hMenu As IntPtr, ByVal indexMenu As UInteger, ByVal idCmdFirst As UInteger, ByVal idCmdLast As UInteger, ByVal flags As UInteger) As Integer
    Sub InvokeCommand(ByVal commandInfo As IntPtr)
    Sub GetCommandString(ByVal idCmd As UIntPtr, ByVal flags As UInteger, ByVal reserved As IntPtr, ByVal commandString As StringBuilder, ByVal maxLength As UInteger)
End Interface
