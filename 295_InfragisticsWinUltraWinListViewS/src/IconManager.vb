Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Reflection
Imports System.IO

Public Enum IconSize
    Large
    Small
End Enum 'IconSize

Public Enum IconName
    CDRom = 0
    Desktop = 1
    FolderLarge = 2
    FolderMedium = 3
    FolderOpenSmall = 4
    FolderSmall = 5
    LocalDisc = 6
    MyComputer = 7
    MyDocuments = 8
    NetworkDrive = 9
    RemovableDrive = 10
    Refresh32 = 11
End Enum 'IconName

Public Enum DriveType
    ' Summary:
    '     The type of drive cannot be determined.
    Unknown = 0
    NoRootDirectory = 1
    '
    ' Summary:
    '     The drive has removable media; for example, a floppy drive, thumb drive, or
    '     flash card reader.
    Removable = 2
    '
    ' Summary:
    '     The drive has fixed media; for example, a hard disk drive or flash drive.
    Fixed = 3
    '
    ' Summary:
    '     A network drive.
    Remote = 4
    '
    ' Summary:
    '     An optical disc drive such as CD and DVD-ROM.
    CDRom = 5
End Enum 'DriveType


''' <summary>
''' Caches one bitmap per IconName, built on first request from an embedded icon resource.
''' Dispose releases all cached bitmaps.
''' </summary>
Public Class IconManager
    Implements IDisposable

    Public Sub New()
    End Sub 'New

    ''' <summary>
    ''' The array is indexed by IconName value, so iconCount must cover every member, values 0
    ''' to 11.
    ''' </summary>
    Private bitmaps As Bitmap() = New Bitmap(iconCount - 1) {}

    Private Function GetIcon(ByVal iconName As IconName) As Icon
        ' For example, Desktop maps to
        ' "Infragistics.Win.UltraWinListView.Samples.Desktop.ICO".
        Dim resourceName As String = String.Format("{0}.{1}.ICO", namespaceName, iconName.ToString())
        Dim currentAssembly As Assembly = Assembly.GetExecutingAssembly()
        Dim stream As Stream = New MemoryStream()
        stream = currentAssembly.GetManifestResourceStream(resourceName)
        Dim icon As Icon = Nothing
        ' A missing resource gives a Nothing stream, and this returns Nothing.
        If stream IsNot Nothing Then
            icon = New Icon(stream)
            stream.Close()
        End If

        Return icon
    End Function 'GetIcon


    Public Function GetBitmap(ByVal iconName As IconName) As Bitmap
        Dim index As Integer = CType(iconName, Integer)
        ' If the resource is missing, the slot stays Nothing, so each call looks it up again
        ' and returns Nothing.
        If bitmaps(index) Is Nothing Then
            Dim icon As Icon = GetIcon(iconName)
            If icon IsNot Nothing Then
                bitmaps(index) = DrawUtility.IconToBitmap(icon)
                icon.Dispose()
            End If
        End If

        ' The bitmap is shared between calls and disposed by Dispose, so callers should not
        ' dispose it.
        Return bitmaps(index)
    End Function 'GetBitmap

    ''' <summary>
    ''' Must equal the number of IconName members.
    ''' </summary>
    Private Shared ReadOnly iconCount As Integer = 12
    Private Shared ReadOnly iconFolderName As String = "Icons"
    Private Shared ReadOnly namespaceName As String = "Infragistics.Win.UltraWinListView.Samples"

    Public Sub Dispose() Implements IDisposable.Dispose
        For index As Integer = 0 To iconCount - 1
            If bitmaps(index) IsNot Nothing Then
                bitmaps(index).Dispose()

                ' Clearing the slot makes a later GetBitmap reload the icon instead of
                ' returning a disposed bitmap.
                bitmaps(index) = Nothing
            End If

        Next index
    End Sub 'Dispose
End Class
