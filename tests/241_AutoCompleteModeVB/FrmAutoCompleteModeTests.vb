' Checks that the radio buttons apply one auto-complete mode to the combo editor, the UltraCombo
' and the grid's Fruit column, and that typing into each of them appends and suggests. Keystrokes
' are simulated by invoking the protected OnKeyPress and OnKeyDown and the grid's ProcessCmdKey
' through reflection, so no real keyboard input is needed. A suggestion list is found as a visible
' ListBox among the form's direct controls, matched by its left edge to the control it serves.
' Each test shows a new form and closes it in Finally.
Imports AutoCompleteMode_VB
Imports Infragistics.Win
Imports Xunit

Public Class FrmAutoCompleteModeTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function FruitColumnMode(form As frmAutoCompleteMode) As AutoCompleteMode
        ' Reads the mode from the Fruit column of ultraGrid1's first band.
        Return Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(form, "ultraGrid1").DisplayLayout.Bands(0).Columns("Fruit").AutoCompleteMode
    End Function

    <Fact>
    Public Sub Load_BindsTheFruitsAndStartsInSuggestAppend()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Application.DoEvents()

            ' The checked SuggestAppend radio at startup must match the mode of all three
            ' controls.
            Assert.True(Find(Of RadioButton)(form, "radioModeSuggestAppend").Checked)
            Assert.Equal(AutoCompleteMode.SuggestAppend, Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "ultraComboEditor1").AutoCompleteMode)
            Assert.Equal(AutoCompleteMode.SuggestAppend, Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(form, "ultraCombo1").AutoCompleteMode)
            Assert.Equal(AutoCompleteMode.SuggestAppend, FruitColumnMode(form))
            Assert.Equal(42, DirectCast(Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(form, "ultraCombo1").DataSource, DataTable).Rows.Count)
            Assert.Equal("None", Find(Of RadioButton)(form, "radioModeNone").Text)

            ' The grid's fruit column stores the code and shows the name.
            Dim list = DirectCast(Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(form, "ultraGrid1").DisplayLayout.Bands(0).Columns("Fruit").ValueList, ValueList)
            ' Looks up the value list item by its stored code; Single fails if the code is missing
            ' or repeated.
            Dim cherry = list.ValueListItems.Cast(Of ValueListItem)().Single(Function(i) CStr(i.DataValue) = "C1")
            Assert.Equal("Cherry", cherry.DisplayText)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckingARadio_SetsItsModeOnTheComboEditorComboAndGridColumn()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Find(Of RadioButton)(form, "radioModeAppend").Checked = True
            Assert.Equal(AutoCompleteMode.Append, Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "ultraComboEditor1").AutoCompleteMode)
            Assert.Equal(AutoCompleteMode.Append, Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(form, "ultraCombo1").AutoCompleteMode)
            Assert.Equal(AutoCompleteMode.Append, FruitColumnMode(form))

            Find(Of RadioButton)(form, "radioModeNone").Checked = True
            Assert.Equal(AutoCompleteMode.None, FruitColumnMode(form))
            ' Checking None must also clear Append, so only one mode is selected at a time.
            Assert.False(Find(Of RadioButton)(form, "radioModeAppend").Checked)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Sub Type(control As Control, text As String)
        ' Feeds each character as its own KeyPress event, with no KeyDown or KeyUp around it.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each c As Char In text
            onKeyPress.Invoke(control, New Object() {New KeyPressEventArgs(c)})
        Next
    End Sub

    <Fact>
    Public Sub Typing_AppendsTheFirstMatchAndSuggestsTheMatches()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Dim editor = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "ultraComboEditor1")
            editor.Focus()
            ' After "bl", the first match, Blackberry, is filled in and the appended tail
            ' "ackberry" is left selected, so the next key replaces it.
            Type(editor, "bl")
            Assert.Equal("Blackberry", editor.Text)
            Assert.Equal("B1", editor.Value)
            Assert.Equal("ackberry", editor.SelectedText)
            Dim suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible AndAlso l.Left = editor.Left)
            ' Only the fruits that start with "bl" are suggested, in list order.
            Assert.Equal(New Object() {"Blackberry", "Blueberry"}, suggestions.Items.Cast(Of Object)().ToArray())

            Dim combo = Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(form, "ultraCombo1")
            combo.Focus()
            Type(combo, "pa")
            Assert.Equal("Papaya", combo.Text)
            ' Value is the code of the matched row, P0 for Papaya.
            Assert.Equal("P0", combo.Value)
            suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible AndAlso l.Left = combo.Left)
            Assert.Equal(New Object() {"Papaya", "Passion Fruit"}, suggestions.Items.Cast(Of Object)().ToArray())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TypingInTheGridsFruitCell_AppendsAndSuggests_AndTheRowStoresThePickedCode()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Dim grid = Find(Of Infragistics.Win.UltraWinGrid.UltraGrid)(form, "ultraGrid1")
            grid.Focus()
            ' Activating the add-row's Fruit cell lets the first key start editing it.
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Fruit")
            ' The first key goes to the grid, which enters edit mode in a hosted ComboBox. The
            ' next key goes straight to that ComboBox.
            Type(grid, "b")
            Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
            Type(cell, "l")
            Assert.Equal("Blackberry", cell.Text)
            Assert.Equal("ackberry", cell.SelectedText)
            ' Only one suggestion list is visible at this point, so no position match is needed.
            Dim suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible)
            Assert.Equal(New Object() {"Blackberry", "Blueberry"}, suggestions.Items.Cast(Of Object)().ToArray())

            ' Down twice and Enter pick the second suggestion; leaving the cell adds the row with its code.
            Dim processCmdKey = GetType(Infragistics.Win.UltraWinGrid.UltraGrid).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            processCmdKey.Invoke(grid, New Object() {New Message(), Keys.Down})
            processCmdKey.Invoke(grid, New Object() {New Message(), Keys.Down})
            processCmdKey.Invoke(grid, New Object() {New Message(), Keys.Enter})
            Assert.Equal("Blueberry", cell.Text)
            ' Leaving edit mode commits the add-row as row 0. It stores the code B2 and shows
            ' Blueberry through the value list.
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            Assert.Equal("B2", grid.Rows(0).Cells("Fruit").Value)
            Assert.Equal("Blueberry", grid.Rows(0).Cells("Fruit").Text)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Sub KeyDown(control As Control, key As Keys)
        ' The key, with any modifiers OR'd in, arrives as the event's KeyData.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub WithoutAutoComplete_AKeyInTheComboEditorLeavesTheCaretAfterThePickedFruit()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Find(Of RadioButton)(form, "radioModeNone").Checked = True
            Dim editor = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "ultraComboEditor1")
            editor.Focus()
            ' The test expects item 1 to be Apricot. Selecting seven characters from 7, that is
            ' Select(7, 0), puts the caret at the end of its seven letters.
            editor.SelectedIndex = 1
            editor.Select(7, 0)
            ' With mode None, an M key down must neither change the fruit nor move the caret from
            ' 7.
            KeyDown(editor, Keys.M)
            Assert.Equal("Apricot", editor.Text)
            Assert.Equal(7, editor.SelectionStart)
            Assert.Equal(0, editor.SelectionLength)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CtrlAInTheCombo_SelectsItsText_SoTypingReplacesIt()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Find(Of RadioButton)(form, "radioModeNone").Checked = True
            Dim combo = Find(Of Infragistics.Win.UltraWinGrid.UltraCombo)(form, "ultraCombo1")
            combo.Focus()
            Type(combo, "lem")
            ' Ctrl+A must select all of "lem", so typing "fig" replaces it rather than adding to
            ' it.
            KeyDown(combo, Keys.Control Or Keys.A)
            Type(combo, "fig")
            Assert.Equal("fig", combo.Text)
            ' Shift+Home from the end selects back to the start, so "k" replaces all of "fig".
            KeyDown(combo, Keys.Shift Or Keys.Home)
            Type(combo, "k")
            Assert.Equal("k", combo.Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
