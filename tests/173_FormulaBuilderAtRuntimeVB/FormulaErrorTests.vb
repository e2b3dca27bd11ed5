' Checks that a column formula naming a column that does not exist makes every cell of that column
' show #REF!. A timer tick answers the modal formula builder opened by the selected-column button.
' It types the formula and OKs the dialog, and the grid's rows are then read.
Imports Formula_Builder_At_Run_time_VB
Imports Infragistics.Win.UltraWinCalcManager.FormulaBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class FormulaErrorTests

    <Fact>
    Public Sub AFormulaReferringToNoColumn_ShowsTheReferenceErrorInTheCells()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim column = grid.DisplayLayout.Bands(0).Columns("Unbound 1")
            grid.Selected.Columns.Add(column.Header)
            ' The formula builder takes the formula as the user types it and OKs it.
            Dim timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.OfType(Of FormulaBuilderDialog)().FirstOrDefault()
                                       If dialog Is Nothing Then Return
                                       timer.Stop()
                                       dialog.Controls.Find("formulaText", True).Single().Text = "[Nope] * 2"
                                       dialog.DialogResult = DialogResult.OK
                                   End Sub
            timer.Start()
            DirectCast(form.Controls.Find("buttonSelectedColumnFormulaBuilder", True).Single(), Button).PerformClick()
            ' The timer has stopped itself inside the tick by now; disposing it releases it before
            ' the assertions.
            timer.Dispose()
            ' Pending messages run so the grid has redrawn its cells with the new formula's
            ' results before their text is read.
            Application.DoEvents()
            ' Every row must show the error text, not just the first one.
            Assert.All(grid.Rows.Cast(Of UltraGridRow)(), Sub(r) Assert.Equal("#REF!", r.Cells(column).Text))
        Finally
            form.Close()
        End Try
    End Sub
End Class
