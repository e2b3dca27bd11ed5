' Drives the formula-builder sample through its grid and its button, and answers the modal
' FormulaBuilderDialog from a timer because the opening call blocks until the dialog closes.
' AnswerDialog must be armed before the click or mouse press that opens the dialog. The tick finds
' the open dialog, runs the given action on it and closes it with the chosen result. The sample's
' FunctionInitializing handler is also called directly through reflection, with stub functions
' that carry only a category.
Imports System.Reflection
Imports Formula_Builder_At_Run_time_VB
Imports Infragistics.Win.CalcEngine
Imports Infragistics.Win.UltraWinCalcManager.FormulaBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class FormulaBuilderAtRunTimeTests

    ''' <summary>
    ''' Stub calculation function whose only overridden member is Category, so the handler's
    ''' filtering can be fed any category string.
    ''' </summary>
    Private Class TestFunction
        Inherits UltraCalcFunction
        Private ReadOnly categoryName As String
        Public Sub New(category As String)
            categoryName = category
        End Sub
        Public Overrides ReadOnly Property Category As String
            Get
                Return categoryName
            End Get
        End Property
    End Class

    Private Shared Function Grid(form As Form) As UltraGrid
        Return DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
    End Function

    ' Runs the action on the formula builder as soon as it shows, then closes it with the result.
    Private Shared Sub AnswerDialog(action As Action(Of FormulaBuilderDialog), result As DialogResult)
        ' A Windows Forms timer ticks on the UI thread, so its ticks still arrive while the
        ' dialog's modal loop runs. Every 50 ms the tick checks whether the dialog has opened.
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of FormulaBuilderDialog)().FirstOrDefault()
                                   If dialog Is Nothing Then Return
                                   ' The timer stops before the action runs, so the action and the
                                   ' result are applied only once.
                                   timer.Stop()
                                   action(dialog)
                                   ' Setting DialogResult on a modal dialog closes it, which lets
                                   ' the blocked click or mouse press return.
                                   dialog.DialogResult = result
                               End Sub
        timer.Start()
    End Sub

    Private Shared Sub SetFormula(dialog As FormulaBuilderDialog, formula As String)
        ' The formula is put straight into the dialog's text box named formulaText, as if typed.
        dialog.Controls.Find("formulaText", True).Single().Text = formula
    End Sub

    ' Presses the summary button at the right end of the last column's header.
    Private Shared Sub PressSummaryButtonOfLastColumn(grid As UltraGrid)
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' The protected OnMouseDown is called directly at 12 px from the grid's right edge and 4
        ' px from the top. That point lies inside the last column's header only while the grid
        ' keeps its current layout.
        onMouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, grid.ClientSize.Width - 12, 4, 0)})
    End Sub

    <Fact>
    Public Sub Load_BindsTenRowsAndAddsThreeUnboundActivateOnlyColumns()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            form.Show()
            Dim band = Grid(form).DisplayLayout.Bands(0)
            Assert.Equal(10, Grid(form).Rows.Count)
            ' Six columns are expected: the bound ones plus the three unbound columns "Unbound 1"
            ' to "Unbound 3".
            Assert.Equal(6, band.Columns.Count)
            Assert.Equal(Activation.ActivateOnly, band.Columns("Unbound 3").CellActivation)
            Assert.Equal(AllowRowSummaries.True, Grid(form).DisplayLayout.Override.AllowRowSummaries)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SelectingOneColumn_EnablesTheButton_AndTheButtonSetsTheColumnFormula()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            form.Show()
            Dim button = DirectCast(form.Controls.Find("buttonSelectedColumnFormulaBuilder", True).Single(), Button)
            Assert.False(button.Enabled)
            Dim column = Grid(form).DisplayLayout.Bands(0).Columns("Unbound 1")
            ' The button is expected to enable once exactly one column header is selected.
            Grid(form).Selected.Columns.Add(column.Header)
            Assert.True(button.Enabled)

            AnswerDialog(Sub(d) SetFormula(d, "[Column 1] * 2"), DialogResult.OK)
            button.PerformClick()
            Assert.Equal("[Column 1] * 2", column.Formula)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SummaryButton_AddsATopSummaryWithTheFormula_AndOffersOnlyItsOwnColumn()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            form.Show()
            Dim band = Grid(form).DisplayLayout.Bands(0)
            Dim operands As String() = Nothing
            AnswerDialog(Sub(d)
                             ' The operand list is copied inside the tick, while the dialog is
                             ' still open.
                             operands = DirectCast(d.Controls.Find("operandList", True).Single(), ListBox).Items.Cast(Of String)().ToArray()
                             SetFormula(d, "sum([Unbound 3])")
                         End Sub, DialogResult.OK)
            PressSummaryButtonOfLastColumn(Grid(form))

            Assert.Equal(New String() {"Unbound 3"}, operands)
            ' The summary is keyed as "Summary" followed by the column key.
            Dim summary = band.Summaries("SummaryUnbound 3")
            Assert.Equal("sum([Unbound 3])", summary.Formula)
            Assert.Equal(SummaryDisplayAreas.Top, summary.SummaryDisplayArea)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CancellingANewSummary_RemovesIt_ButAnExistingSummaryKeepsItsFormula()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            form.Show()
            Dim band = Grid(form).DisplayLayout.Bands(0)
            AnswerDialog(Sub(d) SetFormula(d, "sum([Unbound 3])"), DialogResult.Cancel)
            PressSummaryButtonOfLastColumn(Grid(form))
            ' Cancelling the dialog for a summary created by this press removes that summary
            ' again.
            Assert.False(band.Summaries.Exists("SummaryUnbound 3"))

            AnswerDialog(Sub(d) SetFormula(d, "sum([Unbound 3])"), DialogResult.OK)
            PressSummaryButtonOfLastColumn(Grid(form))
            ' A second press finds the existing summary, so cancelling here must leave its earlier
            ' formula untouched.
            AnswerDialog(Sub(d) SetFormula(d, "max([Unbound 3])"), DialogResult.Cancel)
            PressSummaryButtonOfLastColumn(Grid(form))
            Assert.Equal("sum([Unbound 3])", band.Summaries("SummaryUnbound 3").Formula)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FunctionInitializing_HidesInformationLogicalAndTextFunctionsOnly()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            Dim handler = GetType(FormulaBuilderAtRunTime).GetMethod("formulaBuilder_FunctionInitializing", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' The lower-case "logical" is expected not to be cancelled, so the category match is
            ' case-sensitive.
            For Each category In New String() {"Information", "Logical", "TextAndData", "Math", "logical"}
                Dim e As New FunctionInitializingEventArgs(New TestFunction(category), Nothing)
                ' The form is never shown; the handler is invoked with a sender of Nothing and
                ' only the args matter.
                handler.Invoke(form, New Object() {Nothing, e})
                Assert.Equal(category = "Information" OrElse category = "Logical" OrElse category = "TextAndData", e.Cancel)
            Next
        Finally
            ' Dispose rather than Close, since the form was never shown.
            form.Dispose()
        End Try
    End Sub

End Class
