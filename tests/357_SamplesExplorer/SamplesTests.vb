Imports System.Linq
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The samples' setup when the explorer opens them, sibling band positions and the samples' texts.
Public Class SamplesTests

    Private Shared Function Open(Of T As Form)(ByVal explorer As frmMain, ByVal key As String) As T
        Dim shown As New List(Of String)
        Dim form As T = OpenSample(Of T)(explorer, key, shown)
        Assert.Empty(shown)
        Assert.NotNull(form)
        Return form
    End Function

    ' Checkbox In Headers opens with its option sets chosen and the check box columns' headers showing check boxes.
    <Fact>
    Public Sub CheckboxInHeaders_StartsSetUp()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCheckboxInHeaders = Open(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders")
            Assert.Equal(HeaderCheckBoxVisibility.WhenUsingCheckEditor, Field(Of UltraOptionSet)(form, "optCheckBoxVisiblity").Value)
            Assert.Equal(HeaderCheckBoxAlignment.Default, Field(Of UltraOptionSet)(form, "optCheckBoxAlignment").Value)
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Dim shows As MethodInfo = GetType(UltraGrid).GetMethod("ShowsHeaderCheckBox", BindingFlags.Instance Or BindingFlags.NonPublic)
            Assert.True(CBool(shows.Invoke(grid, New Object() {grid.DisplayLayout.Bands(0).Columns("Bool")})))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Sibling Band Order opens with row 1 expanded, the bands listed in order and the spin boxes at the bands' places.
    <Fact>
    Public Sub SiblingBandOrder_StartsSetUp()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSiblingBandOrder = Open(Of frmSiblingBandOrder)(explorer, "SiblingBandOrder")
            Assert.True(Field(Of UltraGrid)(form, "ultraGrid1").Rows(0).Expanded)
            Assert.Equal(4, Field(Of Infragistics.Win.UltraWinListView.UltraListView)(form, "ultraListView1").Items.Count)
            Assert.Equal({0, 1, 2}, {"uneChild1", "uneChild2", "uneChild3"}.Select(Function(n) CInt(Field(Of UltraNumericEditor)(form, n).Value)))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Child Band 3 put at place 0 shows first; the other bands move one place on, in the list, the spin boxes and the grid.
    <Fact>
    Public Sub SiblingBandOrder_PositionMovesTheSiblings()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmSiblingBandOrder = Open(Of frmSiblingBandOrder)(explorer, "SiblingBandOrder")
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            Field(Of UltraNumericEditor)(form, "uneChild3").Value = 0
            Dim list As Infragistics.Win.UltraWinListView.UltraListView = Field(Of Infragistics.Win.UltraWinListView.UltraListView)(form, "ultraListView1")
            Assert.Equal({"Band 0", "Child Band 3", "Child Band 1", "Child Band 2"}, list.Items.Cast(Of Infragistics.Win.UltraWinListView.UltraListViewItem)().Select(Function(i) i.Key))
            Assert.Equal({1, 2}, {"uneChild1", "uneChild2"}.Select(Function(n) CInt(Field(Of UltraNumericEditor)(form, n).Value)))
            Dim top As Func(Of String, Integer) = Function(key) grid.Rows(0).ChildBands(key).Rows(0).GetUIElement().Rect.Top
            Assert.True(top("Child Band 3") < top("Child Band 1"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' Filter Row's tooltips say what each setting does (not the control's name); Custom Filter Menus' tab bears its own
    ' name; Sort Indicators' description points above the grid, where the pictures are chosen.
    <Fact>
    Public Sub Texts_TooltipsCaptionAndDescription()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmFilterRow = Open(Of frmFilterRow)(explorer, "FilterRow")
            Dim tips As ToolTip = Field(Of ToolTip)(form, "toolTip1")
            Dim tipped As List(Of Control) = AllControls(form).Where(Function(c) tips.GetToolTip(c).Length > 0).ToList()
            Assert.Equal(40, tipped.Count)
            For Each c As Control In tipped
                Dim nameWords As String = Regex.Replace(Regex.Replace(c.Name, "^ultra", ""), "(?<=[a-z0-9])(?=[A-Z])", " ")
                Assert.NotEqual(nameWords, tips.GetToolTip(c), StringComparer.OrdinalIgnoreCase)
            Next
            Assert.Equal("Custom Filter Menus", Open(Of frmExcelStyleFiltering)(explorer, "ExcelStyleFiltering").Text)
            Assert.DoesNotContain("below", Field(Of Label)(Open(Of frmFilters)(explorer, "Filters"), "lblSortIndicators").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child As Control In AllControls(c)
                Yield child
            Next
        Next
    End Function

End Class
