' Exercises the sample form's sort-direction option set and grid, plus the shared category data,
' without user input. Run shows a fresh form and hands the test the grid and option set, found by
' name. It closes the form even when an assertion fails. Clicks reach the grid through its
' protected mouse handlers, called by reflection.
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' The search includes nested controls. Single throws unless exactly one control has the
        ' name, and DirectCast throws if that control is not a T.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, UltraGrid, UltraOptionSet))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form, Find(Of UltraGrid)(form, "ultraGrid1"), Find(Of UltraOptionSet)(form, "osSortDirection"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ListsTheSortDirections_AndBindsTheCategories()
        Run(Sub(form, grid, options)
                Assert.Equal(3, options.Items.Count)
                Assert.Equal(0, options.CheckedIndex)
                Assert.Equal(8, grid.Rows.Count)
                Assert.Equal(SortDirection.Default, grid.DisplayLayout.Override.InitialSortDirection)
                Assert.Equal(HeaderClickAction.SortMulti, grid.DisplayLayout.Override.HeaderClickAction)
            End Sub)
    End Sub

    <Theory>
    <InlineData(1, SortDirection.Ascending)>
    <InlineData(2, SortDirection.Descending)>
    <InlineData(0, SortDirection.Default)>
    Public Sub CheckingADirection_SetsTheGridsInitialSortDirection(index As Integer, expected As SortDirection)
        Run(Sub(form, grid, options)
                ' Load leaves index 0 checked, so going through 2 first makes the index 0 case a
                ' real change. For index 2, the first assignment decides and the second changes
                ' nothing.
                options.CheckedIndex = 2
                options.CheckedIndex = index
                Assert.Equal(expected, grid.DisplayLayout.Override.InitialSortDirection)
                ' The items' data values are expected to be the sort directions themselves, by
                ' index: Default, Ascending, Descending.
                Assert.Equal(expected, options.CheckedItem.DataValue)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithDescendingChecked_AFirstHeaderClickSortsTheNamesDescending()
        Run(Sub(form, grid, options)
                options.CheckedIndex = 2
                Dim header = grid.DisplayLayout.Bands(0).Columns("CategoryName").Header
                Dim r = header.GetUIElement().Rect
                ' A press and release five pixels inside the header's element rectangle, in grid
                ' client coordinates, count as one header click.
                GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
                GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
                Dim names = grid.Rows.Select(Function(row) CStr(row.Cells("CategoryName").Value)).ToList()
                Assert.Equal(names.OrderByDescending(Function(n) n).ToList(), names)
                Assert.Equal(SortIndicator.Descending, header.Column.SortIndicator)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachCategory_HoldsItsProducts()
        ' Reads the shared data set directly, so no form is needed.
        Dim categories = Infragistics.Samples.Data.DataUtil.CategoriesAndProducts
        Assert.Equal(17, categories.DataSet.Tables("Products").Rows.Count)
        Assert.Equal(2, categories.Rows(0).GetChildRows("CategoriesProducts").Length)
    End Sub

End Class
