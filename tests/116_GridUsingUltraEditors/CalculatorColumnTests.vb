' Checks that F4 in the Ordered column's editor opens a calculator, that clicking its buttons
' computes a value, and that leaving the row stores the value in the cell and lowers the meat
' budget. Key and click events are raised through the protected On methods by reflection, and the
' calculator is read from a private field of the drop-down.
Imports System.Reflection
Imports GridUsingUltraEditors
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class CalculatorColumnTests

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' The lookup matches the argument's runtime type exactly: KeyEventArgs finds OnKeyDown's
        ' overload and EventArgs finds OnClick's.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub OrderedCell_F4DropsACalculator_WhoseResultGoesInTheCellAndTheBudget()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Form1Tests.Find(Of UltraGrid)(form, "ultraGrid1")
            Dim chicken = grid.Rows(1)
            ' Stuffed Chicken (12 each, not auto ordered): 0 ordered. The Ordered column's EditorControl is the form's calculator drop-down.
            Form1Tests.ClickCell(grid, chicken.Cells(6))
            Dim editor = grid.Controls.OfType(Of UltraCalculatorDropDown)().Single()
            Raise(editor, "OnKeyDown", New KeyEventArgs(Keys.F4))
            Dim calculator = DirectCast(GetType(UltraCalculatorDropDown).GetField("calculator", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), UltraCalculator)
            Assert.Equal("0", calculator.Text)
            ' Each press clicks the single calculator button whose caption is the given key.
            Dim press = Sub(key As String) Raise(calculator.Controls.OfType(Of Button)().Single(Function(b) b.Text = key), "OnClick", EventArgs.Empty)
            press("5")
            press("*")
            press("2")
            press("=")
            ' Leaving the row commits 10: meat 48 - 12 * 10 = -72.
            Form1Tests.ClickCell(grid, grid.Rows(0).Cells(0))
            Assert.Equal(10D, CDec(chicken.Cells(6).Value))
            Assert.Equal(-72D, CDec(Form1Tests.Find(Of UltraCurrencyEditor)(form, "meatAvailableBudget").Value))
        Finally
            form.Close()
        End Try
    End Sub
End Class
