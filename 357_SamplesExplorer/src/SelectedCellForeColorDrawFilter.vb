' Draw filter that, for a grid cell's text element, puts back the cell's own fore color while the
' cell, its row or its column header is selected. GetPhasesToFilter asks for the after-draw phase
' only on text elements that have a grid cell in their context, and DrawElement then takes the
' color from the cell, row or column appearance. DrawElement returns False, so the grid's normal
' drawing still goes ahead.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Namespace SamplesExplorer
Public Class SelectedCellForeColorDrawFilter
    Implements Infragistics.Win.IUIElementDrawFilter

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        If (TypeOf drawParams.Element Is TextUIElementBase) AndAlso drawParams.Element.GetContext(GetType(UltraGridCell)) IsNot Nothing Then
            Return Infragistics.Win.DrawPhase.AfterDrawElement
        Else

        End If

    End Function

    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        Select Case drawPhase
            Case Infragistics.Win.DrawPhase.AfterDrawElement
                Dim cell As UltraGridCell = DirectCast(drawParams.Element.SelectableItem, UltraGridCell)
                If cell.Selected Or cell.Row.Selected Or cell.Column.Header.Selected Then
                    ' Cell appearance wins over the row's cell appearance, which wins over the
                    ' column's cell appearance; an empty color falls through to the next level,
                    ' and if all three are empty the color is left unchanged.
                    If cell.HasAppearance AndAlso Not cell.Appearance.ForeColor.IsEmpty Then
                        drawParams.AppearanceData.ForeColor = cell.Appearance.ForeColor
                    ElseIf cell.Row.HasCellAppearance AndAlso Not cell.Row.CellAppearance.ForeColor.IsEmpty Then
                        drawParams.AppearanceData.ForeColor = cell.Row.CellAppearance.ForeColor
                    ElseIf cell.Column.HasCellAppearance AndAlso Not cell.Column.CellAppearance.ForeColor.IsEmpty Then
                        drawParams.AppearanceData.ForeColor = cell.Column.CellAppearance.ForeColor
                    End If
                End If
        End Select
        Return False
    End Function

End Class
End Namespace
