' Each test shows a new Form1 and clicks RetrieveData to bind the grid. It then checks the rows,
' their layout or the ScrollToLastRow button, and closes the form in Finally so that a failed
' assertion leaves no window open. Tests that measure layout pump Application.DoEvents first, so
' the grid has built its UI elements before their rectangles are read.
Imports Scrolling
Imports Xunit

' The form reads NWind's Customers and Orders (048's NWCustomer and NWOrder) from the data file
' that App.config's NWindDataFile names: Mono has no OleDb.
Public Class Form1Tests

    <Fact>
    Public Sub RetrieveData_ShowsTheCustomersWithTheirOrders_AndScrollToLastRowActivatesTheLastOrder()
        Dim form As New Form1()
        Try
            form.Show()
            form.RetrieveData.PerformClick()
            Assert.Equal(20, form.UltraGrid1.Rows.Count)
            ' The expected CSZ text has a comma and two spaces between the city and the postal
            ' code, so it must match character for character.
            Assert.Equal("Berlin,  12209", form.UltraGrid1.Rows(0).Cells("CSZ").Value)
            form.ScrollToLastRow.PerformClick()
            ' The active row after ScrollToLastRow is read through an OrderID cell, so the row
            ' being checked is an order row and not a customer row.
            Assert.Equal(10259, form.UltraGrid1.ActiveRow.Cells("OrderID").Value)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScrollToLastRow_ShowsTheLastOrderAboveTheHorizontalScrollBar()
        Dim form As New Form1()
        Try
            form.Show()
            form.RetrieveData.PerformClick()
            Application.DoEvents()
            form.ScrollToLastRow.PerformClick()
            Application.DoEvents()
            ' The grid may own more than one HScrollBar control. Exactly one must be visible, or
            ' Single throws.
            Dim bar = form.UltraGrid1.Controls.OfType(Of HScrollBar)().Single(Function(b) b.Visible)
            Dim row = form.UltraGrid1.ActiveRow.GetUIElement().Rect
            ' The row's bottom may lie anywhere from one row height above the bar's top down to
            ' the bar's top. For example, with bar.Top 300 and row height 20, a bottom of 280 to
            ' 300 passes, so the row is fully shown just over the bar.
            Assert.InRange(row.Bottom, bar.Top - row.Height, bar.Top)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RetrieveData_GrowsTheRowsOfLongCompanyNamesToTheirWrappedText()
        Dim form As New Form1()
        Try
            form.Show()
            form.RetrieveData.PerformClick()
            Application.DoEvents()
            Dim oneLine = form.UltraGrid1.Rows(0).GetUIElement().Rect
            Dim corner = form.UltraGrid1.Rows(2)
            Assert.Equal("Corner Cheese Shop", corner.Cells("CompanyName").Value)
            ' A wrapped row must be taller than a one-line row by more than half a font height.
            ' Integer division is used: a font height of 13 gives a margin of 6.
            Assert.True(corner.GetUIElement().Rect.Height > oneLine.Height + form.UltraGrid1.Font.Height \ 2, "a long name wraps onto a second line")
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScrollToLastRowWithNoRows()
        Dim form As New Form1()
        Try
            form.Show()
            form.RetrieveData.PerformClick()
            ' DataSet.Clone copies the tables and relations without their rows. The grid keeps its
            ' bands but has zero rows, which is the empty case for ScrollToLastRow.
            form.UltraGrid1.DataSource = CType(form.UltraGrid1.DataSource, DataSet).Clone()
            Assert.Equal(0, form.UltraGrid1.Rows.Count)
            form.ScrollToLastRow.PerformClick()
            ' With no rows to scroll to, the button must leave no active row rather than throw.
            Assert.Null(form.UltraGrid1.ActiveRow)
        Finally
            form.Close()
        End Try
    End Sub

End Class
