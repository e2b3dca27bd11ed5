' Tests the editors sample form: load binds its data table and gives grid columns their editors,
' and the display-style combo and the prevent-typing and themes check boxes change the editors or
' the date column. Each test shows a new form, pumps messages, looks controls up by name and
' closes the form in Finally. Clicks go through the grid's protected OnMouseDown by reflection,
' and edits go through the grid's embedded edit controls.
Imports Editors_in_columnsVB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Single throws if the name matches no control or several, so a renamed control fails the
    ''' lookup at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsTheTableAndGivesEachColumnItsEditor()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Assert.Same(form.TypesTable, grid.DataSource)
            Dim columns = grid.DisplayLayout.Bands(0).Columns
            ' Columns are addressed by index, so reordering the table's columns breaks these
            ' checks.
            Assert.Same(Find(Of UltraNumericEditor)(form, "ultraNumericEditor1"), columns(0).EditorComponent)
            Assert.Same(Find(Of UltraComboEditor)(form, "ultraComboEditor1"), columns(4).EditorComponent)
            Assert.IsType(Of Infragistics.Win.UltraWinProgressBar.UltraProgressBar)(columns(8).EditorComponent)
            Dim options = Find(Of UltraOptionSet)(form, "ultraOptionSet1")
            Assert.Equal(New Object() {True, False}, options.Items.Cast(Of ValueListItem)().Select(Function(i) i.DataValue).ToArray())
            Assert.Equal(3, Find(Of UltraComboEditor)(form, "ultraComboEditor1").Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DisplayStyleCombo_AppliesTheStyleToTheEditors()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' Load selects OfficeXP.
            Assert.Equal(EmbeddableElementDisplayStyle.OfficeXP, Find(Of UltraTextEditor)(form, "ultraTextEditor1").DisplayStyle)
            ' The combo's items are EmbeddableElementDisplayStyle values themselves, so assigning
            ' the enum value selects the item.
            Find(Of ComboBox)(form, "cboDisplayStyle").SelectedItem = EmbeddableElementDisplayStyle.Office2000
            Assert.Equal(EmbeddableElementDisplayStyle.Office2000, Find(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor1").DisplayStyle)
            Assert.Equal(EmbeddableElementDisplayStyle.Office2000, Find(Of UltraNumericEditor)(form, "ultraNumericEditor1").DisplayStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PreventTyping_SwitchesTheDateColumnToDropDownListAndBack()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim check = Find(Of UltraCheckEditor)(form, "UltraCheckEditor_PreventTyping")
            Dim column = Find(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.Bands(0).Columns("DatePicker")
            ' Checking sets the column's Style to DropDownList, and unchecking sets it to Default.
            check.Checked = True
            Assert.Equal(ColumnStyle.DropDownList, column.Style)
            check.Checked = False
            Assert.Equal(ColumnStyle.Default, column.Style)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SupportThemes_TogglesWithoutTouchingControlsOutsideTheFormsOwnList()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim text = Find(Of UltraTextEditor)(form, "ultraTextEditor1")
            Find(Of CheckBox)(form, "chkSupportThemes").Checked = True
            ' Only the form's direct children are visited, and that is the split container.
            Assert.Equal(DefaultableBoolean.Default, text.UseOsThemes)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OptionSetColumn_AClickOnAnOptionButtonPicksItsValue()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            Dim cell = grid.Rows(0).Cells("OptionSet")
            Assert.Equal(False, cell.Value)
            ' The cell shows the option set's items side by side: Yes first, at the cell's left.
            Dim bounds = cell.GetUIElement(Nothing, Nothing).Rect
            ' x = bounds.X + 8 lands on the leftmost option, and y is the cell's vertical middle:
            ' a cell at (200, 40) with height 20 gets the press at (208, 50).
            Dim press As New MouseEventArgs(MouseButtons.Left, 1, bounds.X + 8, bounds.Y + bounds.Height \ 2, 0)
            ' The picked value reaches both the cell and the bound table row, as the two asserts
            ' after this check.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, New Object() {press})
            Assert.Equal(True, cell.Value)
            Assert.Equal(True, form.TypesTable.Rows(0)("OptionSet"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PreventTyping_DateCellIsPickedFromADatePicker()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' With prevent typing on, editing the date cell shows a DateTimePicker, and it is the
            ' only one among the grid's child controls.
            Find(Of UltraCheckEditor)(form, "UltraCheckEditor_PreventTyping").Checked = True
            Dim cell = grid.Rows(1).Cells("DatePicker")
            grid.ActiveCell = cell
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode))
            grid.Controls.OfType(Of DateTimePicker)().Single().Value = New Date(2021, 2, 3)
            ' Exiting edit mode commits the picker's value to the cell.
            grid.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal(New Date(2021, 2, 3), cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
