' The grid calls this filter as it builds UI elements. It leaves creation itself untouched, then
' after a group-by row's children exist it removes the first expansion indicator and can put an
' ImageUIElement in the same rectangle. The picture is chosen from the row's Expanded state each
' time the elements are rebuilt.
Imports System.Drawing
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
''' <summary>
''' Takes the expansion indicators out of group-by rows. Given two pictures, it puts one in the
''' indicator's place instead: the first for a collapsed row, the second for an expanded one.
''' </summary>
Public Class RemoveGroupByRowExpansionIndicatorsCreationFilter
    Implements IUIElementCreationFilter

    Private ReadOnly imageCollapsed As Image
    Private ReadOnly imageExpanded As Image
    Private ReadOnly addCustomIndicator As Boolean

    ''' <summary>
    ''' With this constructor both images are Nothing and addCustomIndicator is False, so indicators
    ''' are removed and nothing replaces them.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal pathToImageCollapsed As String, ByVal pathToImageExpanded As String, ByVal addCustomIndicator As Boolean)
        ' Backslashes become the platform's separator, so Windows-style relative paths also load
        ' where the separator is '/'.
        imageCollapsed = Image.FromFile(pathToImageCollapsed.Replace("\"c, Path.DirectorySeparatorChar))
        imageExpanded = Image.FromFile(pathToImageExpanded.Replace("\"c, Path.DirectorySeparatorChar))
        Me.addCustomIndicator = addCustomIndicator
    End Sub

    Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
        If Not TypeOf parent Is GroupByRowUIElement Then
            Return
        End If
        Dim indicator As UIElement = Nothing
        For Each child As UIElement In parent.ChildElements
            If TypeOf child Is ExpansionIndicatorUIElement Then
                indicator = child
                Exit For
            End If
        Next
        If indicator Is Nothing Then
            Return
        End If
        parent.ChildElements.Remove(indicator)
        If addCustomIndicator Then
            Dim row As UltraGridRow = DirectCast(parent.GetContext(GetType(UltraGridRow)), UltraGridRow)
            ' A row that can't be found from the element's context is shown with the collapsed
            ' picture.
            Dim picture As New ImageUIElement(parent, If(row IsNot Nothing AndAlso row.Expanded, imageExpanded, imageCollapsed))
            picture.Rect = indicator.Rect
            parent.ChildElements.Add(picture)
        End If
    End Sub

End Class
End Namespace
