' Opens the Summaries sample from the explorer, clicks the row of the display-area list grid whose
' SummaryDisplayArea value is None, and then checks the main grid. The click is simulated by
' moving the real cursor over that row's Description cell and then invoking the protected OnClick
' by reflection, so the handler sees a cursor position inside the cell. The main grid is then
' fully expanded, so any group-by rows and summary lines would exist if summaries were still
' shown.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmSummaries52: a click on "Nowhere (hidden)" in the display area list hides the summaries: no summary line and no
' summary in the group-by rows.
Public Class SummaryNoneTests

    <Fact>
    Public Sub NowhereHidden_ShowsNoSummary()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSummaries52 = OpenSample(Of frmSummaries52)(explorer, "Summaries52", New List(Of String))
            Dim list As UltraGrid = Field(Of UltraGrid)(form, "ultraGridSummaryDisplayArea")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            Dim none As UltraGridRow = list.Rows.Cast(Of UltraGridRow)().Single(Function(row) SummaryDisplayAreas.None.Equals(row.Cells("SummaryDisplayArea").Value))
            ' Refresh forces a layout pass, so the cell's UI element and its drawn rectangle exist
            ' before GetDescendant looks them up.
            list.Refresh()
            Dim r As Rectangle = list.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), none.Cells("Description")).Rect
            Cursor.Position = list.PointToScreen(New Point(r.X + 5, r.Y + r.Height \ 2))
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {EventArgs.Empty})
            Assert.Equal(SummaryDisplayAreas.None, grid.DisplayLayout.Override.SummaryDisplayArea)
            grid.Rows.ExpandAll(True)
            ' GetLines is non-public and is reached by reflection; a List(Of SummaryValue) among
            ' its results would be a summary line.
            Dim lines As IEnumerable = DirectCast(GetType(UltraGrid).GetMethod("GetLines", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, Nothing), IEnumerable)
            Assert.Empty(lines.OfType(Of List(Of SummaryValue))())
            Dim group As UltraGridGroupByRow = CType(grid.Rows(0), UltraGridGroupByRow)
            Assert.Equal(group.Description, group.DescriptionWithSummaries)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
