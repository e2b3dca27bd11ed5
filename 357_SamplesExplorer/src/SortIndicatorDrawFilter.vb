Imports System.Drawing
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SamplesExplorer
''' <summary>
''' Draws a column header's sort indicator with the two pictures given (one for ascending, one
''' for descending) in place of the grid's own glyph.
''' </summary>
Public Class SortIndicatorDrawFilter
    Implements IUIElementDrawFilter

    Private ReadOnly imageUp As Image
    Private ReadOnly imageDown As Image

    Public Sub New(ByVal pathToImageUp As String, ByVal pathToImageDown As String)
        imageUp = Image.FromFile(pathToImageUp.Replace("\"c, Path.DirectorySeparatorChar))
        imageDown = Image.FromFile(pathToImageDown.Replace("\"c, Path.DirectorySeparatorChar))
    End Sub

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        If TypeOf drawParams.Element Is SortIndicatorUIElement Then
            Return DrawPhase.BeforeDrawForeground
        End If
        Return DrawPhase.None
    End Function

    ''' <summary>
    ''' Draws the picture for the column's sort direction in the indicator's rectangle; True skips
    ''' the grid's own drawing of it.
    ''' </summary>
    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        Dim column As UltraGridColumn = TryCast(drawParams.Element.GetContext(GetType(UltraGridColumn)), UltraGridColumn)
        If column Is Nothing Then
            Return False
        End If
        Dim picture As Image
        Select Case column.SortIndicator
            Case SortIndicator.Ascending
                picture = imageUp
            Case SortIndicator.Descending
                picture = imageDown
            Case Else
                Return False
        End Select
        drawParams.Graphics.DrawImage(picture, drawParams.Element.Rect)
        Return True
    End Function

End Class
End Namespace
