' Tests the auto-suggest sample through a shared Run helper. Run shows MainForm, pumps messages,
' hands each test the grid layout's "vList" value list and closes the form in Finally. The same
' list is expected to back the grid's Label column, and the check boxes and colour buttons are
' expected to write into its highlight and selected-highlight appearances. Typing, clicking and
' drawing are simulated by invoking the protected OnKeyPress, OnMouseDown, OnKeyDown and
' OnDrawItem methods through reflection. The one visible ListBox on the form is then taken as the
' suggestion drop-down.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports AutoSuggestHighlightAppearance
Imports Xunit

Public Class MainFormTests

    Private Shared Sub Run(test As Action(Of MainForm, ValueList))
        Dim form As New MainForm()
        Try
            form.Show()
            Application.DoEvents()
            test(form, form.UltraGrid1.DisplayLayout.ValueLists("vList"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_SharesOneDayListBetweenTheGridColumnAndTheCombo()
        Run(Sub(form, list)
                Assert.IsType(Of TestData)(form.UltraGrid1.DataSource)
                Dim column = form.UltraGrid1.DisplayLayout.Bands(0).Columns("Label")
                Assert.Same(list, column.ValueList)
                ' Index 2 reads Wednesday, which shows the combo editor holds the days in the same
                ' Monday-first order as the grid's list.
                Assert.Equal("Wednesday", form.UltraComboEditor1.Items(2).DisplayText)
                Assert.Equal(AutoSuggestFilterMode.Contains, form.UltraGrid1.DisplayLayout.Bands(0).Columns(0).AutoSuggestFilterMode)
                Assert.Equal(AutoSuggestFilterMode.Contains, form.UltraComboEditor1.AutoSuggestFilterMode)
                Assert.Equal(New String() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"},
                             list.ValueListItems.Cast(Of ValueListItem)().Select(Function(i) i.DisplayText).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub BoldCheck_IsChecked_AndTheHighlightIsBoldFromLoad()
        Run(Sub(form, list)
                Assert.True(form.UltraCheckEditor_FontBold.Checked)
                ' Bold is True straight after load, and unchecking the box sets an explicit False
                ' rather than Default.
                Assert.Equal(DefaultableBoolean.True, list.AutoSuggestHighlightAppearance.FontData.Bold)
                form.UltraCheckEditor_FontBold.Checked = False
                Assert.Equal(DefaultableBoolean.False, list.AutoSuggestHighlightAppearance.FontData.Bold)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItalicAndStrikeoutChecks_SetTheHighlightFont()
        Run(Sub(form, list)
                form.UltraCheckEditor_FontItalic.Checked = True
                form.UltraCheckEditor_FontStrikeout.Checked = True
                Assert.Equal(DefaultableBoolean.True, list.AutoSuggestHighlightAppearance.FontData.Italic)
                Assert.Equal(DefaultableBoolean.True, list.AutoSuggestHighlightAppearance.FontData.Strikeout)
            End Sub)
    End Sub

    <Fact>
    Public Sub ForegroundButton_GivesTheHighlightItsColour()
        Run(Sub(form, list)
                form.btn_ForegroundRed.PerformClick()
                Assert.Equal(Color.Red, list.AutoSuggestHighlightAppearance.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackgroundButton_GivesTheSelectedSuggestionItsBackColour()
        Run(Sub(form, list)
                form.btn_ForegroundSkyBlue.PerformClick()
                Assert.Equal(Color.DeepSkyBlue, list.AutoSuggestHighlightSelectedAppearance.BackColor)
                ' The sky-blue button writes only the selected-suggestion appearance, so the plain
                ' highlight BackColor stays empty; the colour it sets is DeepSkyBlue.
                Assert.True(list.AutoSuggestHighlightAppearance.BackColor.IsEmpty)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypingInALabelCell_SuggestsTheDaysThatContainTheText()
        Run(Sub(form, list)
                Dim grid = form.UltraGrid1
                grid.Focus()
                grid.ActiveCell = grid.Rows(1).Cells("Label")
                grid.PerformAction(UltraGridAction.EnterEditMode)
                ' Entering edit mode on a Label cell is expected to host exactly one ComboBox
                ' inside the grid; clearing its text makes the typed keys the whole search string.
                Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
                cell.Text = String.Empty
                ' OnKeyPress is protected, so it is invoked by reflection to feed characters
                ' without a real keyboard; with Contains filtering, "es" matches Tuesday and
                ' Wednesday only.
                Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                For Each c As Char In "es"
                    onKeyPress.Invoke(cell, New Object() {New KeyPressEventArgs(c)})
                Next
                ' Single with Visible expects exactly one shown ListBox on the form and treats it
                ' as the suggestion pop-up; a second visible list would make Single throw.
                Dim suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible)
                Assert.Equal(New Object() {"Tuesday", "Wednesday"}, suggestions.Items.Cast(Of Object)().ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub PickingASuggestionInALabelCell_AndTabbingOn_ShowsThePickedDay()
        Run(Sub(form, list)
                Dim grid = form.UltraGrid1
                Dim errors As New List(Of String)
                ' Grid errors are recorded and cancelled, so a failed commit shows up in the
                ' Assert.Empty check instead of stopping the test.
                AddHandler grid.Error, Sub(s, e)
                                           errors.Add(e.Exception.Message)
                                           e.Cancel = True
                                       End Sub
                grid.Focus()
                grid.ActiveCell = grid.Rows(3).Cells("Label")
                grid.PerformAction(UltraGridAction.EnterEditMode)
                Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
                cell.Text = String.Empty
                Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                ' "ur" matches both Thursday and Saturday, so Saturday has to be picked out of a
                ' list with more than one entry.
                For Each c As Char In "ur"
                    onKeyPress.Invoke(cell, New Object() {New KeyPressEventArgs(c)})
                Next
                Dim suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible)
                Dim saturday = suggestions.GetItemRectangle(suggestions.Items.IndexOf("Saturday"))
                ' A left press two pixels inside Saturday's item rectangle simulates a click on
                ' that suggestion.
                GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(suggestions, New Object() {New MouseEventArgs(MouseButtons.Left, 1, saturday.X + 2, saturday.Y + 2, 0)})
                ' Tab then leaves the cell; the checks below need the commit to raise no grid
                ' error and the cell to show Saturday.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cell, New Object() {New KeyEventArgs(Keys.Tab)})
                Assert.Empty(errors)
                Assert.Equal("Saturday", grid.Rows(3).Cells("Label").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSelectedSuggestion_ShowsTheChosenBackColourBehindTheTypedText()
        Run(Sub(form, list)
                form.btn_ForegroundPink.PerformClick()
                form.UltraComboEditor1.Focus()
                Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                For Each c As Char In "es"
                    onKeyPress.Invoke(form.UltraComboEditor1, New Object() {New KeyPressEventArgs(c)})
                Next
                Dim suggestions = form.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible)
                ' The pink button's own BackColor is the reference, and colours are compared by
                ' ARGB because Color equality also compares names.
                Dim pink = form.btn_ForegroundPink.BackColor.ToArgb()
                Using shot As New Bitmap(suggestions.Width, suggestions.ItemHeight), g = Graphics.FromImage(shot)
                    Dim onDrawItem = GetType(ListBox).GetMethod("OnDrawItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    ' draw renders item 0 into a bitmap one item high in the given state and scans
                    ' the middle row for any pink pixel; the same Graphics is reused, so pink left
                    ' by one call would remain for the next one, which is why None is drawn first.
                    Dim draw = Function(state As DrawItemState) As Boolean
                                   onDrawItem.Invoke(suggestions, New Object() {New DrawItemEventArgs(g, suggestions.Font, New Rectangle(0, 0, shot.Width, shot.Height), 0, state)})
                                   Return Enumerable.Range(0, shot.Width).Any(Function(x) shot.GetPixel(x, shot.Height \ 2).ToArgb() = pink)
                               End Function
                    ' Drawn unselected, the item shows no pink; drawn selected, it does, so the
                    ' colour appears only behind the chosen suggestion.
                    Assert.False(draw(DrawItemState.None))
                    Assert.True(draw(DrawItemState.Selected))
                End Using
            End Sub)
    End Sub

End Class
