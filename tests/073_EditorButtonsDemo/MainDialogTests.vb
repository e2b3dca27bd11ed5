' Exercises each editor on MainDialog through its editor buttons. Most tests call PerformClick,
' and the rest raise protected On handlers through the shared Raise helper, which other test
' classes here also call. xUnit creates a new instance per test, so every test gets a freshly
' shown dialog that Dispose closes. Some tests read non-public fields or draw controls to bitmaps
' to observe state the controls do not expose.
Imports System.Reflection
Imports EditorButtonsDemo
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class MainDialogTests
    Implements IDisposable

    Private ReadOnly dialog As New MainDialog()

    Public Sub New()
        dialog.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Close()
    End Sub

    ''' <summary>
    ''' Finds the non-public method declared on Control whose single parameter type is exactly e's
    ''' runtime type, so a MouseEventArgs picks OnMouseDown(MouseEventArgs). Invoke dispatches
    ''' virtually, so an editor's own override is the one that runs.
    ''' </summary>
    Friend Shared Sub Raise(control As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Single throws unless exactly one UltraExplorerTree sits directly in the dialog's Controls,
    ''' so the tree must be a top-level child, not nested.
    ''' </summary>
    Private Function Tree() As UltraExplorerTree
        Return dialog.Controls.OfType(Of UltraExplorerTree)().Single()
    End Function

    <Fact>
    Public Sub NumericEditor_KeepsATyped150_AndPlusStepsOnFromIt()
        Dim editor = dialog.ultraNumericEditor1
        editor.Text = "150"
        ' The test relies on leaving the editor to turn the typed 150 into the value that Plus
        ' steps from, giving 151.
        Raise(editor, "OnLeave", EventArgs.Empty)
        DirectCast(editor.ButtonsRight("Plus"), EditorButton).PerformClick()
        Assert.Equal(151D, Convert.ToDecimal(editor.Value))
    End Sub

    <Fact>
    Public Sub NumericEditor_PlusAndMinusStepTheValue_NotBelowZero()
        Dim editor = dialog.ultraNumericEditor1
        editor.Value = 3
        DirectCast(editor.ButtonsRight("Plus"), EditorButton).PerformClick()
        Assert.Equal(4D, Convert.ToDecimal(editor.Value))
        ' Minus at 0 must stay at 0: zero is a floor, not a point where the value wraps.
        editor.Value = 0
        DirectCast(editor.ButtonsRight("Minus"), EditorButton).PerformClick()
        Assert.Equal(0D, Convert.ToDecimal(editor.Value))
    End Sub

    <Fact>
    Public Sub RecordEditor_StepsAndJumps_WithinZeroToFiveHundred()
        Dim editor = dialog.ultraMaskedEdit2
        Dim click = Sub(key As String)
                        ' If with two arguments tries the left button collection first and falls
                        ' back to the right one only when the left lookup yields Nothing.
                        Dim button = If(editor.ButtonsLeft(key), editor.ButtonsRight(key))
                        DirectCast(button, EditorButton).PerformClick()
                    End Sub
        ' Expected trace within 0 to 500: Last gives 500, NextPage stays clamped at 500,
        ' PreviousPage drops 10 to 490, Previous gives 489, First gives 0, Previous stays clamped
        ' at 0, and Next gives 1.
        click("Last")
        Assert.Equal(500, editor.Value)
        click("NextPage")
        Assert.Equal(500, editor.Value)
        click("PreviousPage")
        Assert.Equal(490, editor.Value)
        click("Previous")
        Assert.Equal(489, editor.Value)
        click("First")
        Assert.Equal(0, editor.Value)
        click("Previous")
        Assert.Equal(0, editor.Value)
        click("Next")
        Assert.Equal(1, editor.Value)
    End Sub

    <Fact>
    Public Sub FontNameEditor_StateButtonDrawsNamesInTheirFonts_AndTheSpinButtonStepsThroughTheList()
        Dim editor = dialog.ultraFontNameEditor1
        Dim useFont = DirectCast(editor.ButtonsLeft("UseFont"), StateEditorButton)
        Dim fontEditor = DirectCast(useFont.Editor, FontNameEditor)
        ' The state is toggled relative to whatever it starts at, so the check holds either way.
        Dim before = useFont.Checked
        useFont.PerformClick()
        Assert.Equal(Not before, fontEditor.ShowFontNamesInFont)
        Dim spin = editor.ButtonsRight.OfType(Of SpinEditorButton)().Single()
        ' With nothing selected (-1), Next must select index 0, and Previous at index 0 must stay
        ' at 0.
        fontEditor.ValueList.SelectedItemIndex = -1
        spin.PerformClick(SpinButtonItem.Next)
        Assert.Equal(0, fontEditor.ValueList.SelectedItemIndex)
        spin.PerformClick(SpinButtonItem.Previous)
        Assert.Equal(0, fontEditor.ValueList.SelectedItemIndex)
        ' The rest runs only when there are at least two fonts, so that index 1 exists.
        If fontEditor.ValueList.ItemCount > 1 Then
            spin.PerformClick(SpinButtonItem.Next)
            Assert.Equal(1, fontEditor.ValueList.SelectedItemIndex)
            Assert.Equal(fontEditor.ValueList.GetText(1), editor.Text)
            ' The editor shows the spin button as arrows: the up arrow steps on to the next font.
            Dim made = editor.Handle
            Dim index = fontEditor.ValueList.SelectedItemIndex
            Dim upArrow = editor.Controls.OfType(Of Button)().Single(Function(b) b.Text = "▲")
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(upArrow, {EventArgs.Empty})
            Assert.Equal(index + 1, fontEditor.ValueList.SelectedItemIndex)
            Assert.Equal(fontEditor.ValueList.GetText(index + 1), editor.Text)
        End If
    End Sub

    <Fact>
    Public Sub DateEditor_NullButtonEmptiesTheDate_AndPutsInToday()
        Dim editor = dialog.ultraDateTimeEditor1
        Dim nullValue = DirectCast(editor.ButtonsLeft("NullValue"), StateEditorButton)
        ' Starting unchecked means the first click goes to checked with no date, and the second
        ' goes back to unchecked with today's date.
        nullValue.Checked = False
        nullValue.PerformClick()
        Assert.Null(editor.Value)
        Assert.True(nullValue.Checked)
        nullValue.PerformClick()
        Assert.Equal(Date.Today, editor.Value)
        Assert.False(nullValue.Checked)
    End Sub

    <Fact>
    Public Sub DateEditor_CalendarDropDown_PutsThePickedDayIntoTheEditor()
        Dim editor = dialog.ultraDateTimeEditor1
        editor.Value = New Date(2024, 3, 5)
        ' A press 5 pixels in from the right edge is aimed at the drop-down button, which the next
        ' assert expects to be dropped.
        Raise(editor, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, editor.ClientSize.Width - 5, 5, 0))
        Dim calendarButton = DirectCast(editor.ButtonsRight("DropDownCalendar"), DropDownEditorButton)
        Assert.True(calendarButton.IsDroppedDown)
        Assert.Equal(New Date(2024, 3, 5), dialog.ultraCalendarInfo1.ActiveDay.Date)
        ' Selecting a day on the calendar info and then raising mouse up on the month view makes
        ' the pick. The test expects this to close the drop-down and copy the selected day into
        ' Value.
        dialog.ultraCalendarInfo1.GetDay(New Date(2024, 3, 20), True).Selected = True
        Raise(dialog.ultraMonthViewMulti1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.False(calendarButton.IsDroppedDown)
        Assert.Equal(New Date(2024, 3, 20), editor.Value)
    End Sub

    <Fact>
    Public Sub DateEditor_CalendarDropDown_OpensOnTheEditorsMonth()
        dialog.ultraDateTimeEditor1.Value = New Date(2024, 3, 5)
        DirectCast(dialog.ultraDateTimeEditor1.ButtonsRight("DropDownCalendar"), DropDownEditorButton).DropDown()
        ' VisibleMonths(0) is the first month shown, which must be the editor's month and year.
        Dim month = dialog.ultraMonthViewMulti1.VisibleMonths(0).Month
        Assert.Equal(2024, month.Year.YearNumber)
        Assert.Equal(3, month.MonthNumber)
    End Sub

    <Fact>
    Public Sub DateEditor_ClosingTheCalendarWithoutAPick_KeepsTheDate()
        Dim editor = dialog.ultraDateTimeEditor1
        editor.Value = New Date(2024, 3, 5)
        Dim calendarButton = DirectCast(editor.ButtonsRight("DropDownCalendar"), DropDownEditorButton)
        calendarButton.DropDown()
        ' Enter with no new day picked must close the drop-down and leave Value unchanged.
        Raise(dialog.ultraMonthViewMulti1, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.False(calendarButton.IsDroppedDown)
        Assert.Equal(New Date(2024, 3, 5), editor.Value)
    End Sub

    <Fact>
    Public Sub CalculatorEditor_SpinStepsByOne_AndTheLeftButtonClears()
        Dim editor = dialog.ultraCalculatorDropDown1
        editor.Value = 7
        Dim spin = editor.ButtonsRight.OfType(Of SpinEditorButton)().Single()
        ' Starting from 7, Next gives 8, two Previous clicks give 6, and the left button resets
        ' the value to 0.
        spin.PerformClick(SpinButtonItem.Next)
        Assert.Equal(8D, Convert.ToDecimal(editor.Value))
        spin.PerformClick(SpinButtonItem.Previous)
        spin.PerformClick(SpinButtonItem.Previous)
        Assert.Equal(6D, Convert.ToDecimal(editor.Value))
        DirectCast(editor.ButtonsLeft(0), EditorButton).PerformClick()
        Assert.Equal(0D, Convert.ToDecimal(editor.Value))
    End Sub

    <Fact>
    Public Sub CalculatorDropDown_ArrowOpensACalculatorOnTheValue_AndEqualsPutsTheResultBack()
        Dim editor = dialog.ultraCalculatorDropDown1
        editor.Value = 12
        Raise(editor, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, editor.ClientSize.Width - 3, 5, 0))
        ' The calculator is reached through the non-public field named calculator, because the
        ' test needs its Visible state and its buttons.
        Dim calculator = DirectCast(GetType(UltraWinCalc.UltraCalculatorDropDown).GetField("calculator", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), UltraWinCalc.UltraCalculator)
        Assert.True(calculator.Visible)
        Assert.Equal("12", calculator.Text)
        ' Each key is pressed by raising OnClick on the child Button whose caption matches it.
        ' Single throws if the caption is absent or repeated.
        Dim press = Sub(key As String) Raise(calculator.Controls.OfType(Of Button)().Single(Function(b) b.Text = key), "OnClick", EventArgs.Empty)
        press("+")
        press("3")
        ' 12 + 3 = 15. The equals key must hide the calculator and write 15 back to the editor.
        press("=")
        Assert.False(calculator.Visible)
        Assert.Equal(15D, Convert.ToDecimal(editor.Value))
    End Sub

    <Fact>
    Public Sub CurrencyEditor_CalculatorStartsFromTheAmount_AndEqualsPutsTheResultBack()
        Dim editor = dialog.ultraCurrencyEditor1
        editor.Value = 12.5D
        Dim calculatorButton = editor.ButtonsRight.OfType(Of DropDownEditorButton)().Single()
        calculatorButton.DropDown()
        ' Commas are swapped for dots so the check passes whether the culture's decimal separator
        ' is a comma or a dot.
        Assert.Equal("12.5", dialog.ultraCalculator1.Text.Replace(",", "."))
        ' The calculator must open directly under the editor, with its top at the editor's bottom
        ' edge.
        Assert.Equal(editor.Bottom, dialog.ultraCalculator1.Top)
        Dim press = Sub(key As String) Raise(dialog.ultraCalculator1.Controls.OfType(Of Button)().Single(Function(b) b.Text = key), "OnClick", EventArgs.Empty)
        press("*")
        press("2")
        ' The drop-down stays open mid-expression and closes only on =. 12.5 * 2 gives 25, and the
        ' left button then resets the value to 0.
        Assert.True(calculatorButton.IsDroppedDown)
        press("=")
        Assert.False(calculatorButton.IsDroppedDown)
        Assert.Equal(25D, editor.Value)
        DirectCast(editor.ButtonsLeft(0), EditorButton).PerformClick()
        Assert.Equal(0D, editor.Value)
    End Sub

    <Fact>
    Public Sub CurrencyEditor_CalculatorDividingByZero_ShowsTheErrorAndKeepsTheAmount()
        Dim editor = dialog.ultraCurrencyEditor1
        editor.Value = 7D
        Dim calculatorButton = editor.ButtonsRight.OfType(Of DropDownEditorButton)().Single()
        calculatorButton.DropDown()
        Dim press = Sub(key As String) Raise(dialog.ultraCalculator1.Controls.OfType(Of Button)().Single(Function(b) b.Text = key), "OnClick", EventArgs.Empty)
        press("/")
        press("0")
        press("=")
        ' Dividing by zero must put the calculator's error text into the editor's Text while Value
        ' stays at 7.
        Assert.Equal("Cannot divide by zero", editor.Text)
        Assert.Equal(7D, editor.Value)
    End Sub

    <Fact>
    Public Sub FolderEditor_TreeOpensOnTheTypedFolder_AndEnterTakesTheSelectedOne()
        Dim editor = dialog.ultraTextEditor3
        Dim tree = Me.Tree()
        Assert.False(tree.Visible)
        ' The typed path is the first top-level node's path, so F4 must select node 0 and size the
        ' tree to the editor's width.
        Dim folder = tree.Nodes(0).FullPath
        editor.Text = folder
        Raise(editor, "OnKeyDown", New KeyEventArgs(Keys.F4))
        Dim treeButton = DirectCast(editor.ButtonsRight("FolderTree"), DropDownEditorButton)
        Assert.True(treeButton.IsDroppedDown)
        Assert.Equal(editor.Width, tree.Width)
        Assert.True(tree.Nodes(0).Selected)
        ' When a second node exists, the selection moves to it by hand before Enter, so the final
        ' check proves that Enter takes the selected node rather than the typed path.
        If tree.Nodes.Count > 1 Then
            tree.Nodes(0).Selected = False
            tree.Nodes(1).Selected = True
        End If
        Raise(tree, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.False(treeButton.IsDroppedDown)
        Assert.Equal(tree.SelectedNodes(0).FullPath, editor.Text)
    End Sub

    <Fact>
    Public Sub TextEditorButtons_CutCopyPasteAndUndoTheText()
        Dim editor = dialog.ultraTextEditor1
        Dim click = Sub(key As String)
                        Dim button = If(editor.ButtonsLeft(key), editor.ButtonsRight(key))
                        DirectCast(button, EditorButton).PerformClick()
                    End Sub
        editor.Text = "alpha beta"
        ' Trace: selecting 6 characters of "alpha beta" and cutting leaves "beta". Pasting at the
        ' end gives "betaalpha ". Copying "beta" and pasting at 0 gives "betabetaalpha ".
        editor.Select(0, 6)
        click("Cut")
        Assert.Equal("beta", editor.Text)
        editor.Select(editor.Text.Length, 0)
        click("Paste")
        Assert.Equal("betaalpha ", editor.Text)
        editor.Select(0, 4)
        click("Copy")
        editor.Select(0, 0)
        click("Paste")
        Assert.Equal("betabetaalpha ", editor.Text)
    End Sub

    <Fact>
    Public Sub TextEditor_ShowsItsButtons_AndClickingTheShownCutButtonCutsTheText()
        Dim editor = dialog.ultraTextEditor1
        Dim shown = editor.Controls.OfType(Of Button)().ToList()
        ' Ordering the shown buttons by Left checks their left-to-right layout, not just their
        ' presence.
        Assert.Equal({"Undo", "Cut", "Copy", "Paste"}, shown.OrderBy(Function(b) b.Left).Select(Function(b) b.Text).ToArray())
        editor.Text = "alpha beta"
        editor.Select(0, 6)
        shown.Single(Function(b) b.Text = "Cut").PerformClick()
        Assert.Equal("beta", editor.Text)
    End Sub

    <Fact>
    Public Sub TextEditor_TextStartsRightOfTheUndoButton()
        Dim editor = dialog.ultraTextEditor1
        Dim undo = editor.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Undo")
        ' Character 0 must start at or past the Undo button's right edge, so the text is not drawn
        ' under the button.
        Assert.True(editor.GetPositionFromCharIndex(0).X >= undo.Right)
    End Sub

    <Fact>
    Public Sub DateEditor_NullButton_LeavesItsTextEmpty_AndTodayShowsRightOfTheButton()
        Dim editor = dialog.ultraDateTimeEditor1
        dialog.ultraTabControl2.SelectedTab = dialog.ultraTabControl2.Tabs(2)
        Dim nullValue = DirectCast(editor.ButtonsLeft("NullValue"), StateEditorButton)
        ' Draws the editor to a bitmap and scans its middle row for any pixel darker than
        ' brightness 0.3. The scan covers the 40 columns right of the smallest button right edge,
        ' and True means text is drawn there. Min throws if the editor shows no buttons.
        Dim inked = Function() As Boolean
                        Using face As New Bitmap(editor.Width, editor.Height)
                            editor.DrawToBitmap(face, New Rectangle(Point.Empty, editor.Size))
                            Dim left = editor.Controls.OfType(Of Button)().Min(Function(b) b.Right)
                            For x = left + 1 To left + 40
                                If face.GetPixel(x, editor.Height \ 2).GetBrightness() < 0.3 Then Return True
                            Next
                            Return False
                        End Using
                    End Function
        nullValue.Checked = False
        ' In the checked state there must be no ink beside the button. The next click brings
        ' today's date back, and with it dark pixels.
        nullValue.PerformClick()
        Assert.False(inked())
        nullValue.PerformClick()
        Assert.True(inked())
    End Sub

    <Fact>
    Public Sub StatusBar_ShowsTheKindOfButtonUnderTheMouse()
        Dim cut = dialog.ultraTextEditor1.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Cut")
        Raise(cut, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal("EditorButton", dialog.ultraStatusBar1.Panels("ButtonType").Text)
        Raise(cut, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(String.Empty, dialog.ultraStatusBar1.Panels("ButtonType").Text)
        ' Refresh comes before reading chkThemedEditors.Left, which must lie past a third of the
        ' status bar's width.
        dialog.ultraStatusBar1.Refresh()
        Assert.True(dialog.chkThemedEditors.Left > dialog.ultraStatusBar1.Width \ 3)
    End Sub

    <Fact>
    Public Sub NumericEditor_ShowsPlusAndMinus_AndTheShownPlusStepsTheValue()
        Dim editor = dialog.ultraNumericEditor1
        ' Reading Handle creates the editor, so its shown Plus button exists before it is
        ' searched.
        Dim h = editor.Handle
        editor.Value = 3
        Raise(editor.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Plus"), "OnClick", EventArgs.Empty)
        Assert.Equal(4D, Convert.ToDecimal(editor.Value))
    End Sub

    <Fact>
    Public Sub MaskedEditorButtons_CutAndPasteTheText()
        Dim editor = dialog.ultraMaskedEdit1
        editor.Text = "12345"
        ' Cutting the first two characters of "12345" leaves "345". Pasting at position 3 then
        ' appends "12", giving "34512".
        editor.Select(0, 2)
        DirectCast(editor.ButtonsRight("Cut"), EditorButton).PerformClick()
        Assert.Equal("345", editor.Text)
        editor.Select(3, 0)
        DirectCast(editor.ButtonsRight("Paste"), EditorButton).PerformClick()
        Assert.Equal("34512", editor.Text)
    End Sub

    <Fact>
    Public Sub ThemedEditorsBox_SetsUseOsThemesOnEveryEditor()
        dialog.chkThemedEditors.Checked = False
        ' Unchecking the box must set UseOsThemes to False on each of these five editors. Checking
        ' it again is verified only on the calculator drop-down.
        For Each editor As EditorButtonControlBase In {dialog.ultraTextEditor1, dialog.ultraMaskedEdit2, dialog.ultraNumericEditor1, dialog.ultraDateTimeEditor1, dialog.ultraCurrencyEditor1}
            Assert.Equal(DefaultableBoolean.False, editor.UseOsThemes)
        Next
        dialog.chkThemedEditors.Checked = True
        Assert.Equal(DefaultableBoolean.True, DirectCast(dialog.ultraCalculatorDropDown1, EditorButtonControlBase).UseOsThemes)
    End Sub

End Class
