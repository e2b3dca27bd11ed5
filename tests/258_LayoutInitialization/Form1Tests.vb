Imports Layout_Initialization
Imports Xunit

' The program reads the data file that App.config's NWindDataFile names: Mono has no OleDb, so the
' form makes no connection and the add-ons read the file.
Public Class Form1Tests

    <Fact>
    Public Sub OrdersButton_ShowsTheCustomersOfTheDataFileWithTheirOrders()
        Dim form As New Form1()
        Try
            form.Show()
            form.Button2.PerformClick()
            Assert.Equal(20, form.UltraGrid1.Rows.Count)
            Assert.Equal(4, form.UltraGrid1.DisplayLayout.Bands(0).Columns.Count)
            Assert.Equal(2, form.UltraGrid1.Rows(0).ChildBands(0).Rows.Count)
        Finally
            form.Close()
        End Try
    End Sub

    ' The customers' layout gives the headers two lines, so the two-line Postal Code caption shows in full.
    <Fact>
    Public Sub CustomersButton_ShowsTheCustomersUnderTwoLineHeaders()
        Dim form As New Form1()
        Try
            form.Show()
            form.Button1.PerformClick()
            Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = form.UltraGrid1.DisplayLayout.Bands(0)
            Assert.Equal(20, form.UltraGrid1.Rows.Count)
            Assert.True(band.Columns("Phone").Hidden)
            Dim header As System.Drawing.Rectangle = band.Columns("PostalCode").Header.GetUIElement().Rect
            Dim cell As System.Drawing.Rectangle = form.UltraGrid1.Rows(0).Cells("PostalCode").GetUIElement(Nothing, Nothing).Rect
            Assert.Equal(2 * cell.Height, header.Height)
            Assert.Equal(header.Bottom, cell.Top)
        Finally
            form.Close()
        End Try
    End Sub

    ' Orders' layout starts afresh from ResetDisplayLayout: one header line after the customers' two.
    <Fact>
    Public Sub OrdersButton_AfterCustomers_ShowsOneLineHeaders()
        Dim form As New Form1()
        Try
            form.Show()
            form.Button1.PerformClick()
            form.Button2.PerformClick()
            Dim header As System.Drawing.Rectangle = form.UltraGrid1.DisplayLayout.Bands(0).Columns("CompanyName").Header.GetUIElement().Rect
            Dim cell As System.Drawing.Rectangle = form.UltraGrid1.Rows(0).Cells("CompanyName").GetUIElement(Nothing, Nothing).Rect
            Assert.Equal(cell.Height, header.Height)
        Finally
            form.Close()
        End Try
    End Sub

End Class
