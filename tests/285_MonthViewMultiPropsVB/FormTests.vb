' Tests the common-properties demo form: its combos, check boxes, text boxes, track bar and
' context menus must reach the month view, calendar combo, calendar info and look. FormTests is
' partial. This part holds Run, Raise, Choose, DropDownView and RightClick, which the other parts
' call, while Snapshot lives in CalendarLookTests. Input is faked by calling protected On handlers
' through reflection rather than sending window messages. Element trees are laid out with
' VerifyChildElements before any rectangle is read. PropFormTests checks the separate property
' window by itself.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports MonthViewMultiPropsVB
Imports Xunit

Public Class FormTests

    ''' <summary>
    ''' Shows a fresh form for each test and closes it whatever the test does. Property windows the
    ''' form owns are closed first, so none outlives the test.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of frmCommonProps))
        Dim form As New frmCommonProps()
        Try
            form.Show()
            test(form)
        Finally
            For Each owned As Form In form.OwnedForms
                owned.Close()
            Next
            form.Close()
        End Try
    End Sub

    Private Shared Sub Raise(target As Object, onMethod As String, args As EventArgs)
        ' The handler is looked up on the target's runtime type, which also finds protected
        ' handlers declared on a base class. An unknown name gives Nothing, so the Invoke call
        ' then throws a NullReferenceException.
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    Private Shared Sub Choose(combo As ComboBox, value As Object)
        ' IndexOf gives -1 for a value not in the list. Setting SelectedIndex to -1 clears the
        ' selection instead of throwing, so a missing value leaves nothing chosen.
        combo.SelectedIndex = combo.Items.IndexOf(value)
    End Sub

    ''' <summary>The month view of the combo's open drop-down (Nothing while it is closed).</summary>
    Friend Shared Function DropDownView(combo As UltraCalendarCombo) As UltraMonthViewMulti
        ' Reads the combo's private dropDownView field by reflection. The function is Friend, and
        ' CalendarSettingsTests calls it too.
        Return CType(GetType(UltraCalendarCombo).GetField("dropDownView", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(combo), UltraMonthViewMulti)
    End Function

    ''' <summary>Right-clicks the first element of the type in the month view.</summary>
    Private Shared Function RightClick(form As frmCommonProps, elementType As Type, Optional index As Integer = 0, Optional atLeftEdge As Boolean = False) As UIElement
        ' Collects every element of the type depth first, parents before children, then takes the
        ' one at index. Index 0 is therefore the first in tree order, and an index past the end
        ' throws.
        Dim found As New List(Of UIElement)
        Dim walk As Action(Of UIElement) = Nothing
        walk = Sub(e)
                   e.VerifyChildElements()
                   For Each child As UIElement In e.ChildElements
                       If elementType.IsInstanceOfType(child) Then found.Add(child)
                       walk(child)
                   Next
               End Sub
        walk(form.UltraMonthViewMulti1.UIElement)
        Dim element = found(index)
        Dim r = element.Rect
        ' The press goes to the element's centre, or four pixels in from its left edge when
        ' atLeftEdge is set, and is always vertically centred. The element is returned so callers
        ' can read its day, week or weekday afterwards.
        Raise(form.UltraMonthViewMulti1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, If(atLeftEdge, r.X + 4, r.X + r.Width \ 2), r.Y + r.Height \ 2, 0))
        Return element
    End Function

    <Fact>
    Public Sub Load_PushesTheDefaults_AndOrdersTheTabs()
        Run(Sub(form)
                Assert.Equal("tabPageCalendarInfo", form.tabControl1.TabPages(0).Name)
                Assert.Equal(11, form.tabControl1.TabPages.Count)
                Assert.Equal(MonthHeaderCaptionStyle.LongDescription, form.UltraMonthViewMulti1.MonthHeaderCaptionStyle)
                Assert.Equal(8.0F, form.UltraMonthViewMulti1.Appearance.FontData.SizeInPoints)
                Assert.Equal(UIElementBorderStyle.RaisedSoft, form.UltraCalendarCombo1.BorderStyleDropDown)
                Assert.Equal(SelectType.Extended, form.UltraCalendarInfo1.SelectTypeDay)
                Assert.Equal(15, form.listBoxLookAppearances.Items.Count)
                Assert.Equal(DayOfWeekDisplayStyle.None, form.UltraMonthViewMulti1.DayOfWeekDisplayStyle)
                Assert.False(form.chkUseEditContext.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstDayOfWeekMonday_StartsEveryWeekOfTheGridOnMonday()
        Run(Sub(form)
                Choose(form.cboFirstDayOfWeek, FirstDayOfWeek.Monday)
                Dim days As New List(Of DayUIElement)
                Dim walk As Action(Of UIElement) = Nothing
                walk = Sub(e)
                           e.VerifyChildElements()
                           For Each child As UIElement In e.ChildElements
                               If TypeOf child Is DayUIElement Then days.Add(CType(child, DayUIElement))
                               walk(child)
                           Next
                       End Sub
                walk(form.UltraMonthViewMulti1.UIElement)
                ' The leftmost day of each row is a Monday.
                Dim left = days.Min(Function(d) d.Rect.X)
                ' Guards the Assert.All below, which would pass on an empty sequence.
                Assert.NotEmpty(days.Where(Function(d) d.Rect.X = left))
                Assert.All(days.Where(Function(d) d.Rect.X = left), Sub(d) Assert.Equal(System.DayOfWeek.Monday, d.Date.DayOfWeek))
            End Sub)
    End Sub

    <Fact>
    Public Sub EnumCombos_SetBothControls_OrTheCalendarInfo()
        Run(Sub(form)
                Choose(form.cboBorderStyleDay, UIElementBorderStyle.Dotted)
                Choose(form.cboMonthOrientation, MonthOrientation.AcrossThenDown)
                Choose(form.cboCalendarAlign, ContentAlignment.TopLeft)
                Choose(form.cboFirstDayOfWeek, FirstDayOfWeek.Monday)
                Choose(form.cboWeekRule, Globalization.CalendarWeekRule.FirstFullWeek)
                Choose(form.cboSpinIncrement, SpinIncrementUnit.Months)
                ' Some combos are expected to reach both the month view and the combo, others only
                ' the calendar info. The asserts read whichever side each combo feeds.
                Assert.Equal(UIElementBorderStyle.Dotted, form.UltraMonthViewMulti1.BorderStyleDay)
                Assert.Equal(UIElementBorderStyle.Dotted, form.UltraCalendarCombo1.BorderStyleDay)
                Assert.Equal(MonthOrientation.AcrossThenDown, form.UltraCalendarCombo1.MonthOrientation)
                Assert.Equal(ContentAlignment.TopLeft, form.UltraMonthViewMulti1.CalendarAlign)
                Assert.Equal(FirstDayOfWeek.Monday, form.UltraCalendarInfo1.FirstDayOfWeek)
                Assert.Equal(Globalization.CalendarWeekRule.FirstFullWeek, form.UltraCalendarInfo1.WeekRule)
                Assert.Equal(SpinIncrementUnit.Months, form.UltraCalendarCombo1.SpinButtonIncrement)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangingTheSelectType_DropsTheSelection()
        Run(Sub(form)
                ' A three-day range gives the select type change a selection to drop.
                form.UltraCalendarInfo1.SelectedDateRanges.Add(Date.Today, Date.Today.AddDays(2))
                Choose(form.cboSelectTypeDay, SelectType.Single)
                Assert.Equal(SelectType.Single, form.UltraCalendarInfo1.SelectTypeDay)
                Assert.Equal(0, form.UltraCalendarInfo1.SelectedDateRanges.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub SizeCombos_ReadWidthCommaHeight_AndIgnoreOtherText()
        Run(Sub(form)
                ' The item text is read as width, then height, so "3, 2" gives a size of 3 by 2.
                form.cboMonthDimensions.SelectedIndex = form.cboMonthDimensions.Items.IndexOf("3, 2")
                Assert.Equal(New Size(3, 2), form.UltraMonthViewMulti1.MonthDimensions)
                Assert.Equal(New Size(3, 2), form.UltraCalendarCombo1.MonthDimensions)
                form.cboTextPadding.SelectedIndex = form.cboTextPadding.Items.IndexOf("4, 4")
                Assert.Equal(New Size(4, 4), form.UltraCalendarCombo1.TextPadding)
                ' An added item that is not two numbers is expected to leave the padding at
                ' Size.Empty rather than fail.
                form.cboMonthPadding.Items.Add("wide")
                form.cboMonthPadding.SelectedIndex = form.cboMonthPadding.Items.Count - 1
                Assert.Equal(Size.Empty, form.UltraMonthViewMulti1.MonthPadding)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrackBar_SizesTheMonthView()
        Run(Sub(form)
                form.trackBarSize.Value = 400
                ' Setting Value alone raises no Scroll event, so the handler is called directly.
                ' The view is expected to become a square whose side is the bar's value.
                Raise(form.trackBarSize, "OnScroll", EventArgs.Empty)
                Assert.Equal(New Size(400, 400), form.UltraMonthViewMulti1.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub FontNameAndSize_GoToBothAppearances()
        Run(Sub(form)
                ' The added name is selected by index. The test reads back only the stored name,
                ' not a drawn font.
                form.cboFontName.Items.Add("Serif Test")
                form.cboFontName.SelectedIndex = form.cboFontName.Items.Count - 1
                form.cboFontSize.SelectedIndex = form.cboFontSize.Items.IndexOf("14")
                Assert.Equal("Serif Test", form.UltraCalendarCombo1.Appearance.FontData.Name)
                Assert.Equal(14.0F, form.UltraMonthViewMulti1.Appearance.FontData.SizeInPoints)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckBoxes_SetTheirProperties()
        Run(Sub(form)
                ' Flipping the current state, rather than setting a fixed one, guarantees a change
                ' event. The asserts compare against the new state.
                form.chkWeekNumbers.Checked = Not form.chkWeekNumbers.Checked
                ' Ticking and then unticking makes the unticked state a real change, whatever the
                ' starting state.
                form.chkScrollButtons.Checked = True
                form.chkScrollButtons.Checked = False
                form.chkReadOnly.Checked = True
                form.chkAllowFocus.Checked = Not form.chkAllowFocus.Checked
                Assert.Equal(form.chkWeekNumbers.Checked, form.UltraMonthViewMulti1.WeekNumbersVisible)
                Assert.Equal(DefaultableBoolean.False, form.UltraMonthViewMulti1.MonthScrollButtonsVisible)
                Assert.True(form.UltraCalendarCombo1.ReadOnly)
                Assert.Equal(form.chkAllowFocus.Checked, form.UltraMonthViewMulti1.AllowFocus)
            End Sub)
    End Sub

    <Fact>
    Public Sub NullLabelAndFormat_GoToTheCombo()
        Run(Sub(form)
                form.txtNullDateLabel.Text = "(none)"
                form.cboFormat.SelectedIndex = form.cboFormat.Items.IndexOf("yyyy-MM-dd")
                Assert.Equal("(none)", form.UltraCalendarCombo1.NullDateLabel)
                Assert.Equal("yyyy-MM-dd", form.UltraCalendarCombo1.Format)
                ' Typed text that is not a list item is expected to reach the combo as well.
                form.cboFormat.Text = "dd.MM"
                Assert.Equal("dd.MM", form.UltraCalendarCombo1.Format)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddDateButton_AddsAButtonWithTheChosenSettings()
        Run(Sub(form)
                Dim before = form.UltraCalendarCombo1.DateButtons.Count
                Choose(form.cboDateButtonType, DateButtonType.Custom)
                Choose(form.cboDateButtonAction, DateButtonAction.SelectDay)
                form.ultraCalendarComboDateButtonDate.Value = New Date(2030, 5, 6)
                form.txtDateButtonCaption.Text = "Launch"
                form.txtDateButtonToolTip.Text = "Launch day"
                Raise(form.btnAddDateButton, "OnClick", EventArgs.Empty)
                ' The new button is expected at the old count, that is, appended after any
                ' existing buttons.
                Dim added = form.UltraCalendarCombo1.DateButtons(before)
                Assert.Equal(DateButtonType.Custom, added.Type)
                Assert.Equal(New Date(2030, 5, 6), added.Date)
                Assert.Equal("Launch", added.Caption)
                Assert.Equal("Launch day", added.ToolTip)
                Assert.Equal(DateButtonAction.SelectDay, added.Action)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpinIncrementValue_AndMinMaxDates_GoToTheCombo_AndTheCalendar()
        Run(Sub(form)
                form.numericUpDownSpinIncrement.Value = 7
                form.ultraCalendarComboMinDate.Value = New Date(2020, 1, 1)
                form.ultraCalendarComboMaxDate.Value = New Date(2040, 12, 31)
                Assert.Equal(7, form.UltraCalendarCombo1.SpinButtonIncrementValue)
                Assert.Equal(New Date(2020, 1, 1), form.UltraCalendarInfo1.MinDate)
                Assert.Equal(New Date(2040, 12, 31), form.UltraCalendarInfo1.MaxDate)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAppearances_ShowsThemAllInTheGrid()
        Run(Sub(form)
                ' Today is selected before Day, yet Day is expected first in the grid. The grid's
                ' order therefore follows the list's order, not the order of selection.
                form.listBoxLookAppearances.SelectedItems.Add(PropertyIds.TodayAppearance)
                form.listBoxLookAppearances.SelectedItems.Add(PropertyIds.DayAppearance)
                Dim shown = form.propertyGridLookAppearance.SelectedObjects
                Assert.Equal(2, shown.Length)
                Assert.Same(form.UltraCalendarLook1.DayAppearance, shown(0))
                Assert.Same(form.UltraCalendarLook1.TodayAppearance, shown(1))
                form.listBoxLookAppearances.ClearSelected()
                Assert.Null(form.propertyGridLookAppearance.SelectedObject)
            End Sub)
    End Sub

    <Fact>
    Public Sub RightClickOnADay_ShowsItsItems_AndDisablingItKeepsTheCheck()
        Run(Sub(form)
                ' Takes the eleventh day element in tree order. Trailing days are not filtered out
                ' of that count.
                Dim day = DirectCast(RightClick(form, GetType(DayUIElement), 10), DayUIElement).Day
                Assert.True(form.menuItemInfoDay.Visible)
                Assert.True(form.menuItemInfoDay.Checked)
                Assert.True(form.menuItemInfoYear.Enabled)
                form.menuItemInfoDay.PerformClick()
                Assert.False(day.Enabled)
                ' Day Of Month is read back through the calendar info's DaysOfMonth entry for the
                ' day's number, rather than through the day itself.
                form.menuItemInfoDayOfMonth.PerformClick()
                Assert.False(form.UltraCalendarInfo1.DaysOfMonth(day.DayNumber).Enabled)
                ' Right-clicking again refreshes the item checks from the disabled state.
                RightClick(form, GetType(DayUIElement), 10)
                Assert.False(form.menuItemInfoDay.Checked)
                Assert.False(form.menuItemInfoDayOfMonth.Checked)
                ' Reset is expected to undo the day-of-month change as well.
                form.menuItemInfoReset.PerformClick()
                Assert.True(form.UltraCalendarInfo1.DaysOfMonth(day.DayNumber).Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub InfoDay_RedrawsTheWholeDay()
        Run(Sub(form)
                Dim element = DirectCast(RightClick(form, GetType(DayUIElement), 10), DayUIElement)
                Dim redrawn As New List(Of Rectangle)
                ' The handler is subscribed after the right click, so only invalidations caused by
                ' the menu item are recorded.
                AddHandler form.UltraMonthViewMulti1.Invalidated, Sub(s, e) redrawn.Add(e.InvalidRect)
                form.menuItemInfoDay.PerformClick()
                Assert.False(element.Day.Enabled)
                ' At least one invalidated rectangle must cover the whole day cell, not just part
                ' of it.
                Assert.Contains(redrawn, Function(r) r.Contains(element.Rect))
            End Sub)
    End Sub

    <Fact>
    Public Sub MaxDate_DaysAfterItCannotBeSelected()
        Run(Sub(form)
                Dim month = form.UltraMonthViewMulti1.VisibleMonths(0).Month
                ' For a visible month, max becomes its last day. first.AddMonths(1).AddDays(14) is
                ' then the fifteenth of the next month, well past that limit.
                Dim first As New Date(month.Year.YearNumber, month.MonthNumber, 1)
                form.ultraCalendarComboMaxDate.Value = first.AddMonths(1).AddDays(-1)
                Dim late As DayUIElement = Nothing
                Dim walk As Action(Of UIElement) = Nothing
                walk = Sub(e)
                           e.VerifyChildElements()
                           For Each child As UIElement In e.ChildElements
                               Dim d = TryCast(child, DayUIElement)
                               ' Only a non-trailing copy counts. The view must show the next
                               ' month, or late stays Nothing and reading its Rect throws.
                               If d IsNot Nothing AndAlso Not d.IsTrailingDay AndAlso d.Date = first.AddMonths(1).AddDays(14) Then late = d
                               walk(child)
                           Next
                       End Sub
                walk(form.UltraMonthViewMulti1.UIElement)
                Dim r = late.Rect
                Raise(form.UltraMonthViewMulti1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0))
                Assert.False(late.Day.Selected)
            End Sub)
    End Sub

    <Fact>
    Public Sub RightClickOnAWeekdayHeader_HidesDayItems_AndHideHidesTheWeekday()
        Run(Sub(form)
                ' AllMonths is chosen first because the load default shows no weekday headers
                ' (None).
                Choose(form.cboDayOfWeekDisplayStyle, DayOfWeekDisplayStyle.AllMonths)
                ' The third header element is right-clicked. Day items are expected to hide while
                ' weekday and month items show.
                Dim header = DirectCast(RightClick(form, GetType(DayOfWeekHeaderUIElement), 2), DayOfWeekHeaderUIElement)
                Assert.False(form.menuItemInfoDay.Visible)
                Assert.True(form.menuItemDOWHide.Visible)
                Assert.True(form.menuItemInfoMonth.Visible)
                form.menuItemDOWHide.PerformClick()
                Assert.False(header.DayOfWeek.Visible)
                form.menuItemInfoDOWReset.PerformClick()
                Assert.True(header.DayOfWeek.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RightClickOnAWeekNumber_OnlyOffersWeekItems()
        Run(Sub(form)
                ' The press four pixels in from the week's left edge is aimed at its number. The
                ' menu is then expected to offer only week items, with the year item disabled.
                Dim week = DirectCast(RightClick(form, GetType(WeekUIElement), 0, True), WeekUIElement)
                Assert.True(form.menuItemInfoWeek.Visible)
                Assert.False(form.menuItemInfoMonth.Visible)
                Assert.False(form.menuItemInfoYear.Enabled)
                form.menuItemInfoWeekOfYear.PerformClick()
                Assert.False(form.UltraCalendarInfo1.WeeksOfYear(week.Week.WeekNumber).Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub LookItems_OpenOnePropertyWindow_ForTheClickedUnit()
        Run(Sub(form)
                Dim day = DirectCast(RightClick(form, GetType(DayUIElement), 12), DayUIElement).Day
                form.menuItemLookDay.PerformClick()
                ' Two look items in a row are expected to share one property window. That window
                ' ends up showing the month look for the clicked day's month and year.
                form.menuItemLookMonth.PerformClick()
                ' Single fails if the second item opened another window, or if no window was
                ' opened.
                Dim window = Assert.IsType(Of PropForm)(form.OwnedForms.Single())
                Dim grid = DirectCast(window.Controls.Find("propertyGridAppearance", True).Single(), PropertyGrid)
                Assert.Same(form.UltraCalendarLook1.GetMonthLook(day.Date.Month, day.Date.Year), grid.SelectedObject)
                Assert.EndsWith(" Properties", window.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LookReset_DropsTheAppearances()
        Run(Sub(form)
                form.UltraCalendarLook1.TodayAppearance.BackColor = Color.Red
                form.menuItemLookReset.PerformClick()
                Assert.True(form.UltraCalendarLook1.TodayAppearance.BackColor.IsEmpty)
            End Sub)
    End Sub

    <Fact>
    Public Sub CalendarCombo_DeleteEmptiesIt_AndItShowsTheNullDateLabel()
        Run(Sub(form)
                Dim combo = form.UltraCalendarCombo1
                ' Reports whether any pixel on the combo's middle row, between x 4 and 60, is
                ' darker than 0.3 brightness. A dark pixel there is taken as drawn text.
                Dim inked = Function() As Boolean
                                Using face As New Bitmap(combo.Width, combo.Height)
                                    combo.DrawToBitmap(face, New Rectangle(Point.Empty, combo.Size))
                                    For x = 4 To 60
                                        If face.GetPixel(x, combo.Height \ 2).GetBrightness() < 0.3 Then Return True
                                    Next
                                    Return False
                                End Using
                            End Function
                Assert.True(inked())
                ' Delete is expected to clear the value, leaving no dark text until a null date
                ' label is typed.
                Raise(combo, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                Assert.Null(combo.Value)
                Assert.False(inked())
                form.txtNullDateLabel.Text = "(none)"
                Assert.True(inked())
            End Sub)
    End Sub

End Class

''' <summary>
''' Exercises the property window directly. Each test shows its own window and closes it in Finally.
''' </summary>
Public Class PropFormTests

    <Fact>
    Public Sub ViewItems_ToggleTheGridsHelpAndToolbar_AndResetWorksOnTheSelectedItem()
        Dim window As New PropForm()
        Try
            window.Show()
            Dim grid = DirectCast(window.Controls.Find("propertyGridAppearance", True).Single(), PropertyGrid)
            Dim appearance As New Infragistics.Win.Appearance() With {.BackColor = Color.Red}
            ' Reset is expected to put the given object into the grid. The last assert checks that
            ' the object is still there after the menu toggles.
            window.Reset(appearance)
            Dim menu = window.Menu
            ' The View menu is found as the first top-level item with sub-items. Its entries are
            ' found by their text, including the mnemonic ampersand.
            Dim view = menu.MenuItems.Cast(Of MenuItem)().First(Function(m) m.MenuItems.Count > 0)
            Dim description = view.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = "&Description")
            Dim toolbar = view.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = "&Toolbar")
            Dim before = grid.HelpVisible
            description.PerformClick()
            ' Comparing against the starting state keeps the test valid whichever way the grid
            ' starts.
            Assert.Equal(Not before, grid.HelpVisible)
            Assert.Equal(grid.HelpVisible, description.Checked)
            toolbar.PerformClick()
            Assert.Equal(toolbar.Checked, grid.ToolbarVisible)
            Assert.Same(appearance, grid.SelectedObject)
        Finally
            window.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Reset_PutsTheSelectedPropertyBack()
        Dim window As New PropForm()
        Try
            window.Show()
            Dim grid = DirectCast(window.Controls.Find("propertyGridAppearance", True).Single(), PropertyGrid)
            ' A Label is used instead of an appearance so the reset can be checked against
            ' SystemColors.Control.
            Dim appearance As New Label() With {.BackColor = Color.Red}
            window.Reset(appearance)
            Dim root = grid.SelectedGridItem
            While root.Parent IsNot Nothing
                root = root.Parent
            End While
            ' A depth-first search from the root returns the first row labelled BackColor, or
            ' Nothing.
            Dim find As Func(Of GridItem, GridItem) = Nothing
            find = Function(item)
                       If item.Label = "BackColor" Then Return item
                       For Each child As GridItem In item.GridItems
                           Dim hit = find(child)
                           If hit IsNot Nothing Then Return hit
                       Next
                       Return Nothing
                   End Function
            grid.SelectedGridItem = find(root)
            Dim view = window.Menu.MenuItems.Cast(Of MenuItem)().First(Function(m) m.MenuItems.Count > 0)
            ' PerformSelect raises the menu's Select event first. The test expects Reset's Enabled
            ' state to be set there, based on the selected row.
            view.PerformSelect()
            Dim reset = view.MenuItems.Cast(Of MenuItem)().First(Function(m) m.Text = "&Reset")
            Assert.True(reset.Enabled)
            reset.PerformClick()
            Assert.Equal(SystemColors.Control, appearance.BackColor)
        Finally
            window.Close()
        End Try
    End Sub

End Class
