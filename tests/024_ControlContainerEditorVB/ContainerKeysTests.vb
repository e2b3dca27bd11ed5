Imports System.Reflection
Imports ControlContainerEditor_VB
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinTree
Imports Xunit

' A cell edited through a control container editor ends its edit by key as the host's other cells do:
' Escape drops the edit, Enter keeps it, Tab keeps it and moves on; the editing control closes.
Public Class ContainerKeysTests

    ''' <summary>Presses the key in the control as Mono's message loop hands it on: first to PreProcessControlMessage
    ''' (where the form takes Tab, Enter and Escape unless the control takes them as input keys), then to WndProc.</summary>
    Private Shared Sub Press(target As Control, key As Keys)
        Dim down = Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If target.PreProcessControlMessage(down) <> PreProcessControlState.MessageProcessed Then
            GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {down})
        End If
    End Sub

    ' Editing Control: 14:45 typed into Mike's time, then Escape keeps 09:15; Enter stores 14:45; Tab stores it and moves on to Alan's name.
    <Theory>
    <InlineData(Keys.Escape, 9, 15, 1, "Next Appointment")>
    <InlineData(Keys.Enter, 14, 45, 1, "Next Appointment")>
    <InlineData(Keys.Tab, 14, 45, 2, "Name")>
    Public Sub TimeTyped_ThenKey_EndsTheEdit(key As Keys, hours As Integer, minutes As Integer, activeRow As Integer, activeColumn As String)
        Dim form As New EditingControlForm()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim cell = grid.Rows(1).Cells("Next Appointment")
            Dim day = DirectCast(cell.Value, Date).Date
            Dim rect = DirectCast(GetType(UltraGrid).GetMethod("GetCellRect", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {cell}), Rectangle)
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, rect.X + 5, rect.Y + 5, 0)})
            Dim editor = form.Controls.Find("DateTimeUC1", True).Single()
            Assert.True(editor.Visible)
            Dim time = DirectCast(editor.Controls.Find("umeTime", True).Single(), UltraMaskedEdit)
            time.Text = "14:45:00"
            Press(time, key)
            Assert.Equal(day.Add(New TimeSpan(hours, minutes, 0)), cell.Value)
            Assert.False(editor.Visible)
            Assert.Same(grid.Rows(activeRow).Cells(activeColumn), grid.ActiveCell)
        Finally
            form.Close()
        End Try
    End Sub

    ' Tree: + twice on Milk's In Stock (5 to 7), then Escape keeps 5.
    <Fact>
    Public Sub InStockSteppedUp_ThenEscape_KeepsTheValue()
        Dim form As New UltraTreeRenderingControlHost()
        Try
            form.Show()
            Dim tree = DirectCast(form.Controls.Find("ultraTree1", True).Single(), UltraTree)
            Dim milk = tree.Nodes.Cast(Of UltraTreeNode)().Single(Function(n) CStr(n.Cells("Food").Value) = "Milk").Cells("In Stock")
            Assert.Equal(5, milk.Value)
            Assert.True(CBool(GetType(UltraTree).GetMethod("BeginCellEdit", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {milk})))
            Dim number = form.Controls.Find("NumberControl1", True).Single()
            Dim up = DirectCast(number.Controls.Find("btnUp", True).Single(), Button)
            up.PerformClick()
            up.PerformClick()
            Press(up, Keys.Escape)
            Assert.Equal(5, milk.Value)
            Assert.False(number.Visible)
        Finally
            form.Close()
        End Try
    End Sub

End Class
