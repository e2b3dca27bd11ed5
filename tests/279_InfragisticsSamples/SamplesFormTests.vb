' Drives the sample form's sales grid through xUnit. Each test builds and shows a fresh form,
' finds the grid by name anywhere in its control tree, and checks the group layout the form sets
' up on load. The form is closed afterwards. The click test raises a mouse press through Control's
' protected OnMouseDown by reflection, then refreshes the grid so header UI elements are rebuilt
' before it checks which columns still have one.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' The form is shown before the test runs, so load-time binding and layout are done. Single
    ''' throws unless exactly one control named UltraGrid1 exists at any depth. Finally closes the
    ''' form even when an assertion fails.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of SamplesForm, UltraGrid))
        Dim form As New SamplesForm()
        Try
            form.Show()
            test(form, DirectCast(form.Controls.Find("UltraGrid1", True).Single(), UltraGrid))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BindsTwelveSales_UnderFourCollapsibleGroups()
        Run(Sub(form, grid)
                Assert.Equal(12, grid.Rows.Count)
                Dim layout = grid.DisplayLayout
                Dim band = layout.Bands(0)
                Assert.Equal(RowLayoutStyle.GroupLayout, band.RowLayoutStyle)
                Assert.Equal(DefaultableBoolean.True, layout.Override.AllowGroupCollapsing)
                ' Groups are compared as keys in collection order, so a reordered or renamed group
                ' fails the test.
                Assert.Equal(New String() {"UnitsSold", "Transaction", "SaleLocation", "CarDetails"}, band.Groups.Cast(Of UltraGridGroup)().Select(Function(g) g.Key).ToArray())
            End Sub)
    End Sub

    <Theory>
    <InlineData("SoldUsedUnits", "UnitsSold", 0)>
    <InlineData("SoldTotalUnits", "UnitsSold", 2)>
    <InlineData("Profit", "Transaction", 1)>
    <InlineData("City", "SaleLocation", 1)>
    <InlineData("Year", "CarDetails", 2)>
    Public Sub EachColumn_SitsInItsGroup(column As String, group As String, position As Integer)
        Run(Sub(form, grid)
                Dim col = grid.DisplayLayout.Bands(0).Columns(column)
                Assert.Equal(group, col.RowLayoutColumnInfo.ParentGroup.Key)
                ' VisiblePosition is checked per column. For example, SoldTotalUnits sits at 2 and
                ' SoldUsedUnits at 0 in the same UnitsSold group.
                Assert.Equal(position, col.Header.VisiblePosition)
            End Sub)
    End Sub

    <Fact>
    Public Sub TotalUnits_StayShownWhenTheirGroupCollapses_AndSalesDateHasNoGroup()
        Run(Sub(form, grid)
                Dim band = grid.DisplayLayout.Bands(0)
                Assert.False(band.Columns("SoldTotalUnits").HiddenWhenParentGroupCollapsed)
                ' A column with no ParentGroup sits outside every group, so collapsing a group
                ' cannot hide it.
                Assert.Null(band.Columns("SalesDate").RowLayoutColumnInfo.ParentGroup)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAGroupHeader_CollapsesItsColumnsButTheTotal_AndASecondClickExpands()
        Run(Sub(form, grid)
                Dim band = grid.DisplayLayout.Bands(0)
                ' The header rect of the group's first column is the anchor. A point 30 pixels
                ' right of its left edge and 5 pixels above its top lands on the group header
                ' drawn over it.
                Dim header = band.Columns("SoldUsedUnits").Header.GetUIElement().Rect
                Dim press = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim click = New Object() {New MouseEventArgs(MouseButtons.Left, 1, header.X + 30, header.Y - 5, 0)}
                press.Invoke(grid, click)
                ' Refresh lays the grid out again so GetUIElement reflects the new state. A
                ' collapsed column has no UI element, so Nothing means hidden.
                grid.Refresh()
                Assert.Null(band.Columns("SoldUsedUnits").Header.GetUIElement())
                Assert.Null(band.Columns("SoldNewUnits").Header.GetUIElement())
                Assert.NotNull(band.Columns("SoldTotalUnits").Header.GetUIElement())
                ' The same press again toggles the group back open, which is why SoldUsedUnits has
                ' a header element once more.
                press.Invoke(grid, click)
                grid.Refresh()
                Assert.NotNull(band.Columns("SoldUsedUnits").Header.GetUIElement())
            End Sub)
    End Sub

End Class
