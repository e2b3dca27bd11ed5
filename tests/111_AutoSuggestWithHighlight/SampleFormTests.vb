' Tests the auto-suggest sample form. Run shows it, finds the grid's Label column and the layout's
' "vList" value list, passes them to each test and closes the form. The option sets, buttons and
' colour pickers are changed directly, and each test checks that the change reaches the column,
' the combo editor or the value list's highlight appearance. The last two tests type into the
' grid's add-row Label cell through protected key handlers and check the suggestion list and the
' stored value.
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit
Imports AutoCompleteMode = Infragistics.Win.AutoCompleteMode

Public Class SampleFormTests

    Private Shared Sub Run(test As Action(Of SampleForm, UltraGridColumn, ValueList))
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
            ' Bands(0) is the grid's root band, whose Label column and the keyed value list each
            ' test receives.
            test(form, grid.DisplayLayout.Bands(0).Columns("Label"), grid.DisplayLayout.ValueLists("vList"))
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' The search covers nested children too, and Single fails when the name matches zero
        ' controls or several.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_SharesTheMonthListAndStartsWithContainsAndSuggestAppend()
        Run(Sub(form, label, list)
                ' The column holds the layout's own month list instance, which has twelve items.
                Assert.Same(list, label.ValueList)
                Assert.Equal(12, list.ValueListItems.Count)
                Assert.Equal(AutoSuggestFilterMode.Contains, label.AutoSuggestFilterMode)
                Assert.Equal(AutoSuggestFilterMode.Contains, Find(Of UltraComboEditor)(form, "ultraComboEditor1").AutoSuggestFilterMode)
                Assert.Equal(AutoCompleteMode.SuggestAppend, label.AutoCompleteMode)
            End Sub)
    End Sub

    <Fact>
    Public Sub FontButtons_ToggleTheirOwnStyleOfTheHighlight()
        Run(Sub(form, label, list)
                ' Each button toggles one font flag of the highlight: pressing Bold twice brings
                ' it back to False, while Underline stays True.
                Find(Of UltraButton)(form, "btnBold").PerformClick()
                Find(Of UltraButton)(form, "btnUnderline").PerformClick()
                ' FontData is read once and checked again after further clicks, so the buttons
                ' must change this same object.
                Dim font = list.AutoSuggestHighlightAppearance.FontData
                Assert.Equal(DefaultableBoolean.True, font.Bold)
                Assert.Equal(DefaultableBoolean.True, font.Underline)
                Find(Of UltraButton)(form, "btnBold").PerformClick()
                Find(Of UltraButton)(form, "btnItalic").PerformClick()
                Find(Of UltraButton)(form, "btnStrikeout").PerformClick()
                Assert.Equal(DefaultableBoolean.False, font.Bold)
                Assert.Equal(DefaultableBoolean.True, font.Italic)
                Assert.Equal(DefaultableBoolean.True, font.Strikeout)
            End Sub)
    End Sub

    <Fact>
    Public Sub FilterOptions_SetTheModeOnBoth_AndDefaultTurnsHighlightingOff()
        Run(Sub(form, label, list)
                Dim filter = Find(Of UltraOptionSet)(form, "optionAutoSuggestFilter")
                ' Index 0 sets Default on the column and turns off formatting of filtered items;
                ' index 1 sets StartsWith, checked here on the combo editor, and turns formatting
                ' back on.
                filter.CheckedIndex = 0
                Assert.Equal(AutoSuggestFilterMode.Default, label.AutoSuggestFilterMode)
                Assert.Equal(DefaultableBoolean.False, list.FormatFilteredItems)
                filter.CheckedIndex = 1
                Assert.Equal(AutoSuggestFilterMode.StartsWith, Find(Of UltraComboEditor)(form, "ultraComboEditor1").AutoSuggestFilterMode)
                Assert.Equal(DefaultableBoolean.True, list.FormatFilteredItems)
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoCompleteOptions_SetTheModeOnBoth()
        Run(Sub(form, label, list)
                ' Index 3 of the auto-complete options gives Suggest on both the column and the
                ' combo editor.
                Find(Of UltraOptionSet)(form, "optionAutoComplete").CheckedIndex = 3
                Assert.Equal(AutoCompleteMode.Suggest, label.AutoCompleteMode)
                Assert.Equal(AutoCompleteMode.Suggest, Find(Of UltraComboEditor)(form, "ultraComboEditor1").AutoCompleteMode)
            End Sub)
    End Sub

    <Fact>
    Public Sub ColorPickers_ColourTheHighlight()
        Run(Sub(form, label, list)
                Find(Of UltraColorPicker)(form, "ucpForeground").Color = Color.Green
                Find(Of UltraColorPicker)(form, "ucpBackground").Color = Color.Pink
                Assert.Equal(Color.Green, list.AutoSuggestHighlightAppearance.ForeColor)
                Assert.Equal(Color.Pink, list.AutoSuggestHighlightAppearance.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypingInTheGridsLabelCell_SuggestsTheMonthsThatContainTheText()
        Run(Sub(form, label, list)
                Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
                grid.Focus()
                ' Editing the add row's Label cell makes typing start in an empty cell.
                grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Label")
                grid.PerformAction(UltraGridAction.EnterEditMode)
                ' The cell's editor appears as a ComboBox child of the grid; Single requires
                ' exactly one.
                Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
                Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                For Each c As Char In "mb"
                    ' Each character goes through OnKeyPress, one at a time as typing would, and
                    ' reflection runs the ComboBox's override.
                    onKeyPress.Invoke(cell, New Object() {New KeyPressEventArgs(c)})
                Next
                ' The comparison ignores case, so it holds in whatever case the editor leaves the
                ' text.
                Assert.Equal("mb", cell.Text, ignoreCase:=True)
                Dim suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible)
                ' Contains filtering keeps every month with "mb" anywhere in it, in list order:
                ' September, November, December.
                Assert.Equal(New Object() {"September", "November", "December"}, suggestions.Items.Cast(Of Object)().ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutAutoComplete_TheGridsLabelCellTakesTypedText_AndLeavingItShowsTheMonthTyped()
        Run(Sub(form, label, list)
                Dim grid = Find(Of UltraGrid)(form, "ultraGrid1")
                ' Index 0 turns auto-complete off, and the test expects the editor to become a
                ' plain drop-down.
                Find(Of UltraOptionSet)(form, "optionAutoComplete").CheckedIndex = 0
                grid.Focus()
                grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Label")
                ' The key press goes to the grid itself, which enters edit mode on the active cell
                ' and passes the "m" on to the editor.
                GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, New Object() {New KeyPressEventArgs("m"c)})
                Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
                Assert.Equal(ComboBoxStyle.DropDown, cell.DropDownStyle)
                Assert.Equal("m", cell.Text)
                cell.Text = "may"
                ' Leaving edit mode commits the add row; "may" is stored as the item value "5",
                ' while the cell displays the month text May.
                grid.PerformAction(UltraGridAction.ExitEditMode)
                Dim row = grid.Rows.Cast(Of UltraGridRow)().Single()
                Assert.Equal("5", row.Cells("Label").Value)
                Assert.Equal("May", row.Cells("Label").Text)
            End Sub)
    End Sub

End Class
