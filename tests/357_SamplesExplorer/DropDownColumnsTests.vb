Imports System.Linq
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The list of a grid cell whose value list is a drop-down: the grid of the drop-down's rows.
Public Class DropDownColumnsTests

    ' frm51MiscFeatures, Combo Sorting and Filtering: the State cell's list shows the states' columns under their headers; two clicks
    ' on the State header sort them Z to A, and Up picks the state above in that order.
    <Fact>
    Public Sub ComboSorting_TheCellsListIsTheSortableGridOfTheStates()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", New List(Of String))
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_ComboSorting)
            Application.DoEvents()
            Dim g As UltraGrid = form.ultraGridSortInUC
            Assert.Equal("Alabama", g.Rows(0).Cells("StateCode").Text)
            g.ActiveCell = g.Rows(0).Cells("StateCode")
            Assert.True(g.PerformAction(UltraGridAction.EnterEditMode))
            Dim edit As ComboBox = g.Controls.OfType(Of ComboBox)().Single()
            Invoke(edit, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.Down))
            Application.DoEvents()
            Dim list As UltraGrid = form.Controls.OfType(Of UltraGrid)().Single(Function(l) l.Visible)
            Dim columns As ColumnsCollection = list.DisplayLayout.Bands(0).Columns
            Assert.Equal({"StateCode", "State"}, columns.Cast(Of UltraGridColumn)().Where(Function(c) Not c.Hidden).OrderBy(Function(c) c.Header.VisiblePosition).Select(Function(c) c.Key).ToArray())
            Dim header As New MouseEventArgs(MouseButtons.Left, 1, list.DisplayLayout.Override.RowSelectorWidth + columns("StateCode").Width + 20, 8, 0)
            For i As Integer = 1 To 2
                Invoke(list, "OnMouseDown", header)
                Invoke(list, "OnMouseUp", header)
            Next
            Assert.Equal("Wyoming", list.Rows(0).Cells("State").Text)
            For Each key As Keys In {Keys.Up, Keys.Enter, Keys.Enter}
                Invoke(edit, "OnKeyDown", New KeyEventArgs(key))
            Next
            Assert.False(list.Visible)
            Assert.Equal("AK", g.Rows(0).Cells("StateCode").Value)
            Assert.Equal("Alaska", g.Rows(0).Cells("StateCode").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
