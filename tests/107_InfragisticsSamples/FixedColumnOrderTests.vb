Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' With columns fixed on both sides, the arrows and End step through the cells in the order the line shows them.
Public Class FixedColumnOrderTests

    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), T)
    End Function

    ' A key pressed in the grid, as Mono's message loop hands it on: first to PreProcessMessage, then to WndProc.
    Private Shared Sub Press(grid As UltraGrid, key As Keys)
        Dim down = Message.Create(grid.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If Not grid.PreProcessMessage(down) Then GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {down})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub RightFromLifeExpectancy_GoesToMigration_AndEndToTheRightFixedElectricityProduction()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Member(Of UltraGrid)(form, "ultraGrid1")
            Member(Of UltraOptionSet)(form, "optionName").Value = "Left"
            Application.DoEvents()
            grid.Focus()
            grid.ActiveCell = grid.Rows(1).Cells("LifeExpectancy")
            Press(grid, Keys.Right)
            Assert.Equal("Migration", grid.ActiveCell.Column.Key)
            Press(grid, Keys.End)
            Assert.Equal("ElectricityProduction", grid.ActiveCell.Column.Key)
        Finally
            form.Close()
        End Try
    End Sub

End Class
