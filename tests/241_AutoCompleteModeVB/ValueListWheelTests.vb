Imports System.Reflection
Imports AutoCompleteMode_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The wheel turned over the Fruit cell's open list (dropped by Alt+Down, or the suggestions of a typed "p") scrolls it
' and leaves it open: the edit goes on, with the cell's text as it was.
Public Class ValueListWheelTests

    Private Shared Sub Wheel(control As Control)
        ' The wheel goes to the focused control (the cell's combo), which hands it on to the controls holding it.
        Dim turn = Message.Create(control.Handle, &H20A, New IntPtr(-120 << 16), IntPtr.Zero)
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {turn})
    End Sub

    <Fact>
    Public Sub TheWheelOverTheFruitCellsOpenList_LeavesItOpenAndTheEditGoingOn()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            grid.Focus()
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Fruit")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
            cell.DroppedDown = True
            Wheel(cell)
            Assert.True(grid.ActiveCell.IsInEditMode)
            Assert.True(cell.DroppedDown)
            cell.DroppedDown = False

            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cell, New Object() {New KeyPressEventArgs("p"c)})
            Assert.Equal("Papaya", cell.Text)
            Wheel(cell)
            Assert.True(grid.ActiveCell.IsInEditMode)
            Assert.Equal("Papaya", cell.Text)
            Assert.True(form.Controls.OfType(Of ListBox)().Single().Visible)
        Finally
            form.Close()
        End Try
    End Sub

End Class
