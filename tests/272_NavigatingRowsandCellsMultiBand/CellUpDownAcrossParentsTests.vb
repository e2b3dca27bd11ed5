' Tests the grid form's Cell Down and Cell Up buttons on a grid of customers with their orders as
' child rows. Customers are expanded in code, a cell of an order row is made active, a button is
' clicked, and the test checks which cell object is active afterwards.
Imports Infragistics.Win.UltraWinGrid
Imports Navigating_Rows_and_Cells_Multi_Band
Imports Xunit

' Cell Down and Cell Up go on to the orders shown under the next (previous) expanded customer.
Public Class CellUpDownAcrossParentsTests

    <Fact>
    Public Sub CellDownAndUp_AtTheEndOfCustomer1sOrders_CrossToCustomer2sOrders()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = form.UltraGrid1
            grid.Rows(0).Expanded = True
            grid.Rows(1).Expanded = True
            ' Rows(0) and Rows(1) are adjacent expanded customers, so the move goes straight from
            ' the last order of one to the first order of the next.
            Dim lastOfFirst = grid.Rows(0).GetChild(ChildRow.Last).Cells("CustomerID")

            grid.ActiveCell = lastOfFirst
            form.CellDown.PerformClick()
            Assert.Same(grid.Rows(1).GetChild(ChildRow.First).Cells("CustomerID"), grid.ActiveCell)
            form.CellUp.PerformClick()
            Assert.Same(lastOfFirst, grid.ActiveCell)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CellDown_PassesOverACollapsedCustomer_AndStaysAtTheLastOrderShown()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = form.UltraGrid1
            grid.Rows(0).Expanded = True
            ' Rows(1) stays collapsed, so its orders must be skipped.
            grid.Rows(2).Expanded = True

            grid.ActiveCell = grid.Rows(0).GetChild(ChildRow.Last).Cells("OrderID")
            form.CellDown.PerformClick()
            Assert.Same(grid.Rows(2).GetChild(ChildRow.First).Cells("OrderID"), grid.ActiveCell)

            Dim lastShown = grid.Rows(2).GetChild(ChildRow.Last).Cells("OrderID")
            grid.ActiveCell = lastShown
            form.CellDown.PerformClick()
            ' Cell Down from the last order shown must leave that same cell active.
            Assert.Same(lastShown, grid.ActiveCell)
        Finally
            form.Close()
        End Try
    End Sub

End Class
