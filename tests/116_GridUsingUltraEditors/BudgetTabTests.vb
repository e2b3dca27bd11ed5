Imports System.Reflection
Imports GridUsingUltraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' Tab into the Budget option set cell only makes it active (its value kept), and the next Tab goes on to Par.
Public Class BudgetTabTests

    ' Tab where the keyboard is: in the edited cell's edit control, else in the grid, as Mono's message loop hands the key on
    ' (first to PreProcessMessage, where the form takes Tab unless the grid takes it as an input key, then to WndProc).
    Private Shared Sub Tab(grid As UltraGrid)
        If grid.ActiveCell.IsInEditMode Then
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid.Controls.Cast(Of Control)().Last(), {New KeyEventArgs(Keys.Tab)})
        Else
            Dim down = Message.Create(grid.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero)
            If Not grid.PreProcessMessage(down) Then GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {down})
        End If
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TwoTabsFromStuffedChickensItem_ReachBudgetKeepingMeat_AndTheNextGoesToPar()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Form1Tests.Find(Of UltraGrid)(form, "ultraGrid1")
            Dim chicken = grid.Rows(1)
            grid.Focus()
            Form1Tests.ClickCell(grid, chicken.Cells("Item"))
            Tab(grid)
            Tab(grid)
            Assert.Equal("OrderBudget", grid.ActiveCell.Column.Key)
            Assert.Equal("Meat", chicken.Cells("OrderBudget").Text)
            Tab(grid)
            Assert.Equal("Par", grid.ActiveCell.Column.Key)
            Assert.Same(chicken, grid.ActiveCell.Row)
            Assert.Equal("Meat", chicken.Cells("OrderBudget").Text)
        Finally
            form.Close()
        End Try
    End Sub
End Class
