Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' 357's grid samples opened from the explorer's tree.
Public Class SortingAndBandOrderTests

    ' Misc Features 5.1, Synchronous Sorting: the handler sets Handled, so the filter list holds the special items and its ten ranges, not the column's values.
    <Fact>
    Public Sub SynchronousSorting_FilterListHoldsTheHandlersRanges()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", New List(Of String))
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_SyncSort)
            Dim grid As UltraGrid = form.ultraGridSyncrhonousSorting
            Dim r As Rectangle = grid.DisplayLayout.Bands(0).Columns("Column 1").Header.GetUIElement().Rect
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.Right - 8, r.Y + r.Height \ 2, 0)})
            Dim menu As ContextMenuStrip = Field(Of ContextMenuStrip)(grid, "filterDropDown")
            Dim list As ListBox = CType(menu.Items.OfType(Of ToolStripControlHost)().Single().Control, ListBox)
            Dim texts As String() = list.Items.Cast(Of ValueListItem)().Select(Function(i) i.DisplayText).ToArray()
            Assert.Equal(14, texts.Length)
            Assert.Equal(">= 0 and < 100", texts(4))
            Assert.Equal(">= 900 and < 1000", texts(13))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Sibling Band Order: the parent band shows its ID column only; its child lists show as the child bands, not as empty columns.
    <Fact>
    Public Sub SiblingBandOrder_ChildListsShowNoColumns()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSiblingBandOrder = OpenSample(Of frmSiblingBandOrder)(explorer, "SiblingBandOrder", New List(Of String))
            Dim band As UltraGridBand = Field(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.Bands(0)
            Assert.NotNull(band.Columns("ID").Header.GetUIElement())
            For Each key As String In {"Child Band 1", "Child Band 2", "Child Band 3"}
                Assert.Null(band.Columns(key).Header.GetUIElement())
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
