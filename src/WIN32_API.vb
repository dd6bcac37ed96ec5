Imports System.Runtime.InteropServices

''' <summary>
''' Sequential layout places fields in declaration order, so reordering or inserting fields
''' shifts every later native offset.
''' </summary>
<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
Friend Structure NativeModuleRecord
    Public Size As UInt32
    Public Label As Features
    Public Handle As IntPtr
    Public Cookie As IntPtr
    ''' <summary>
    ''' LPStr overrides the Unicode CharSet, so Path and Module marshal as ANSI strings.
    ''' </summary>
    <MarshalAs(UnmanagedType.LPStr)> Public Path As String
    <MarshalAs(UnmanagedType.LPStr)> Public [Module] As String
    Public Code As Int32
    Public Count As UInt32
    Public Context As IntPtr
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
Friend Structure NativeProcessRecord
    Public Size As UInt32
    Public Attributes As NativeAttributeBlock
    Public Display As NativeDisplayBlock
    Public State As NativeStateBlock
    Public Flags As UInt32
    Public Reserved As IntPtr
    Public DesktopHandle As IntPtr
    Public TitleHandle As IntPtr
    Public Offset As UIntPtr
    ''' <summary>
    ''' LPTStr follows the Unicode CharSet, so Title marshals as a wide string.
    ''' </summary>
    <MarshalAs(UnmanagedType.LPTStr)> Public Title As String
    Public Length As UInt32
    Public Token As IntPtr
End Structure
