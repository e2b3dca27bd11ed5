' Puts a very long CompanyName on the first row and checks that the cell's drawn height stays
' within the grid's automatic row-sizing line limit.
Imports Scrolling
Imports Xunit

Public Class RowHeightTests

    <Fact>
    Public Sub LongCompanyName_ShowsAtMostRowSizingAutoMaxLinesLines()
        Dim form As New Form1()
        Try
            form.Show()
            form.RetrieveData.PerformClick()
            Dim grid = form.UltraGrid1
            grid.Rows(0).Cells("CompanyName").Value = "Alfreds Futterkiste Wholesale Importers and Distributors of Fine Foods"
            ' DoEvents lets the grid resize the row to the new text before the cell's UI element
            ' is measured.
            Application.DoEvents()
            ' RowSizingAutoMaxLines = 3: three text lines and a grid line's margin, not a fourth line.
            Assert.InRange(grid.Rows(0).Cells("CompanyName").GetUIElement(Nothing, Nothing).Rect.Height, 2 * grid.Font.Height + 7, 3 * grid.Font.Height + 6)
        Finally
            form.Close()
        End Try
    End Sub
End Class
