' Hides the focus rectangle by requesting only the before-focus draw phase and reporting it as
' handled.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl


Public Class NoFocusRectDrawFilter
    Implements IUIElementDrawFilter

#Region "NoFocusRectDrawFilter Implementation"


    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        Return DrawPhase.BeforeDrawFocus
    End Function


    Public Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement
        ' Returning True marks this phase as handled, so the default focus rectangle is not drawn.
        Return True
    End Function


#End Region
End Class
