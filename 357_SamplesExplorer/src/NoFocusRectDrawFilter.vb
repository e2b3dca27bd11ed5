Imports Infragistics.Win

Namespace SamplesExplorer
'This class is used to hide the focus rect in the grid 
Public Class NoFocusRectDrawFilter
    Implements Infragistics.Win.IUIElementDrawFilter

    ''' <summary>
    ''' Only the focus phase is filtered, so the rest of each element still draws normally.
    ''' </summary>
    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        Return Infragistics.Win.DrawPhase.BeforeDrawFocus
    End Function

    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        ' Returning True skips the default focus drawing for every element.
        Return True ' indicates that we do not want to draw the element
    End Function
End Class 'NoFocusRectDrawFilter
End Namespace
