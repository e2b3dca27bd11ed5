Imports Infragistics.Win

''' <summary>
''' A draw filter that leaves out the focus rectangle of the elements it is set on (the forms' tab controls).
''' </summary>
Friend Class RemoveFocusRectangle
    Implements IUIElementDrawFilter

    Public Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        ' The focus phase counts as drawn, so no focus rectangle is drawn.
        Return True
    End Function

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        Return DrawPhase.AfterDrawFocus
    End Function
End Class
