' Unit-tests the three filter classes against UI elements built by hand, with no form or toolbars
' manager. The wrap creation filter is run over a toolbar with fixed child rectangles, the
' separator draw filter paints into a bitmap whose pixels are then read, and the logo filter is
' only asked which draw phases it handles. Elements get Nothing as their parent where the tests
' need none.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports UltraWinToolBar_Filter_Samples_VB
Imports Xunit

Public Class ToolBarFiltersTests

    <Fact>
    Public Sub WrapFilter_MovesToolsThatPassTheRightEdgeToTheNextRow()
        ' The toolbar is 100 wide and one row of 20 high; its children are three separators, each
        ' 40 wide.
        Dim toolbar As New ToolbarUIElement(Nothing, New UltraToolbar("t"))
        toolbar.Rect = New Rectangle(0, 0, 100, 20)
        ' The children sit at x = 0, 40 and 80, so the third one ends at 120, past the right edge
        ' at 100.
        For i = 0 To 2
            toolbar.ChildElements.Add(New ToolbarSeparatorUIElement(toolbar) With {.Rect = New Rectangle(i * 40, 0, 40, 20)})
        Next
        Dim filter As New WrapToolbarButtonsCreationFilter()
        ' The test expects False before creation; the wrapping happens afterwards, in
        ' AfterCreateChildElements.
        Assert.False(filter.BeforeCreateChildElements(toolbar))
        filter.AfterCreateChildElements(toolbar)
        Assert.Equal(New Rectangle(0, 0, 40, 20), toolbar.ChildElements(0).Rect)
        Assert.Equal(New Rectangle(40, 0, 40, 20), toolbar.ChildElements(1).Rect)
        ' Only the third child moves: it starts the next row at x = 0, one row height (20) down,
        ' and keeps its size.
        Assert.Equal(New Rectangle(0, 20, 40, 20), toolbar.ChildElements(2).Rect)
    End Sub

    <Fact>
    Public Sub SeparatorFilter_DrawsOnlySeparators_InItsColour()
        Dim filter As New ToolSeparatorDrawFilter(Color.Red)
        Using page As New Bitmap(20, 20), g = Graphics.FromImage(page)
            ' A separator at (2, 2) that is 4 wide and 10 high, drawn onto a 20 by 20 bitmap.
            Dim separator As New ToolbarSeparatorUIElement(Nothing) With {.Rect = New Rectangle(2, 2, 4, 10)}
            Dim params As New UIElementDrawParams With {.Element = separator, .Graphics = g}
            Assert.Equal(DrawPhase.BeforeDrawElement, filter.GetPhasesToFilter(params))
            Assert.True(filter.DrawElement(DrawPhase.BeforeDrawElement, params))
            ' Pixel (3, 5) lies inside the separator, so it must now hold the filter's colour.
            Assert.Equal(Color.Red.ToArgb(), page.GetPixel(3, 5).ToArgb())
            Dim other As New UIElementDrawParams With {.Element = New ToolbarUIElement(Nothing, New UltraToolbar("t")), .Graphics = g}
            ' Any element that is not a separator gets no filtered phase at all.
            Assert.Equal(DrawPhase.None, filter.GetPhasesToFilter(other))
        End Using
    End Sub

    <Fact>
    Public Sub LogoFilter_DrawsAfterTheMainMenuBarOnly()
        Using logo As New Bitmap(40, 10)
            Dim filter As New LogoDrawFilter(logo)
            ' Only a toolbar flagged as the main menu bar gets the after-draw phase; a toolbar
            ' with another key and no flag gets None.
            Dim mainBar As New UltraToolbar("MainMenuBar") With {.IsMainMenuBar = True}
            Dim params As New UIElementDrawParams With {.Element = New ToolbarUIElement(Nothing, mainBar)}
            Assert.Equal(DrawPhase.AfterDrawElement, filter.GetPhasesToFilter(params))
            Dim other As New UIElementDrawParams With {.Element = New ToolbarUIElement(Nothing, New UltraToolbar("Standard"))}
            Assert.Equal(DrawPhase.None, filter.GetPhasesToFilter(other))
        End Using
    End Sub

End Class
