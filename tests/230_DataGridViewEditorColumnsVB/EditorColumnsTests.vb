Imports System.Reflection
Imports DataGridView_Editor_Columns_VB
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Xunit

Public Class EditorColumnsTests

    ' Presses the drop-down button of the column's cell in row 0 and returns the grid's editor, with the cell.
    Private Shared Function PressButton(form As Form1, column As String, ByRef cell As DataGridViewCell) As Control
        form.Show()
        Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
        cell = grid.Rows(0).Cells(column)
        grid.FirstDisplayedScrollingColumnIndex = cell.ColumnIndex
        Dim r = grid.GetCellDisplayRectangle(cell.ColumnIndex, 0, False)
        Dim press = New MouseEventArgs(MouseButtons.Left, 1, r.Right - 6, r.Y + r.Height \ 2, 0)
        For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            DateTimeColumnTests.Raise(grid, name, press)
        Next
        Return grid.EditingControl
    End Function

    ' The calculator cell's button drops a calculator whose result goes into the cell; text that is no number is refused.
    <Fact>
    Public Sub CalculatorCell_DropsACalculator_WhoseResultGoesInTheCell()
        Dim form As New Form1()
        Try
            Dim cell As DataGridViewCell = Nothing
            Dim editor = Assert.IsAssignableFrom(Of UltraCalculatorDropDown)(PressButton(form, "UltraCalculatorEditorColumn", cell))
            Dim calculator = DirectCast(GetType(UltraCalculatorDropDown).GetField("calculator", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), UltraCalculator)
            Assert.True(calculator.Visible)
            For Each c As Char In "C6*7" & vbCr
                DateTimeColumnTests.Raise(calculator, "OnKeyPress", New KeyPressEventArgs(c))
            Next
            Assert.True(cell.DataGridView.EndEdit())
            Assert.Equal(42D, cell.Value)

            cell.DataGridView.BeginEdit(True)
            cell.DataGridView.EditingControl.Text = "12+3"
            Assert.True(cell.DataGridView.EndEdit())
            Assert.Equal(42D, cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' The time zone cell's button drops the machine's time zones and the zone picked fills the cell; a name of no zone is refused.
    <Fact>
    Public Sub TimeZoneCell_DropsTheMachinesTimeZones_APickFillsTheCell()
        Dim form As New Form1()
        Try
            Dim cell As DataGridViewCell = Nothing
            Dim combo = Assert.IsAssignableFrom(Of ComboBox)(PressButton(form, "UltraTimeZoneEditorColumn", cell))
            Assert.True(combo.DroppedDown)
            Dim zones = TimeZoneInfo.GetSystemTimeZones()
            Assert.Equal(zones.Count, combo.Items.Count)
            Dim picked = combo.Items.Cast(Of String)().Last()
            Assert.EndsWith(") " & zones.Last().Id, picked)
            combo.SelectedIndex = combo.Items.Count - 1
            combo.DroppedDown = False
            Assert.True(cell.DataGridView.EndEdit())
            Assert.Equal(picked, cell.Value)

            cell.DataGridView.BeginEdit(True)
            cell.DataGridView.EditingControl.Text = "Nowhere"
            Assert.True(cell.DataGridView.EndEdit())
            Assert.Equal(picked, cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' The colour cell's button drops the named colours and the colour picked fills the cell; a typed colour name is taken, other text refused.
    <Fact>
    Public Sub ColorCell_DropsColours_APickOrATypedNameFillsTheCell()
        Dim form As New Form1()
        Try
            Dim cell As DataGridViewCell = Nothing
            Dim combo = Assert.IsAssignableFrom(Of ComboBox)(PressButton(form, "UltraColorPickerColumn", cell))
            Assert.True(combo.DroppedDown)
            combo.SelectedIndex = combo.Items.IndexOf("Aqua")
            combo.DroppedDown = False
            Assert.True(cell.DataGridView.EndEdit())
            Assert.Equal(Color.Aqua, cell.Value)

            For Each typed In {"red", "notacolour"}
                cell.DataGridView.BeginEdit(True)
                cell.DataGridView.EditingControl.Text = typed
                Assert.True(cell.DataGridView.EndEdit())
                Assert.Equal(Color.Red, cell.Value)
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
