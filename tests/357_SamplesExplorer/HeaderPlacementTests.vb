Imports System.Collections.Generic
Imports System.Linq
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' Misc Features 5.3's header placements, picked in the sample's combo, place the bands' headers.
Public Class HeaderPlacementTests

    ''' <summary>The headers of the band's first column that the grid lays out, top to bottom.</summary>
    Private Shared Function HeaderTops(ByVal grid As UltraGrid, ByVal band As Integer) As Integer()
        grid.Refresh()
        grid.DisplayLayout.UIElement.VerifyChildElements()
        Dim header As HeaderBase = grid.DisplayLayout.Bands(band).Columns(0).Header
        Return grid.DisplayLayout.UIElement.ChildElements.OfType(Of HeaderUIElement)().Where(Function(h) h.Header Is header).Select(Function(h) h.Rect.Top).ToArray()
    End Function

    Private Shared Sub Pick(ByVal form As frm53MiscFeatures, ByVal placement As String)
        form.cmbHeaderPlacement.SelectedRow = form.cmbHeaderPlacement.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.ListObject) = placement)
    End Sub

    <Fact>
    Public Sub EachPlacementPutsTheChildBandsHeadersInItsPlace()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm53MiscFeatures = OpenSample(Of frm53MiscFeatures)(explorer, "MiscFeatures53", New List(Of String))
            form.tabControl.SelectedTab = form.tabControl.Tabs("NonRepeatingHeaders")
            Dim grid As UltraGrid = form.grid
            ' One island of band 1 rows under each of the sample's 100 band 0 rows (five rows, each expanded with its band 2 rows).
            Dim islands As Integer = 100
            ' The default repeats the headers under each break: above the island and under each of its first four rows' children.
            Assert.Equal(5 * islands, HeaderTops(grid, 1).Length)
            Pick(form, "OncePerRowIsland")
            Assert.Equal(islands, HeaderTops(grid, 1).Length)
            ' Band 0 (grouped): above the group-by rows and above each group's rows, or only above the group-by rows.
            Assert.Equal(1 + grid.Rows.Count, HeaderTops(grid, 0).Length)
            Pick(form, "OncePerGroupedRowIsland")
            Assert.Equal(1, HeaderTops(grid, 0).Length)
            Assert.True(HeaderTops(grid, 0)(0) < grid.Rows(0).GetUIElement().Rect.Top)
            ' Fixed on top: each band's headers once, one above another above the first row, where they stay as the rows scroll.
            Pick(form, "FixedOnTop")
            Dim tops As Integer() = {HeaderTops(grid, 0).Single(), HeaderTops(grid, 1).Single(), HeaderTops(grid, 2).Single()}
            Assert.True(tops(0) < tops(1) AndAlso tops(1) < tops(2) AndAlso tops(2) < grid.Rows(0).GetUIElement().Rect.Top)
            grid.ActiveRow = grid.Rows(grid.Rows.Count - 1)
            Assert.True(grid.Rows(0).GetUIElement().Rect.Top < tops(0))
            Assert.Equal(tops, {HeaderTops(grid, 0).Single(), HeaderTops(grid, 1).Single(), HeaderTops(grid, 2).Single()})
        Finally
            explorer.Dispose()
        End Try
    End Sub
End Class
