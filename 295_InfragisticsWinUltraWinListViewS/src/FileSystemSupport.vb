' FileSystemSupport is used by frmMain (late bound, through its FileSystemSupport property) but is in none of this
' part's files (nor in another part): written for the form's calls. Folder and file listing, renaming and deleting
' use System.IO; icons come from the Windows shell (shell32 SHGetFileInfo, which SHFileInfo.vb's
' structure is laid out for), and where there is no shell (Mono on Linux) a file gets no icon.
Imports System.IO
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree

Public Class FileSystemSupport

    Private Const SHGFI_ICON As Integer = &H100
    Private Const SHGFI_USEFILEATTRIBUTES As Integer = &H10
    Private Const FILE_ATTRIBUTE_NORMAL As Integer = &H80

    <DllImport("shell32.dll", CharSet:=CharSet.Auto)>
    Private Shared Function SHGetFileInfo(ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO_NATIVE, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
    End Function

    <DllImport("user32.dll")>
    Private Shared Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
    End Function

    ' The shell's structure with its fixed-size strings.
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Private Structure SHFILEINFO_NATIVE
        Public hIcon As IntPtr
        Public iIcon As Integer
        Public dwAttributes As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)>
        Public szTypeName As String
    End Structure

    Private ReadOnly _iconHandles As New List(Of IntPtr)

    ''' <summary>The native icon handles the form got from the shell; released by OnDispose.</summary>
    Public ReadOnly Property IconHandles() As List(Of IntPtr)
        Get
            Return _iconHandles
        End Get
    End Property

    ''' <summary>The subfolders of the node's folder (its Tag); none for a node without one or a folder that can't be read.</summary>
    Public Function GetDirectories(ByVal node As UltraTreeNode) As DirectoryInfo()
        Dim directory As DirectoryInfo = If(node Is Nothing, Nothing, TryCast(node.Tag, DirectoryInfo))
        If directory Is Nothing Then Return New DirectoryInfo() {}
        Try
            Return directory.GetDirectories()
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is Security.SecurityException
            Return New DirectoryInfo() {}
        End Try
    End Function

    ''' <summary>The files of the node's folder (its Tag); none for a node without one or a folder that can't be read.</summary>
    Public Function GetFiles(ByVal node As UltraTreeNode) As FileInfo()
        Dim directory As DirectoryInfo = If(node Is Nothing, Nothing, TryCast(node.Tag, DirectoryInfo))
        If directory Is Nothing Then Return New FileInfo() {}
        Try
            Return directory.GetFiles()
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is Security.SecurityException
            Return New FileInfo() {}
        End Try
    End Function

    ''' <summary>The attributes as Explorer shows them: R (read-only), H (hidden), S (system), A (archive), C (compressed), E (encrypted).</summary>
    Public Function GetDisplayString(ByVal attributes As FileAttributes) As String
        Dim text As String = String.Empty
        If (attributes And FileAttributes.ReadOnly) <> 0 Then text &= "R"
        If (attributes And FileAttributes.Hidden) <> 0 Then text &= "H"
        If (attributes And FileAttributes.System) <> 0 Then text &= "S"
        If (attributes And FileAttributes.Archive) <> 0 Then text &= "A"
        If (attributes And FileAttributes.Compressed) <> 0 Then text &= "C"
        If (attributes And FileAttributes.Encrypted) <> 0 Then text &= "E"
        Return text
    End Function

    ''' <summary>The name of a kind of drive.</summary>
    Public Function GetDisplayString(ByVal driveType As DriveType) As String
        Select Case driveType
            Case DriveType.CDRom
                Return My.Resources.CompactDisc
            Case DriveType.Fixed
                Return My.Resources.LocalDisc
            Case DriveType.Remote
                Return My.Resources.NetworkDrive
            Case DriveType.Removable
                Return My.Resources.RemovableDrive
            Case Else
                Return My.Resources.Unknown
        End Select
    End Function

    ''' <summary>The roots of the machine's drives.</summary>
    Public Function GetLogicalDrives() As String()
        Return Environment.GetLogicalDrives()
    End Function

    ''' <summary>The kind of the drive with that root (Unknown for one that isn't there).</summary>
    Public Function _GetDriveType(ByVal drive As String) As DriveType
        Try
            Select Case New DriveInfo(drive).DriveType
                Case IO.DriveType.CDRom
                    Return DriveType.CDRom
                Case IO.DriveType.Fixed
                    Return DriveType.Fixed
                Case IO.DriveType.Network
                    Return DriveType.Remote
                Case IO.DriveType.Removable
                    Return DriveType.Removable
                Case IO.DriveType.NoRootDirectory
                    Return DriveType.NoRootDirectory
                Case Else
                    Return DriveType.Unknown
            End Select
        Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is IOException
            Return DriveType.Unknown
        End Try
    End Function

    ''' <summary>The file's own icon from the shell (Nothing without one); handle is the native icon handle to release.</summary>
    Public Function IconFromFile(ByVal fileName As String, ByVal size As IconSize, ByRef handle As IntPtr) As Icon
        Return ShellIcon(fileName, 0, SHGFI_ICON Or CInt(size), handle)
    End Function

    ''' <summary>The shell's icon for files of that extension (Nothing without one); handle is the native icon handle to release.</summary>
    Public Function IconFromFileExtension(ByVal extension As String, ByVal size As IconSize, ByRef handle As IntPtr) As Icon
        Return ShellIcon("file" & extension, FILE_ATTRIBUTE_NORMAL, SHGFI_ICON Or SHGFI_USEFILEATTRIBUTES Or CInt(size), handle)
    End Function

    ''' <summary>Deletes the item's file or folder (a folder with its contents); False when it can't be deleted.</summary>
    Public Function DeleteFileSystemObject(ByVal item As UltraListViewItem) As Boolean
        Try
            If TypeOf item.Tag Is FileInfo Then
                DirectCast(item.Tag, FileInfo).Delete()
            ElseIf TypeOf item.Tag Is DirectoryInfo Then
                DirectCast(item.Tag, DirectoryInfo).Delete(True)
            Else
                Return False
            End If
            Return True
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is Security.SecurityException
            Return False
        End Try
    End Function

    ''' <summary>Renames the item's file or folder in its folder and points the item's Tag at the new one; False when it can't be renamed.</summary>
    Public Function RenameFileSystemObject(ByVal item As UltraListViewItem, ByVal newName As String) As Boolean
        If String.IsNullOrEmpty(newName) OrElse newName.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return False
        Try
            Dim file As FileInfo = TryCast(item.Tag, FileInfo)
            Dim directory As DirectoryInfo = TryCast(item.Tag, DirectoryInfo)
            If file IsNot Nothing Then
                Dim target As String = Path.Combine(file.DirectoryName, newName)
                file.MoveTo(target)
                item.Tag = New FileInfo(target)
            ElseIf directory IsNot Nothing Then
                Dim target As String = Path.Combine(directory.Parent.FullName, newName)
                directory.MoveTo(target)
                item.Tag = New DirectoryInfo(target)
            Else
                Return False
            End If
            Return True
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is Security.SecurityException OrElse TypeOf ex Is ArgumentException
            Return False
        End Try
    End Function

    ''' <summary>Releases the icon handles the form got from the shell.</summary>
    Public Sub OnDispose()
        For Each handle As IntPtr In _iconHandles
            Try
                DestroyIcon(handle)
            Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            End Try
        Next
        _iconHandles.Clear()
    End Sub

    Private Shared Function ShellIcon(ByVal path As String, ByVal attributes As Integer, ByVal flags As Integer, ByRef handle As IntPtr) As Icon
        Dim info As New SHFILEINFO_NATIVE()
        handle = IntPtr.Zero
        If Not ShellFileInfo(path, attributes, info, flags) OrElse info.hIcon = IntPtr.Zero Then Return Nothing
        handle = info.hIcon
        Return Icon.FromHandle(info.hIcon)
    End Function

    ''' <summary>Asks the shell; False where there is none (no shell32) or it knows nothing of the path.</summary>
    Private Shared Function ShellFileInfo(ByVal path As String, ByVal attributes As Integer, ByRef info As SHFILEINFO_NATIVE, ByVal flags As Integer) As Boolean
        Try
            Return SHGetFileInfo(path, attributes, info, Marshal.SizeOf(info), flags) <> IntPtr.Zero
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return False
        End Try
    End Function

End Class
