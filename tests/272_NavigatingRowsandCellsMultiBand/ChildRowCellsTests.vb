' Opens Form1, expands the first customer and sets the grid's active cell by hand before each
' button click. It then checks by reference that Next Cell leaves the customer for its first
' order's OrderID cell, and that Previous Cell steps back from the second customer into the last
' order's OrderDate cell.
Imports Infragistics.Win.UltraWinGrid
Imports Navigating_Rows_and_Cells_Multi_Band
Imports Xunit

' Next Cell and Previous Cell step through an expanded customer's orders, as the grid shows them.
Public Class ChildRowCellsTests

    <Fact>
    Public Sub NextAndPreviousCell_AcrossExpandedCustomer1_GoThroughItsOrders()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = form.UltraGrid1
            Dim customer1 = grid.Rows(0)
            customer1.Expanded = True
            Dim firstOrder = customer1.GetChild(ChildRow.First)
            Dim lastOrder = customer1.GetChild(ChildRow.Last)
            ' Ties the test to the sample data: the first customer's last order must be 10002.
            Assert.Equal(10002, lastOrder.Cells("OrderID").Value)

            grid.ActiveCell = customer1.Cells("LastOrderDate")
            form.NextCell.PerformClick()
            Assert.Same(firstOrder.Cells("OrderID"), grid.ActiveCell)

            grid.ActiveCell = grid.Rows(1).Cells("CustomerID")
            form.PreviousCell.PerformClick()
            Assert.Same(lastOrder.Cells("OrderDate"), grid.ActiveCell)
        Finally
            form.Close()
        End Try
    End Sub

End Class
