' Checks two grid columns of the editors sample form. The Currency column formats its value as
' currency. The CalculatorDropDown column edits through a calculator drop-down whose value is
' written back to the form's data table as a Decimal.
Imports Editors_in_columnsVB
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class CellEditorTests

    <Fact>
    Public Sub CurrencyCellsShowCurrency_AndCalculatorCellEditsInACalculatorDropDown()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            ' The expected text uses the current culture's "C" format, so the check holds under
            ' any culture.
            Assert.Equal(12D.ToString("C"), grid.Rows(0).Cells("Currency").Text)
            grid.ActiveCell = grid.Rows(1).Cells("CalculatorDropDown")
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode))
            grid.Controls.OfType(Of UltraCalculatorDropDown)().Single().Value = "7.5"
            grid.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal(7.5D, form.TypesTable.Rows(1)("CalculatorDropDown"))
        Finally
            form.Close()
        End Try
    End Sub

End Class
