' Shows the form, selects "Unbound 1" and opens the formula builder through the button. One timer
' tick then does all the work inside the modal dialog. It records the visible categories, selects
' Math and then ABS, double-clicks it, selects and double-clicks the "Column 1" operand, and
' closes with OK. After the click returns, the column's formula and the value of its first cell
' are checked.
Imports Formula_Builder_At_Run_time_VB
Imports Infragistics.Win.UltraWinCalcManager.FormulaBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The formula builder lists the functions by category, without the categories the sample's
' FunctionInitializing cancels; a double-click on a function puts its call in the formula, and OK fills the column.
Public Class FunctionListTests

    <Fact>
    Public Sub FunctionList_HidesCancelledCategories_AndAPickedFunctionFillsTheColumn()
        Dim form As New FormulaBuilderAtRunTime()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim column = grid.DisplayLayout.Bands(0).Columns("Unbound 1")
            grid.Selected.Columns.Add(column.Header)
            Dim categories As String() = Nothing
            ' The 50 ms timer is needed because PerformClick blocks while the dialog is open; its
            ' tick runs in the dialog's message loop.
            Dim timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim dialog = Application.OpenForms.OfType(Of FormulaBuilderDialog)().FirstOrDefault()
                                       If dialog Is Nothing Then Return
                                       timer.Stop()
                                       Dim categoryList = DirectCast(dialog.Controls.Find("categoryList", True).Single(), ListBox)
                                       ' The categories are copied before Math is selected, so
                                       ' they reflect the list as the dialog opened it.
                                       categories = categoryList.Items.Cast(Of String)().ToArray()
                                       ' Selecting the category is expected to fill functionList
                                       ' with that category's functions, so ABS can be selected
                                       ' next.
                                       categoryList.SelectedItem = "Math"
                                       Dim functionList = DirectCast(dialog.Controls.Find("functionList", True).Single(), ListBox)
                                       functionList.SelectedItem = "ABS"
                                       DoubleClick(functionList)
                                       Dim operandList = DirectCast(dialog.Controls.Find("operandList", True).Single(), ListBox)
                                       operandList.SelectedItem = "Column 1"
                                       ' Double-clicking the operand puts its column reference
                                       ' into the function call, giving "ABS([Column 1])".
                                       DoubleClick(operandList)
                                       dialog.DialogResult = DialogResult.OK
                                   End Sub
            timer.Start()
            DirectCast(form.Controls.Find("buttonSelectedColumnFormulaBuilder", True).Single(), Button).PerformClick()

            ' Information, Logical and TextAndData are absent because FunctionInitializing cancels
            ' them; the rest appear in alphabetical order.
            Assert.Equal(New String() {"DateAndTime", "Financial", "Math", "Statistical"}, categories)
            Assert.Equal("ABS([Column 1])", column.Formula)
            ' ABS of a value equals that value only when it is not negative, so this expects row
            ' 0's "Column 1" to be zero or positive.
            Assert.Equal(CDbl(grid.Rows(0).Cells("Column 1").Value), CDbl(grid.Rows(0).Cells(column).Value))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Sub DoubleClick(list As ListBox)
        ' Calls the protected OnDoubleClick directly, which raises the list box's DoubleClick
        ' event as a real double-click would.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, New Object() {EventArgs.Empty})
    End Sub
End Class
