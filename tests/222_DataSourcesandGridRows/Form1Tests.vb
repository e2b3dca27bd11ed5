Imports System.Reflection
Imports Data_Sources_and_Grid_Rows
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class Form1Tests

    ' Presses the left button on the grid's line (0 = the column headers, under the caption line of the grid's Text) at x, as a click does.
    Private Shared Sub ClickLine(grid As UltraGrid, line As Integer, Optional x As Integer = 200)
        Dim lineHeight = CInt(GetType(UltraGrid).GetProperty("LineHeight", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(grid))
        Dim onMouseDown = GetType(UltraGrid).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        onMouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, (line + 1) * lineHeight + lineHeight \ 2, 0)})
    End Sub

    <Fact>
    Public Sub ClickingACustomerRow_ShowsItsBandAndIndex_AndMovesTheCustomerBoxes()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Assert.Equal(5, form.UltraGrid1.Rows.Count)

            ClickLine(form.UltraGrid1, 3)

            Assert.Equal("0", form.txtBand.Text)
            Assert.Equal("2", form.txtRowIndex.Text)
            Assert.Equal("3", form.txtCustomerID.Text)
            Assert.Equal("Antonio Moreno", form.txtCustomerName.Text)
            Assert.False(form.txtOrderID.Visible)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClickingAnOrderRow_MovesBothBindings_AndShowsTheOrderBoxes()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' The second customer's expansion indicator, left of its cells.
            ClickLine(form.UltraGrid1, 2, 5)
            Assert.True(form.UltraGrid1.Rows(1).Expanded)

            ' Lines: headers, customer 1, customer 2, order headers, orders 1 and 2 of customer 2.
            ClickLine(form.UltraGrid1, 5)

            Dim ds = DirectCast(form.UltraGrid1.DataSource, DataSet)
            Dim order = ds.Tables("Customers").Rows(1).GetChildRows("CustOrder")(1)
            Assert.Equal("1", form.txtBand.Text)
            Assert.Equal("1", form.txtRowIndex.Text)
            Assert.Equal("Ana Trujillo", form.txtCustomerName.Text)
            Assert.Equal(order("OrderID").ToString(), form.txtOrderID.Text)
            Assert.Equal(ds.Tables("Orders").Rows.IndexOf(order), form.BindingContext(ds.Tables("Orders")).Position)
            Assert.True(form.txtOrderID.Visible)
            Assert.True(form.lblBand1.Visible)

            ' Back on a customer row the order boxes hide again.
            ClickLine(form.UltraGrid1, 1)
            Assert.False(form.txtOrderID.Visible)
            Assert.Equal("Alfreds Futterkiste", form.txtCustomerName.Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
