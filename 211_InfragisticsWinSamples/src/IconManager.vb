''' <summary>
''' Loads icons embedded as assembly resources named "Infragistics.Win.Samples.&lt;enum
''' name&gt;.ICO", converts each to a Bitmap on its first request and caches it in a slot indexed by
''' the IconName value. Instance creates one shared manager on first access. Dispose releases every
''' cached bitmap and empties its slot, so a later GetBitmap loads it again.
''' </summary>
Public Class IconManager : Implements IDisposable

    Private Shared _instance As IconManager = Nothing
    Private Shared ReadOnly namespaceName As String = "Infragistics.Win.Samples"
    Private bitmaps() As Bitmap

    Public Sub New()
        ' ReDim takes an upper bound, so this allocates IconCount + 1 slots, all Nothing until
        ' loaded.
        ReDim Me.bitmaps(Me.IconCount)
    End Sub

    Public Shared ReadOnly Property Instance() As IconManager
        Get
            If _instance Is Nothing Then
                _instance = New IconManager
            End If

            Return _instance
        End Get
    End Property
    Public ReadOnly Property IconCount() As Integer
        Get
            Return [Enum].GetNames(GetType(IconName)).Length
        End Get
    End Property
    Private Function GetIcon(ByVal iconName As IconName) As System.Drawing.Icon
        Dim ico As System.Drawing.Icon = Nothing
        Dim stream As System.IO.Stream = New System.IO.MemoryStream
        Dim extension As String = "ICO"
        Dim resource As String = String.Format("{0}.{1}.{2}", namespaceName, iconName.ToString, extension)
        ' Manifest resource names are case-sensitive; when no resource has this name the stream is
        ' Nothing and the method returns Nothing.
        stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(resource)
        If Not stream Is Nothing Then
            ico = New Icon(stream)
            stream.Close()
        End If
        Return ico
    End Function
    Public Function GetBitmap(ByVal iconName As IconName) As Bitmap
        Dim index As Integer = CType(iconName, Integer)
        ' A missing resource leaves the slot Nothing, so the lookup runs again on each call.
        If Me.bitmaps(index) Is Nothing Then
            Dim ico As Icon = Me.GetIcon(iconName)
            If Not ico Is Nothing Then
                Me.bitmaps(index) = ico.ToBitmap
                ' Only the bitmap is cached; the icon is disposed once converted.
                ico.Dispose()
            End If
        End If
        Return Me.bitmaps(index)
    End Function
    Public Sub Dispose() Implements System.IDisposable.Dispose
        For index As Integer = 0 To Me.IconCount - 1
            If Not Me.bitmaps(index) Is Nothing Then
                Me.bitmaps(index).Dispose()
                Me.bitmaps(index) = Nothing
            End If
        Next
    End Sub
End Class
