Imports System.Linq
Imports System.Reflection
Imports DataBinding_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The calendar combo columns edit in a date editor, and the owners' list of the last row in view opens above it.
Public Class CellEditorTests

    <Fact>
    Public Sub StartDateTime_EditsInADateEditor()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.AppointmentGrid
            grid.ActiveCell = grid.Rows(2).Cells("StartDateTime")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Dim picker = grid.Controls.OfType(Of DateTimePicker)().Single()
            Assert.Equal(CDate(grid.Rows(2).Cells("StartDateTime").Value), picker.Value)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OwnerListOfTheLastRowInView_OpensAboveTheCell()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.AppointmentGrid
            grid.Refresh()
            ' The last row, activated, shows at the bottom of the grid, which is at the bottom of the form.
            grid.ActiveCell = grid.Rows(grid.Rows.Count - 1).Cells("OwnerKey")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Dim combo = grid.Controls.OfType(Of ComboBox)().Single()
            combo.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(combo, New Object() {New KeyEventArgs(Keys.F4)})
            Dim list = form.Controls.OfType(Of UltraGrid)().Single(Function(g) g.Visible AndAlso g IsNot grid AndAlso g IsNot form.OwnersGrid)
            Dim cellTop = form.PointToClient(combo.PointToScreen(Point.Empty)).Y
            Assert.True(list.Bottom <= cellTop)
            Assert.True(list.Top >= 0)
        Finally
            form.Close()
        End Try
    End Sub

End Class
