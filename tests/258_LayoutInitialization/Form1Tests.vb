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

End Class
