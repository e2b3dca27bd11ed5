Imports Infragistics.Win

''' <summary>
''' A draw filter that keeps a control from drawing its focus rectangle.
''' </summary>
Public Class RemoveFocusRectangle
    Implements IUIElementDrawFilter

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        Return DrawPhase.BeforeDrawFocus
    End Function

    Public Function DrawElement(ByVal drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        ' True tells the control the focus is drawn, so it draws none.
        Return True
    End Function

End Class
