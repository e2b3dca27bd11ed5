' Loads icons embedded as resources in the executing assembly and returns them as bitmaps, caching
' one bitmap per icon group and size. GetBitmap checks a two-dimensional cache; on a miss it calls
' GetIcon, converts the icon with the Infragistics DrawUtility and keeps the result. Dispose frees
' every cached bitmap.
Imports Inf = Infragistics.Win
Imports Diag = System.Diagnostics
Imports Draw = System.Drawing
Imports IO = System.IO
Imports Ref = System.Reflection

''' <summary>
''' Each value is a pixel size that is a multiple of baseSize (Small 16, Medium 32, Large 48), which
''' maps to cache columns 0, 1 and 2 through size / 16 - 1.
''' </summary>
Public Enum IconSize
    Small = IconManager.baseSize
    Medium = 2 * IconManager.baseSize
    Large = 3 * IconManager.baseSize
End Enum

Public Enum IconGroup
    Calendar
    Customers
    Employees
    Orders
    OrderDetails
    Products
    AppExit
    ViewStyle
End Enum

Public Class IconManager
    Implements IDisposable

    Public Const baseSize As Integer = 16
    Private bitmaps As Draw.Bitmap(,)
    Private Shared ReadOnly iconGroupCount As Integer = [Enum].GetValues(GetType(IconGroup)).Length
    Private Shared ReadOnly iconSizeCount As Integer = [Enum].GetValues(GetType(IconSize)).Length
    Private Shared ReadOnly namespaceName As String = "Infragistics.Samples"

    Public Sub New()
        ' The array size comes from the enum member counts, so an IconSize that is not the next
        ' multiple of baseSize would index past the array.
        bitmaps = New Draw.Bitmap(iconGroupCount, iconSizeCount) {}
    End Sub

    Private Function GetIcon(ByVal iconGroup As IconGroup, ByVal iconSize As IconSize) As Draw.Icon
        Dim index As Integer = iconGroup
        Dim newIndex As Integer = CInt(iconSize / IconManager.baseSize - 1)
        Dim icon As Draw.Icon = Nothing

        Dim stream As IO.Stream = New IO.MemoryStream
        Dim iconSizeNumber As Integer = iconSize
        Dim size As String = String.Format("{0}.ICO", iconSizeNumber)
        ' For Orders at Medium, this builds "Infragistics.Samples.Orders32.ICO"; if no such
        ' resource exists, the stream is null and Nothing is returned.
        Dim resourceName As String = String.Format("{0}.{1}{2}", namespaceName, iconGroup.ToString(), size)
        stream = Ref.Assembly.GetExecutingAssembly.GetManifestResourceStream(resourceName)
        If (Not stream Is Nothing) Then
            icon = New Draw.Icon(stream)
            stream.Close()
        End If

        Return icon
    End Function

    Public Function GetBitmap(ByVal iconGroup As IconGroup, ByVal iconSize As IconSize) As Draw.Bitmap
        Dim index As Integer = iconGroup
        Dim newIndex As Integer = CInt(iconSize / IconManager.baseSize - 1)
        ' A group with no resource stays Nothing, so every call repeats the lookup and returns
        ' Nothing.
        If Me.bitmaps(index, newIndex) Is Nothing Then
            Dim associateIcon As Draw.Icon = GetIcon(iconGroup, iconSize)
            If Not associateIcon Is Nothing Then
                Me.bitmaps(index, newIndex) = Inf.DrawUtility.IconToBitmap(associateIcon)
                associateIcon.Dispose()
            End If
        End If

        Return Me.bitmaps(index, newIndex)
    End Function

    Public Sub Dispose() Implements System.IDisposable.Dispose
        For index As Integer = 0 To iconGroupCount - 1
            For newIndex As Integer = 0 To iconSizeCount - 1
                Dim bitmap As Draw.Bitmap = Me.bitmaps(index, newIndex)
                If Not bitmap Is Nothing Then
                    bitmap.Dispose()
                    ' Clearing the slot makes a later GetBitmap reload the icon rather than return
                    ' a disposed bitmap.
                    Me.bitmaps(index, newIndex) = Nothing
                End If
            Next
        Next
    End Sub
End Class

Public Enum DataTables
    Customers
    Employees
    Orders
    OrderDetails
    Products
    Categories
End Enum
