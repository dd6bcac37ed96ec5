' Native menu-item record for interop; fields marshal in declaration order, so reordering them
' changes the unmanaged layout.
Imports System.Runtime.InteropServices

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
Friend Structure MenuItemDetails
    Public Size As UInteger
    Public Mask As Features
    Public Handle As IntPtr
    Public Owner As IntPtr
    ''' <summary>
    ''' LPStr forces ANSI here despite the Unicode CharSet, which still governs Path, Arguments and
    ''' WorkingDirectory.
    ''' </summary>
    <MarshalAs(UnmanagedType.LPStr)> _
    Public Title As String
    <MarshalAs(UnmanagedType.LPStr)> _
    Public Label As String
    Public Identifier As Integer
    Public Flags As UInteger
    Public Data As IntPtr
    <MarshalAs(UnmanagedType.LPStr)> _
    Public Tooltip As String
    Public Reserved As IntPtr
    Public Path As String
    Public Arguments As String
    Public WorkingDirectory As String
    Private linkedPair As Pair
End Structure
