Imports System.IO
Imports System.Reflection
Imports System.Drawing.Imaging

''' <summary>
''' Values are used as array indexes in ImageManager, so they must stay consecutive from zero.
''' Each name must match an embedded ".ICO" resource.
''' </summary>
Public Enum ImageName
    Folder
    FolderOpen
    ' Add more enum names here as necessary.
    MyComputer
End Enum

Public Class ImageManager

#Region " Constants "

    Private Shared ReadOnly Property ImageCount() As Integer
        Get
            ' The cache size follows the enum, so adding a name needs no other change here.
            Return [Enum].GetValues(GetType(ImageName)).Length
        End Get
    End Property

    Private Shared ReadOnly namespaceName As String = "Infragistics.Win.UltraWinTree.Samples"

#End Region

#Region " Variables "

    Private bitmaps() As Bitmap
    Private owningForm As Form
#End Region

#Region " Constructor "

    Public Sub New()
        ' allocate enough space in the imagelist for all the images we are going to keep in it
        ReDim bitmaps(ImageManager.ImageCount - 1)
    End Sub

#End Region

#Region " Private Methods "

    Private Function GetIcon(ByVal imageName As ImageName) As Icon
        ' For example, Folder maps to "Infragistics.Win.UltraWinTree.Samples.Folder.ICO".
        Dim fileName As String = String.Format("{0}.{1}.ICO", ImageManager.namespaceName, imageName.ToString())
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim stream As Stream = New MemoryStream

        ' Nothing when no resource has that name; the method then returns Nothing.
        stream = asm.GetManifestResourceStream(fileName)

        Dim icon As Icon = Nothing
        If stream IsNot Nothing Then
            ' CHANGE -- Do not dispose the icon here or your image won't appear
            icon = New Icon(stream)

            ' cleanup
            stream.Close()
        End If

        Return icon
    End Function

#End Region

#Region " Public Methods "

    Public Function GetBitmap(ByVal iconName As ImageName) As Bitmap
        Dim index As Integer = CInt(iconName)

        ' Loaded lazily and cached. A missing icon is not cached, so every call looks it up
        ' again and returns Nothing.
        If bitmaps(index) Is Nothing Then
            ' Get the icon
            Dim icon As Icon = Me.GetIcon(iconName)

            If icon IsNot Nothing Then
                ' ToBitmap makes a separate bitmap, so the icon can be disposed right after.
                bitmaps(index) = icon.ToBitmap()

                ' Now dispose of the icon
                icon.Dispose()
            End If
        End If

        Return bitmaps(index)
    End Function

    ''' <summary>
    ''' Bitmaps already handed out become unusable. A later GetBitmap reloads them, because the
    ''' slots are reset.
    ''' </summary>
    Public Sub Dispose()
        For i As Integer = 0 To ImageManager.ImageCount - 1
            If bitmaps(i) IsNot Nothing Then
                bitmaps(i).Dispose()
                bitmaps(i) = Nothing
            End If
        Next i
    End Sub

#End Region

End Class
