Imports System.Collections.Generic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinExplorerBar


' This class demonstrates how to remove the quick custimiziation button from the 
' UltraNavigationOverflow.

Public Class RemoveQuickCustomizeButtonCreationFilter
    Implements IUIElementCreationFilter

#Region "BeforeCreateChildElements"


    Public Function BeforeCreateChildElements(parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements


        ' the UI Element we want to remove will have the 
        ' NavigationOverflowQuickCustomizeButtonUIElement instance as its type.
        ' We'll find the parent UI Element, and remove it from its collection of child elemnts.
        If TypeOf parent Is NavigationOverflowQuickCustomizeButtonUIElement And parent.Parent IsNot Nothing Then

            ' The button is taken out of its parent's child elements, and only when it has a
            ' parent, so it never shows in the overflow area.
            parent.Parent.ChildElements.Remove(parent)
        End If

        ' False keeps default child creation running for every element.
        Return False
    End Function

#End Region

#Region "AfterCreateChildElements"


    Public Sub AfterCreateChildElements(parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements
    End Sub


#End Region
End Class
