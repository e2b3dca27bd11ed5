' Checks that a time typed into the cleared time box of the Editing Control sample is stored in
' the appointment cell, whether it has four digits or six. The cell is pressed to open the editor,
' the digits are sent one key press at a time, and pressing another row's Name cell ends the edit.
' For example, "0745" is stored as the cell's date at 07:45:00.
Imports System.Reflection
Imports ControlContainerEditor_VB
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Xunit

Public Class TimeWithoutSecondsTests

    ' Editing Control: a time typed into the cleared time box, with or without its seconds, is the time the cell keeps on leaving it.
    <Theory>
    <InlineData("0745", 7, 45, 0)>
    <InlineData("1430", 14, 30, 0)>
    <InlineData("163020", 16, 30, 20)>
    Public Sub TimeTypedIntoTheClearedBox_IsStoredOnLeavingTheCell(typed As String, hours As Integer, minutes As Integer, seconds As Integer)
        Dim form As New EditingControlForm()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            ' The cell-bounds and mouse-down methods are looked up once and used for both the cell
            ' being edited and the cell pressed afterwards.
            Dim cellRect = GetType(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim cell = grid.Rows(1).Cells("Next Appointment")
            Dim day = DirectCast(cell.Value, Date).Date
            Dim rect = DirectCast(cellRect.Invoke(grid, New Object() {cell}), Rectangle)
            onMouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, rect.X + 5, rect.Y + 5, 0)})
            Dim time = DirectCast(form.Controls.Find("umeTime", True).Single(), UltraMaskedEdit)
            ' Clearing the box first means the typed digits fill the mask from its start, not over
            ' a time already shown.
            time.Text = ""
            For Each c As Char In typed
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(time, New Object() {New KeyPressEventArgs(c)})
            Next
            Dim other = DirectCast(cellRect.Invoke(grid, New Object() {grid.Rows(2).Cells("Name")}), Rectangle)
            ' Pressing another cell ends the edit, and that is when the typed time is written into
            ' the cell.
            onMouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, other.X + 5, other.Y + 5, 0)})
            Assert.Equal(day.Add(New TimeSpan(hours, minutes, seconds)), cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
