' Tests show a SampleForm and check what its handlers do to its controls: the combo data sources
' set on load, the touch toggle button, the two check boxes that add side buttons and spin buttons
' to the editors, and the font name editor's effect on its label. Each test builds its own form
' and shows it so the Load handler runs, then closes it in Finally. Controls are looked up by name
' with a deep Controls.Find. The touch provider is read by reflection on its field. The editors'
' button collections are read late bound with CallByName, so one helper covers editor types that
' share no common button property.
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Touch
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Names of the twelve editors that the left/right check box should give a button on each side.
    ''' ButtonCounts looks up each one, so a name that is missing from the form, or present twice,
    ''' makes Single throw.
    ''' </summary>
    Private Shared ReadOnly Editors As String() = {"ultraCalculatorDropDown", "ultraColorPicker", "ultraCombo", "ultraComboEditor", "ultraCurrencyEditor", "ultraDateTimeEditor", "ultraFontNameEditor", "ultraMaskedEdit", "ultraNumericEditor", "ultraTextEditor", "ultraTimeSpanEditor", "ultraTimeZoneEditor"}

    ''' <summary>
    ''' Searches the whole control tree because searchAllChildren is True, so nested controls are
    ''' found. Single throws unless exactly one control has the name, and DirectCast throws if that
    ''' control is not a T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Reads an instance field of the form, public or not, by reflection. It serves components such
    ''' as the touch provider, which are not in the Controls tree and so cannot be found by Find. An
    ''' unknown name makes GetField return Nothing, and GetValue on it then throws.
    ''' </summary>
    Private Shared Function Field(Of T)(form As SampleForm, name As String) As T
        Return DirectCast(GetType(SampleForm).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Returns one count per name in Editors, in the same order, read as editor.&lt;side&gt;.Count,
    ''' where side is a property name such as ButtonsLeft or ButtonsRight.
    ''' </summary>
    Private Shared Function ButtonCounts(form As Form, side As String) As Integer()
        Return Editors.Select(Function(name)
                                  Dim editor As Object = form.Controls.Find(name, True).Single()
                                  Return CInt(CallByName(CallByName(editor, side, CallType.Get), "Count", CallType.Get))
                              End Function).ToArray()
    End Function

    <Fact>
    Public Sub Load_FillsTheCombosWithTheComputers()
        Dim form As New SampleForm()
        Try
            ' Show raises the form's Load event, and every assertion below depends on that handler
            ' having run.
            form.Show()
            Assert.IsType(Of TestData)(Find(Of UltraComboEditor)(form, "ultraComboEditor").DataSource)
            ' Load should preselect the second item, index 1, not the first.
            Assert.Equal(1, Find(Of UltraComboEditor)(form, "ultraComboEditor").SelectedIndex)
            ' DataSource is read by reflection, so the concrete type of ultraCombo never has to be
            ' named here.
            Assert.IsType(Of TestData)(Find(Of Control)(form, "ultraCombo").GetType().GetProperty("DataSource").GetValue(Find(Of Control)(form, "ultraCombo")))
            Assert.IsType(Of RemoveFocusRectangle)(Find(Of UltraCheckEditor)(form, "ultraCheckEditor").DrawFilter)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TouchButton_TurnsTouchOnAndOff_AndSaysWhatItWillDo()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' The touch provider is a component, not a control, so it comes from its field.
            Dim touch = Field(Of UltraTouchProvider)(form, "ultraTouchProvider1")
            Dim button = Find(Of UltraButton)(form, "btnEasyTouch")
            Dim before = touch.Enabled
            ' Touch starts on, and the caption names what the first click does.
            Assert.True(before)
            Assert.Equal("Disable Touch", button.Text)
            ' After each click the caption is checked against the new state: while touch is on,
            ' the button offers to disable it.
            button.PerformClick()
            Assert.Equal(Not before, touch.Enabled)
            Assert.Equal(If(touch.Enabled, "Disable Touch", "Enable Touch"), button.Text)
            ' A second click must bring back the starting state, so the button toggles both ways.
            button.PerformClick()
            Assert.Equal(before, touch.Enabled)
            Assert.Equal(If(touch.Enabled, "Disable Touch", "Enable Touch"), button.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeftRightCheckBox_AddsAButtonOnEachSideOfEveryEditor_AndTakesThemAway()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim check = Find(Of UltraCheckEditor)(form, "chkAddButtonRightLeft")
            ' Checking the box should add exactly one button to each side of every listed editor.
            check.Checked = True
            Assert.All(ButtonCounts(form, "ButtonsLeft"), Sub(n) Assert.Equal(1, n))
            Assert.All(ButtonCounts(form, "ButtonsRight"), Sub(n) Assert.Equal(1, n))
            Dim dateEditor = Find(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor")
            ' The date editor also holds its side buttons as two child Button controls, which must
            ' come and go together with the button collections.
            Assert.Equal(2, dateEditor.Controls.OfType(Of Button)().Count())
            ' Unchecking must remove them all, bringing every count back to zero.
            check.Checked = False
            Assert.All(ButtonCounts(form, "ButtonsLeft"), Sub(n) Assert.Equal(0, n))
            Assert.All(ButtonCounts(form, "ButtonsRight"), Sub(n) Assert.Equal(0, n))
            Assert.Empty(dateEditor.Controls.OfType(Of Button)())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SpinCheckBox_TogglesTheSpinButtonsOfTheFourSpinningEditors()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim currency = Find(Of UltraCurrencyEditor)(form, "ultraCurrencyEditor")
            Dim masked = Find(Of UltraMaskedEdit)(form, "ultraMaskedEdit")
            ' The starting styles are captured so the test holds whatever style the designer set.
            ' The check box should flip each style between Always and Never.
            Dim before = currency.SpinButtonDisplayStyle
            Dim maskedBefore = masked.SpinButtonDisplayStyle
            Dim numeric = Find(Of UltraNumericEditor)(form, "ultraNumericEditor")
            Dim numericBefore = numeric.SpinButtonDisplayStyle
            Find(Of UltraCheckEditor)(form, "chkAddSpinButton").Checked = True
            Assert.Equal(If(before = ButtonDisplayStyle.Always, ButtonDisplayStyle.Never, ButtonDisplayStyle.Always), currency.SpinButtonDisplayStyle)
            Assert.Equal(If(numericBefore = ButtonDisplayStyle.Always, ButtonDisplayStyle.Never, ButtonDisplayStyle.Always), numeric.SpinButtonDisplayStyle)
            ' The masked editor has its own SpinButtonDisplayStyle enum, so it flips between None
            ' and OnRight instead.
            Assert.Equal(If(maskedBefore = SpinButtonDisplayStyle.None, SpinButtonDisplayStyle.OnRight, SpinButtonDisplayStyle.None), masked.SpinButtonDisplayStyle)
            Find(Of UltraCheckEditor)(form, "chkAddSpinButton").Checked = False
            Assert.Equal(before, currency.SpinButtonDisplayStyle)
            Assert.Equal(maskedBefore, masked.SpinButtonDisplayStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SpinCheckBox_ShowsSpinButtonsAtTheDateEditorsRight()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' DoEvents lets pending layout messages run, so the editor's child controls are in
            ' their final positions before they are counted.
            Application.DoEvents()
            Dim editor = Find(Of UltraDateTimeEditor)(form, "ultraDateTimeEditor")
            ' The spin buttons are a control of their own inside the editor, right of its middle.
            Dim spin = Function() editor.Controls.Cast(Of Control)().Count(Function(c) c.Left > editor.Width \ 2 AndAlso c.Width > 0)
            ' With the box unchecked, no child of width above zero may lie in the editor's right
            ' half. For example, in an editor 200 wide, a child at Left 150 would count because
            ' 150 > 200 \ 2 = 100.
            Assert.Equal(0, spin())
            Find(Of UltraCheckEditor)(form, "chkAddSpinButton").Checked = True
            Assert.Equal(1, spin())
            Find(Of UltraCheckEditor)(form, "chkAddSpinButton").Checked = False
            Assert.Equal(0, spin())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PickingAFont_ShowsItsLabelInThatFont()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim editor = Find(Of UltraFontNameEditor)(form, "ultraFontNameEditor")
            ' Takes a name that is surely in the editor's list: the DataValue of the last item,
            ' which is the font name string.
            Dim font = CStr(editor.Items(editor.Items.Count - 1).DataValue)
            ' Setting Value fires the form's handler, which should copy the name into the label's
            ' appearance.
            editor.Value = font
            Assert.Equal(font, Find(Of UltraLabel)(form, "lblFontNameEditor").Appearance.FontData.Name)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EmptyingTheFontName_LeavesTheLabelInItsDefaultFont()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim editor = Find(Of UltraFontNameEditor)(form, "ultraFontNameEditor")
            ' A font is set first so the label has a name to lose. Clearing the text must then
            ' leave FontData.Name empty or Nothing, which is the default font.
            editor.Value = "DejaVu Serif"
            editor.Text = ""
            Assert.True(String.IsNullOrEmpty(Find(Of UltraLabel)(form, "lblFontNameEditor").Appearance.FontData.Name))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PickingAFont_DrawsItsLabelAgainAtOnce()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' DoEvents lets the form finish its first layout and painting before the handler is
            ' attached.
            Application.DoEvents()
            Dim label = Find(Of UltraLabel)(form, "lblFontNameEditor")
            Dim drawnIn As String = Nothing
            ' The handler records the font name at the moment the label is invalidated. If the
            ' label is never invalidated, drawnIn stays Nothing and the assertion fails, so the
            ' test proves both the change and the redraw request.
            AddHandler label.Invalidated, Sub(s, e) drawnIn = label.Appearance.FontData.Name
            Find(Of UltraFontNameEditor)(form, "ultraFontNameEditor").Value = "DejaVu Serif"
            Assert.Equal("DejaVu Serif", drawnIn)
        Finally
            form.Close()
        End Try
    End Sub

End Class
