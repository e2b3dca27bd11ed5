' Tests Form1's row and cell buttons by clicking them with PerformClick and comparing the grid's
' ActiveRow or ActiveCell by reference with rows taken from the grid. Each test builds, shows and
' closes its own form, so no active row or cell carries over between tests. The row walk follows
' display order: a customer, then its orders, then the next customer. RowExtensions supplies the
' list of a row's siblings that the row test indexes into.
Imports Navigating_Rows_and_Cells_Multi_Band
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub RowButtons_WalkTheCustomersAndOrdersInDisplayOrder()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = form.UltraGrid1
            Dim first = grid.Rows(0)
            Dim second = grid.Rows(1)
            ' All orders of the first customer in display order, gathered from the collection its
            ' first child row belongs to.
            Dim firstOrders = first.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First).ParentCollectionRows()

            form.TopRow.PerformClick()
            Assert.Same(first, grid.ActiveRow)
            form.NextRow.PerformClick()
            ' Next Row from a customer goes down into its orders, not to the next customer.
            Assert.Same(firstOrders(0), grid.ActiveRow)
            form.PreviousRow.PerformClick()
            Assert.Same(first, grid.ActiveRow)

            ' From the first customer's last order the next row is the second customer, and back.
            grid.ActiveRow = firstOrders(firstOrders.Count - 1)
            form.NextRow.PerformClick()
            Assert.Same(second, grid.ActiveRow)
            form.PreviousRow.PerformClick()
            Assert.Same(firstOrders(firstOrders.Count - 1), grid.ActiveRow)

            ' Last Row goes to the deepest last row, the last customer's last order, and a further
            ' Next Row leaves it there: the walk does not wrap.
            form.LastRow.PerformClick()
            Dim lastCustomer = grid.Rows(grid.Rows.Count - 1)
            Assert.Same(lastCustomer.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.Last), grid.ActiveRow)
            form.NextRow.PerformClick()
            Assert.Same(lastCustomer.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.Last), grid.ActiveRow)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CellButtons_MoveTheActiveCellAcrossAndDown()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = form.UltraGrid1
            form.NextCell.PerformClick()
            ' With no cell chosen yet, the first Next Cell lands on the first row's second cell.
            Assert.Same(grid.Rows(0).Cells(1), grid.ActiveCell)
            form.PreviousCell.PerformClick()
            Assert.Same(grid.Rows(0).Cells(0), grid.ActiveCell)
            form.CellDown.PerformClick()
            ' Cell Down keeps the column and moves to the next top-level customer row.
            Assert.Same(grid.Rows(1).Cells(0), grid.ActiveCell)
            form.CellUp.PerformClick()
            Assert.Same(grid.Rows(0).Cells(0), grid.ActiveCell)
            form.LastCell.PerformClick()
            Dim lastRow = grid.Rows(grid.Rows.Count - 1)
            ' The last cell is the last column of the last top-level row, e.g. with 5 columns
            ' Cells(4).
            Assert.Same(lastRow.Cells(lastRow.Band.Columns.Count - 1), grid.ActiveCell)
            form.FirstCell.PerformClick()
            Assert.Same(grid.Rows(0).Cells(0), grid.ActiveCell)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TopRow_AfterLastCell_TakesTheActiveCellOutOfTheOldRow()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = form.UltraGrid1
            form.LastCell.PerformClick()
            form.TopRow.PerformClick()
            Assert.Same(grid.Rows(0), grid.ActiveRow)
            ' Top Row clears the active cell, so the next cell step is not taken from the last
            ' row's last cell.
            Assert.Null(grid.ActiveCell)
            ' Next Cell starts again from the first row.
            form.NextCell.PerformClick()
            Assert.Same(grid.Rows(0).Cells(1), grid.ActiveCell)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NextRow_AsTheFirstClick_GoesFromTheRowTheGridActivatedOnFocus_ToItsFirstOrderShownExpanded()
        Dim form As New Form1()
        Try
            form.Show()
            ' The grid is first in the tab order, so it has the focus when the form shows.
            form.UltraGrid1.Focus()
            Dim first = form.UltraGrid1.Rows(0)
            ' Focusing the grid alone activates the first row, before any button is clicked.
            Assert.Same(first, form.UltraGrid1.ActiveRow)
            form.NextRow.PerformClick()
            Assert.Same(first.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First), form.UltraGrid1.ActiveRow)
            ' Moving into the first order also leaves its customer expanded.
            Assert.True(first.Expanded)
        Finally
            form.Close()
        End Try
    End Sub

End Class

Friend Module RowExtensions
    ' The rows of the row's collection, first to last.
    <System.Runtime.CompilerServices.Extension>
    Function ParentCollectionRows(row As Infragistics.Win.UltraWinGrid.UltraGridRow) As List(Of Infragistics.Win.UltraWinGrid.UltraGridRow)
        Dim rows As New List(Of Infragistics.Win.UltraWinGrid.UltraGridRow)
        ' Starting from SiblingRow.First makes the result the same whichever row of the collection
        ' is passed in; the loop stops when GetSibling gives Nothing.
        Dim current = row.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.First)
        While current IsNot Nothing
            rows.Add(current)
            current = current.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
        End While
        Return rows
    End Function
End Module
