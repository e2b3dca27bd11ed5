' Mirrors the Windows shell's file-information record as a sequentially laid-out structure, so
' field order here must match what native code expects.
Imports System
Imports System.Runtime.InteropServices
Imports System.Security


<StructLayoutAttribute(LayoutKind.Sequential)> _
Friend Structure SHFILEINFO
    Public hIcon As IntPtr ' : icon
    Public iIcon As IntPtr ' : icoIndex
    Public dwAttributes As Integer ' : SFGAO_ flags
    ''' <summary>
    ''' Marshaled inline as a fixed 260-character buffer rather than a pointer, which keeps the
    ''' native field offsets.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> _
    Public szDisplayName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> _
    Public szTypeName As String

End Structure 'SHFILEINFO
