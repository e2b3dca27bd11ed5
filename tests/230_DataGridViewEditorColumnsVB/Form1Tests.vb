' Tests Form1 of the editor-columns sample: the data bound at load, the settings editors that push
' button and appearance options onto every grid column, and the editing of mask, calendar, option
' set and grid combo cells. Find returns the single control of a given name anywhere in the form,
' and Columns returns the grid's columns as UltraColumnBase. Each test shows a new form, acts on
' controls found by name and closes the form in Finally.
Imports DataGridView_Editor_Columns_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraDataGridView
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' The search goes through nested controls; Single throws if no control or more than one has
    ''' the name, and the cast throws if the control is not a T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' ToList runs the cast at once, so it throws if any column is not an UltraColumnBase; each
    ''' call builds a fresh list.
    ''' </summary>
    Private Shared Function Columns(form As Form) As List(Of UltraColumnBase)
        Return Find(Of DataGridView)(form, "dataGridView1").Columns.Cast(Of UltraColumnBase)().ToList()
    End Function

    <Fact>
    Public Sub Load_BindsTenRowsToAnEditorColumnPerField()
        Dim form As New Form1()
        Try
            form.Show()
            ' DoEvents runs pending messages before the grid and its data are read.
            Application.DoEvents()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            Assert.Equal(14, grid.Columns.Count)
            Assert.Equal(10, DirectCast(grid.DataSource, DataTable).Rows.Count)
            ' Row 3's text cell must read "Row 3", so the text matches the row index.
            Assert.Equal("Row 3", grid.Rows(3).Cells("UltraTextEditorColumn").Value)
            Assert.Equal(6, DirectCast(grid.Columns("UltraComboEditorColumn"), UltraComboEditorColumn).ValueList.ValueListItems.Count)
            Assert.Equal("nnn.nn", DirectCast(grid.Columns("UltraMaskEditorColumn"), UltraMaskEditorColumn).MaskInput)
            ' The progress value is only checked to lie within 0 to 100 inclusive.
            Dim progress = CInt(grid.Rows(0).Cells("UltraProgressBarEditorColumn").Value)
            Assert.InRange(progress, 0, 100)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Themes_TurnedOff_EnableTheButtonSettings_WhichEveryColumnTakes()
        Dim form As New Form1()
        Try
            form.Show()
            ' Turning themes off must clear SupportsThemes on every column and enable the button
            ' style combo.
            Find(Of UltraCheckEditor)(form, "chkThemes").Checked = False
            Assert.True(Columns(form).All(Function(c) Not c.SupportsThemes))
            Assert.True(Find(Of UltraComboEditor)(form, "cboButtonStyle").Enabled)

            ' Each setting below must reach every column, which All checks over the whole column
            ' list.
            Find(Of UltraComboEditor)(form, "cboButtonStyle").Value = UIElementButtonStyle.Flat
            Assert.True(Columns(form).All(Function(c) c.ButtonStyle = UIElementButtonStyle.Flat))
            Find(Of UltraCheckEditor)(form, "chkFlatMode").Checked = True
            Assert.True(Columns(form).All(Function(c) c.FlatMode))

            ' Turning themes back on must disable the flat mode check box.
            Find(Of UltraCheckEditor)(form, "chkThemes").Checked = True
            Assert.False(Find(Of UltraCheckEditor)(form, "chkFlatMode").Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AppearanceEditors_SetEveryColumnsCellAppearance()
        Dim form As New Form1()
        Try
            form.Show()
            ' Each of the five appearance editors is set in turn, and each value must appear on
            ' every column's CellAppearance.
            Find(Of UltraColorPicker)(form, "ucpBackColor").Color = Color.Yellow
            Find(Of UltraColorPicker)(form, "ucpForeColor").Color = Color.Navy
            Find(Of UltraColorPicker)(form, "ucpBackColor2").Color = Color.White
            Find(Of UltraComboEditor)(form, "cboGradientStyle").Value = GradientStyle.Vertical
            Find(Of UltraComboEditor)(form, "cboHatchStyle").Value = BackHatchStyle.Cross
            For Each column In Columns(form)
                Assert.Equal(Color.Yellow, column.CellAppearance.BackColor)
                Assert.Equal(Color.Navy, column.CellAppearance.ForeColor)
                Assert.Equal(Color.White, column.CellAppearance.BackColor2)
                Assert.Equal(GradientStyle.Vertical, column.CellAppearance.BackGradientStyle)
                Assert.Equal(BackHatchStyle.Cross, column.CellAppearance.BackHatchStyle)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Cells_ShowCheckBoxesItemLetters_AndThePickedBackColor()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            Assert.IsType(Of DataGridViewCheckBoxCell)(grid.Rows(0).Cells("UltraCheckEditorColumn"))
            Dim combo = grid.Rows(0).Cells("UltraComboEditorColumn")
            ' The combo cell shows the letter at its value's offset from A: a value of 2 gives C.
            Assert.Equal(ChrW(AscW("A"c) + CInt(combo.Value)).ToString(), combo.FormattedValue)
            Find(Of UltraColorPicker)(form, "ucpBackColor").Color = Color.Yellow
            ' The text cell's InheritedStyle must show the back colour just picked.
            Assert.Equal(Color.Yellow, grid.Rows(0).Cells("UltraTextEditorColumn").InheritedStyle.BackColor)
        Finally
            form.Close()
        End Try
    End Sub

    ' The mask cell is edited in the masked edit: letters are refused, and the digits fill "nnn.nn" and are written back.
    <Fact>
    Public Sub MaskCell_RefusesLetters_AndWritesTheMaskedNumberBack()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            grid.CurrentCell = grid.Rows(0).Cells("UltraMaskEditorColumn")
            grid.BeginEdit(True)
            Dim editor = Assert.IsAssignableFrom(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)(grid.EditingControl)
            Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' The letters a and b are refused, and 12345 fills nnn.nn as 123.45, with the dot
            ' coming from the mask.
            For Each c As Char In "ab12345"
                onKeyPress.Invoke(editor, New Object() {New KeyPressEventArgs(c)})
            Next
            Assert.Equal("123.45", editor.Text)
            Assert.True(grid.EndEdit())
            Assert.False(grid.IsCurrentCellInEditMode)
            ' The stored value is a Decimal, so the expected value has the D suffix to compare
            ' equal.
            Assert.Equal(123.45D, grid.Rows(0).Cells("UltraMaskEditorColumn").Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' The calendar cell is edited in the calendar combo (a date picker with its drop-down calendar); the date picked is written back.
    <Fact>
    Public Sub CalendarCell_IsEditedInTheCalendarCombo_WhoseDateIsWrittenBack()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            grid.CurrentCell = grid.Rows(0).Cells("UltraCalendarComboColumn")
            grid.BeginEdit(True)
            Dim editor = Assert.IsAssignableFrom(Of Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)(grid.EditingControl)
            ' The value is set directly on the editor rather than picked from the drop-down.
            editor.Value = New Date(2027, 12, 31)
            Assert.True(grid.EndEdit())
            Assert.False(grid.IsCurrentCellInEditMode)
            Assert.Equal(New Date(2027, 12, 31), grid.Rows(0).Cells("UltraCalendarComboColumn").Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' Text pasted past the mask ("ab7" into an empty cell) is no value the cell takes: the cell stays empty and the edit ends.
    <Fact>
    Public Sub MaskCell_RefusedPaste_LeavesTheCellAsItWas_AndEndsTheEdit()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            ' The cell starts as DBNull, so a refused entry shows up as a value that stays DBNull.
            grid.Rows(0).Cells("UltraMaskEditorColumn").Value = DBNull.Value
            grid.CurrentCell = grid.Rows(0).Cells("UltraMaskEditorColumn")
            grid.BeginEdit(True)
            ' Setting Text skips key handling; ab7 does not fit nnn.nn, yet the edit must still
            ' end with the cell unchanged.
            grid.EditingControl.Text = "ab7"
            Assert.True(grid.EndEdit())
            Assert.False(grid.IsCurrentCellInEditMode)
            Assert.Equal(DBNull.Value, grid.Rows(0).Cells("UltraMaskEditorColumn").Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' The option set and grid combo cells show their items' texts, and an item's text typed into a cell is written back as its value.
    <Fact>
    Public Sub OptionSetAndGridComboCells_ShowItemTexts_AndTakeATypedItemsValue()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            ' The option set shows its item's text too, but is edited by its options (ProgressOptionSetTests).
            grid.Rows(0).Cells("UltraOptionSetEditorColumn").Value = 0
            Assert.Equal("A", grid.Rows(0).Cells("UltraOptionSetEditorColumn").FormattedValue)
            Dim cell = grid.Rows(0).Cells("UltraGridComboColumn")
            cell.Value = 0
            Assert.Equal("A", cell.FormattedValue)
            grid.CurrentCell = cell
            grid.BeginEdit(True)
            ' Items A, B and C have values 0, 1 and 2, so the typed text C must be stored as 2.
            grid.EditingControl.Text = "C"
            Assert.True(grid.EndEdit())
            Assert.Equal(2, cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' An amount that leaves places of "nnn.nn" to the prompt ("7.5") is written back as the amount.
    <Fact>
    Public Sub MaskCell_WritesBackAnAmountShorterThanTheMask()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = Find(Of DataGridView)(form, "dataGridView1")
            grid.CurrentCell = grid.Rows(0).Cells("UltraMaskEditorColumn")
            grid.BeginEdit(True)
            Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' 7.5 fills fewer than the five digit places of nnn.nn, and the amount must still be
            ' stored as 7.5.
            For Each c As Char In "7.5"
                onKeyPress.Invoke(grid.EditingControl, New Object() {New KeyPressEventArgs(c)})
            Next
            Assert.True(grid.EndEdit())
            Assert.Equal(7.5D, grid.Rows(0).Cells("UltraMaskEditorColumn").Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
