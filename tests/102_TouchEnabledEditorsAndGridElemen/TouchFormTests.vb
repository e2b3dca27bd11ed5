' Checks the touch form's editors and grid: what Load binds and sets, and how the touch check box
' and button switch the provider and resize editors and rows. It also checks where added left and
' right buttons sit beside text, spin buttons and drop-down parts, and how the grid's check boxes
' and combos set its layout. Each test shows a new form in Using, so the form is disposed at the
' end. Controls are found by name at any depth and the touch provider through a private field.
' Toggle flips a check box from whatever state it has.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Touch
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports TouchEnabledEditorsAndGridElements.VB
Imports Xunit

Public Class TouchFormTests

    ''' <summary>
    ''' Single throws on no match or on duplicate names, so a renamed control fails the test at the
    ''' lookup.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' The touch provider is a component, not a control: read the form's field.
    Private Shared Function TouchProvider(form As Form) As UltraTouchProvider
        ' The field is read by its exact name; if it is renamed, GetField returns Nothing and the
        ' call throws.
        Return DirectCast(form.GetType().GetField("_ultraTouchProvider1", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraTouchProvider)
    End Function

    Private Shared Function Grid(form As Form) As UltraGrid
        Return Find(Of UltraGrid)(form, "ultraGrid1")
    End Function

    ''' <summary>
    ''' Flipping rather than setting means two calls restore the starting state, which several tests
    ''' use to undo a change.
    ''' </summary>
    Private Shared Sub Toggle(form As Form, name As String)
        Dim check = Find(Of UltraCheckEditor)(form, name)
        check.Checked = Not check.Checked
    End Sub

    <Fact>
    Public Sub Load_BindsTheTestDataAndSetsTheGridsStartingOptions()
        Using form As New TouchForm()
            form.Show()
            Dim combo = Find(Of UltraComboEditor)(form, "ultraComboEditor")
            Assert.Equal(9, combo.Items.Count)
            Assert.Equal("SONY", combo.Text)
            Assert.Equal(9, Grid(form).Rows.Count)
            Assert.Equal("Apple", Grid(form).Rows(1).Cells("Computer").Value)
            Dim layout = Grid(form).DisplayLayout
            Assert.Equal(CardStyle.MergedLabels, layout.Bands(0).CardSettings.Style)
            Assert.Equal(FixedRowIndicator.None, layout.Override.FixedRowIndicator)
            Assert.Equal(AllowRowSummaries.BasedOnDataType, layout.Override.AllowRowSummaries)
            ' The plain check editor is expected to carry a RemoveFocusRectangle draw filter from
            ' load.
            Assert.IsType(Of RemoveFocusRectangle)(Find(Of UltraCheckEditor)(form, "ultraCheckEditor").DrawFilter)
        End Using
    End Sub

    <Fact>
    Public Sub EnableTouchCheckBox_MakesTheEditorsAndGridRowsSmaller_ThenLargerAgain()
        Using form As New TouchForm()
            form.Show()
            Dim editor = Find(Of UltraTextEditor)(form, "ultraTextEditor")
            ' A function, so each call reads the first row's element height as it is after the
            ' latest layout change.
            Dim row = Function() Grid(form).Rows(0).GetUIElement().Rect.Height
            Dim editorHeight = editor.Height
            Dim rowHeight = row()
            ' The first toggle shrinks editors and rows and the second brings back the exact
            ' heights, so the change is fully reversible.
            Toggle(form, "ultraCheckEditor_EnableTouch")
            Assert.True(editor.Height < editorHeight)
            Assert.True(row() < rowHeight)
            Toggle(form, "ultraCheckEditor_EnableTouch")
            Assert.Equal(editorHeight, editor.Height)
            Assert.Equal(rowHeight, row())
        End Using
    End Sub

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndItsText()
        Using form As New TouchForm()
            form.Show()
            Dim button = Find(Of UltraButton)(form, "btnEnableTouch")
            ' The provider's state is read first, so the test holds whichever way it starts; e.g.
            ' if it starts enabled, one click disables it and the button reads "Enable Touch".
            Dim enabled = TouchProvider(form).Enabled
            button.PerformClick()
            Assert.Equal(Not enabled, TouchProvider(form).Enabled)
            Assert.Equal(If(enabled, "Enable Touch", "Disable Touch"), button.Text)
            button.PerformClick()
            Assert.Equal(enabled, TouchProvider(form).Enabled)
            Assert.Equal(If(enabled, "Disable Touch", "Enable Touch"), button.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnableTouchCheckBox_SetsTheProvider()
        Using form As New TouchForm()
            form.Show()
            Dim check = Find(Of UltraCheckEditor)(form, "ultraCheckEditor_EnableTouch")
            check.Checked = False
            Assert.False(TouchProvider(form).Enabled)
            check.Checked = True
            Assert.True(TouchProvider(form).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AddButtons_AddsALeftAndRightButtonToTheEditors_ThenRemovesThem()
        Using form As New TouchForm()
            form.Show()
            Toggle(form, "ultraCheckEditor_AddButtonRightLeft")
            ' Besides its ButtonsLeft and ButtonsRight collections, the text editor shows the
            ' buttons as two child Button controls, and its first character must start right of
            ' the left one.
            Assert.Equal(1, Find(Of UltraTextEditor)(form, "ultraTextEditor").ButtonsLeft.Count)
            Assert.Equal(1, Find(Of UltraTextEditor)(form, "ultraTextEditor").ButtonsRight.Count)
            Assert.Equal(1, Find(Of UltraCombo)(form, "ultraCombo").ButtonsRight.Count)
            Assert.Equal(1, Find(Of UltraMaskedEdit)(form, "ultraMaskedEdit").ButtonsLeft.Count)
            Dim text = Find(Of UltraTextEditor)(form, "ultraTextEditor")
            Dim shown = text.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
            Assert.Equal(2, shown.Count)
            Assert.True(text.GetPositionFromCharIndex(0).X >= shown(0).Right)
            ' Toggling again empties the collections and removes the child buttons.
            Toggle(form, "ultraCheckEditor_AddButtonRightLeft")
            Assert.Equal(0, Find(Of UltraTextEditor)(form, "ultraTextEditor").ButtonsLeft.Count)
            Assert.Equal(0, Find(Of UltraMaskedEdit)(form, "ultraMaskedEdit").ButtonsRight.Count)
            Assert.Empty(text.Controls.OfType(Of Button)())
        End Using
    End Sub

    <Fact>
    Public Sub AddButtons_TakeTheirOwnRoomBesideTheNumericEditorsTextAndSpinButtons()
        Using form As New TouchForm()
            form.Show()
            ' The numeric editor shows its spin buttons Always once "Add spin buttons" is pressed twice (once: OnMouseEnter).
            Toggle(form, "ultraCheckEditor_AddSpinButton")
            Toggle(form, "ultraCheckEditor_AddSpinButton")
            Toggle(form, "ultraCheckEditor_AddButtonRightLeft")
            Dim numeric = Find(Of UltraNumericEditor)(form, "ultraNumericEditor")
            Dim text = numeric.Controls.OfType(Of TextBox)().Single()
            ' The left button, the right one and the spin buttons, from left to right.
            Dim others = numeric.Controls.Cast(Of Control)().Where(Function(c) c IsNot text).OrderBy(Function(c) c.Left).ToList()
            Assert.Equal(3, others.Count)
            ' Each control must touch the next, in the order left button, text, right button, spin
            ' buttons, with no gap or overlap.
            Assert.Equal(others(0).Right, text.Left)
            Assert.Equal(text.Right, others(1).Left)
            Assert.Equal(others(1).Right, others(2).Left)
        End Using
    End Sub

    <Fact>
    Public Sub AddButtons_WithSpinButtons_PutTheRightButtonBeforeTheSpinArrows_WithAndWithoutTouch()
        Using form As New TouchForm()
            form.Show()
            Toggle(form, "ultraCheckEditor_AddSpinButton")
            ' The first press gives OnMouseEnter (spins under the pointer only): Always shows them here.
            Find(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor").SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
            Find(Of UltraCurrencyEditor)(form, "ultraCurrencyEditor").SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
            Toggle(form, "ultraCheckEditor_AddButtonRightLeft")
            For Each withTouch In {True, False}
                ' Clicking the button before the second pass switches the provider, so the same
                ' layout is checked in both touch states.
                If Not withTouch Then Find(Of UltraButton)(form, "btnEnableTouch").PerformClick()
                For Each name In {"ultraDateTimeEditor", "ultraCurrencyEditor", "ultraMaskedEdit"}
                    Dim editor = form.Controls.Find(name, True).Single()
                    ' The spin buttons are found by their type name among the editor's child
                    ' controls; Single throws if there is none or more than one.
                    Dim spin = editor.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "SpinButtonsStrip")
                    Dim buttons = editor.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
                    Assert.Equal(2, buttons.Count)
                    ' The editor's name is passed as the message, so a failure shows which editor
                    ' broke the rule.
                    Assert.True(buttons(1).Right <= spin.Left, name)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AddButtons_LeaveTheTimeZoneEditorsTextRightOfTheLeftButton()
        Using form As New TouchForm()
            form.Show()
            Toggle(form, "ultraCheckEditor_AddButtonRightLeft")
            Dim zones = Find(Of UltraTimeZoneEditor)(form, "ultraTimeZoneEditor")
            zones.Refresh()
            ' Mono's drop-down list draws its item in its text area.
            Dim textArea = DirectCast(GetType(ComboBox).GetField("text_area", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(zones), Rectangle)
            ' The smallest Right among the buttons is the left button's right edge, and the drawn
            ' item's text area must start at or after it.
            Assert.True(textArea.Left >= zones.Controls.OfType(Of Button)().Min(Function(b) b.Right))
        End Using
    End Sub

    <Fact>
    Public Sub AddButtons_ShowOnTheComboAndTheColorPicker()
        Using form As New TouchForm()
            form.Show()
            Toggle(form, "ultraCheckEditor_AddButtonRightLeft")
            Dim combo = Find(Of UltraCombo)(form, "ultraCombo")
            For Each editor As Control In {combo, Find(Of UltraColorPicker)(form, "ultraColorPicker")}
                Dim buttons = editor.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
                Assert.Equal(2, buttons.Count)
                Assert.Equal(0, buttons(0).Left)
                ' The right button must sit more than a third of the editor's width past the left
                ' one, leaving room for the text between them.
                Assert.True(buttons(1).Left > buttons(0).Right + editor.Width \ 3)
            Next
            ' The combo's right button stands before its drop-down arrow.
            Assert.True(combo.Controls.OfType(Of Button)().Max(Function(b) b.Right) <= combo.Width - 18)
        End Using
    End Sub

    <Fact>
    Public Sub AddSpinButtons_FlipsTheSpinButtonStyles()
        Using form As New TouchForm()
            form.Show()
            Dim numeric = Find(Of UltraNumericEditor)(form, "ultraNumericEditor")
            Dim masked = Find(Of UltraMaskedEdit)(form, "ultraMaskedEdit")
            ' Only the masked editor's starting style is kept, since it is just checked to change
            ' and come back. The numeric editor goes to OnMouseEnter and then to Always.
            Dim before = masked.SpinButtonDisplayStyle
            Toggle(form, "ultraCheckEditor_AddSpinButton")
            Assert.Equal(Infragistics.Win.ButtonDisplayStyle.OnMouseEnter, numeric.SpinButtonDisplayStyle)
            Assert.NotEqual(before, masked.SpinButtonDisplayStyle)
            Toggle(form, "ultraCheckEditor_AddSpinButton")
            Assert.Equal(Infragistics.Win.ButtonDisplayStyle.Always, numeric.SpinButtonDisplayStyle)
            Assert.Equal(before, masked.SpinButtonDisplayStyle)
        End Using
    End Sub

    <Fact>
    Public Sub OptionSet_ColoursItsLabelRedOrBlue()
        Using form As New TouchForm()
            form.Show()
            Dim options = Find(Of UltraOptionSet)(form, "ultraOptionSet")
            Dim label = Find(Of UltraLabel)(form, "ultraLabel_UltraOptionSet")
            options.CheckedIndex = 0
            Assert.Equal(Color.Red, label.ForeColor)
            options.CheckedIndex = 1
            Assert.Equal(Color.Blue, label.ForeColor)
        End Using
    End Sub

    <Fact>
    Public Sub FontNameEditor_SetsItsLabelsFont()
        Using form As New TouchForm()
            form.Show()
            Dim fonts = Find(Of UltraFontNameEditor)(form, "ultraFontNameEditor")
            Dim name = fonts.Items(fonts.Items.Count - 1).DataValue.ToString()
            ' The last item's DataValue is used as the font name, and the label's font must then
            ' carry that name.
            fonts.Value = name
            Assert.Equal(name, Find(Of UltraLabel)(form, "ultraLabel_UltraFontNameEditor").Appearance.FontData.Name)
        End Using
    End Sub

    <Fact>
    Public Sub GridCheckBoxes_ToggleTheirGridFeatures()
        Using form As New TouchForm()
            form.Show()
            Dim layout = Grid(form).DisplayLayout
            ' Two toggles leave the box as it was. Unchecked filtering gives False rather than
            ' Default, while unchecked row selectors go back to Default.
            Toggle(form, "ultraCheckEditor_RowFiltering")
            Assert.Equal(DefaultableBoolean.True, layout.Override.AllowRowFiltering)
            Toggle(form, "ultraCheckEditor_RowFiltering")
            Assert.Equal(DefaultableBoolean.False, layout.Override.AllowRowFiltering)
            Toggle(form, "ultraCheckEditor_EnableFixedHeader")
            Assert.True(layout.UseFixedHeaders)
            Toggle(form, "ultraCheckEditor_EnableRowSelectors")
            Assert.Equal(DefaultableBoolean.False, layout.Bands(0).Override.RowSelectors)
            Toggle(form, "ultraCheckEditor_EnableRowSelectors")
            Assert.Equal(DefaultableBoolean.Default, layout.Bands(0).Override.RowSelectors)
            ' Each of the following boxes is toggled once and checked only for the value it turns
            ' on.
            Toggle(form, "ultraCheckEditor_EnableHeaderCheckBox")
            Assert.Equal(HeaderCheckBoxVisibility.Always, layout.Override.HeaderCheckBoxVisibility)
            Toggle(form, "ultraCheckEditor_EnableFilterOperator")
            Assert.Equal(FilterUIType.FilterRow, layout.Override.FilterUIType)
            Toggle(form, "ultraCheckEditor_EnableColumnChooser")
            Assert.Equal(RowSelectorHeaderStyle.ColumnChooserButton, layout.Override.RowSelectorHeaderStyle)
            Toggle(form, "ultraCheckEditor_EnableColumnSwapping")
            Assert.Equal(AllowColSwapping.WithinGroup, layout.Override.AllowColSwapping)
            Toggle(form, "ultraCheckEditor_ExpansionIndicator")
            Assert.Equal(ShowExpansionIndicator.Always, layout.Override.ExpansionIndicator)
            ' Unchecking expansion indicators goes back to CheckOnExpand, not to Default.
            Toggle(form, "ultraCheckEditor_ExpansionIndicator")
            Assert.Equal(ShowExpansionIndicator.CheckOnExpand, layout.Override.ExpansionIndicator)
            Toggle(form, "ultraCheckEditor_RowSelectorEditTemplate")
            Assert.Equal(RowEditTemplateUIType.RowSelectorImage, layout.Override.RowEditTemplateUIType)
            Toggle(form, "ultraCheckEditor_SwitchToCardView")
            Assert.True(layout.Bands(0).CardView)
        End Using
    End Sub

    <Fact>
    Public Sub GridCombos_SetCardStyleFixedRowIndicatorAndSummaries()
        Using form As New TouchForm()
            form.Show()
            Dim layout = Grid(form).DisplayLayout
            ' Each combo is set by index, so these values depend on item order: card style 3 gives
            ' Compressed, indicator 2 gives Button, and summary 4 gives SingleSummary.
            Find(Of UltraComboEditor)(form, "ultraComboEditor_SelectCardViewStyle").SelectedIndex = 3
            Assert.Equal(CardStyle.Compressed, layout.Bands(0).CardSettings.Style)
            Find(Of UltraComboEditor)(form, "ultraComboEditor_FixedRowIndicator").SelectedIndex = 2
            Assert.Equal(FixedRowIndicator.Button, layout.Override.FixedRowIndicator)
            Find(Of UltraComboEditor)(form, "ultraComboEditor_EnableSummary").SelectedIndex = 4
            Assert.Equal(AllowRowSummaries.SingleSummary, layout.Override.AllowRowSummaries)
        End Using
    End Sub

End Class
