' Tests for the sample's two filters. The draw filter must ask only for the focus phase and return
' True for it, which skips the default focus drawing. The creation filter must take a
' quick-customize button out of its parent's child elements and leave any other element alone.
' OverflowAreaElement is a bare parentless element that serves both as the button's parent and as
' its sibling.
Imports DrawFiltersAndCreationFilters_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class FilterTests

    ''' <summary>
    ''' A minimal UIElement subclass with no parent; it is used both as the container and as the
    ''' non-button child.
    ''' </summary>
    Private Class OverflowAreaElement
        Inherits UIElement
        Public Sub New()
            MyBase.New(Nothing)
        End Sub
    End Class

    <Fact>
    Public Sub NoFocusRectDrawFilter_FiltersOnlyTheFocusPhase_AndSkipsIt()
        Dim filter As IUIElementDrawFilter = New NoFocusRectDrawFilter()
        Dim drawParams As New UIElementDrawParams()
        Assert.Equal(DrawPhase.BeforeDrawFocus, filter.GetPhasesToFilter(drawParams))
        Assert.True(filter.DrawElement(DrawPhase.BeforeDrawFocus, drawParams))
    End Sub

    <Fact>
    Public Sub CreationFilter_TakesTheQuickCustomizeButtonOutOfItsParent_AndKeepsOthers()
        Dim area As New OverflowAreaElement()
        Dim other As New OverflowAreaElement()
        Dim button As New NavigationOverflowQuickCustomizeButtonUIElement(area)
        area.ChildElements.Add(other)
        area.ChildElements.Add(button)
        Dim filter As IUIElementCreationFilter = New RemoveQuickCustomizeButtonCreationFilter()

        ' For an element that is not the button, the filter returns False and the parent keeps
        ' both children.
        Assert.False(filter.BeforeCreateChildElements(other))
        Assert.Equal(2, area.ChildElements.Count)

        ' For the button, the filter removes it from its parent's ChildElements but still returns
        ' False, leaving only the other child in the parent.
        Assert.False(filter.BeforeCreateChildElements(button))
        Assert.Equal(1, area.ChildElements.Count)
        Assert.Same(other, area.ChildElements(0))
    End Sub

    <Fact>
    Public Sub CreationFilter_LeavesAButtonWithoutParentAlone()
        Dim filter As IUIElementCreationFilter = New RemoveQuickCustomizeButtonCreationFilter()
        ' A button with no parent has nothing to be removed from, and the call must return False
        ' without throwing.
        Assert.False(filter.BeforeCreateChildElements(New NavigationOverflowQuickCustomizeButtonUIElement(Nothing)))
    End Sub

End Class
