' Drives the tab control sample's Form1 through its settings controls and checks the tab control
' those settings configure. Run creates and shows the form, pumps messages once, runs the test
' body and closes the form even on failure; every test here goes through it. Clicks, drags and
' slider moves are simulated by invoking the controls' protected OnMouseDown, OnMouseUp and
' OnScroll through reflection, and P reaches Private WithEvents controls by property name. Results
' are read from the tab control's properties, the page bounds, the event log list or a rendered
' bitmap.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs
Imports UltraTabControl_Basic_Features_VB
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Run is Friend Shared so that other test classes share the same setup; the form is closed in
    ''' Finally, so a failed assertion doesn't leave it open.
    ''' </summary>
    Friend Shared Sub Run(test As Action(Of Form1))
        Dim form As New Form1()
        Try
            form.Show()
            ' DoEvents lets the shown form's Load and pending layout run before the test reads or
            ' changes any setting.
            Application.DoEvents()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>Raises a track bar's Scroll, as dragging its thumb does.</summary>
    Private Shared Sub Scroll(bar As TrackBar, value As Integer)
        ' Setting Value raises ValueChanged but not Scroll; the later asserts depend on the form
        ' reacting as it does to a drag, so OnScroll is invoked afterwards.
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function LastOf(Of T)() As T
        ' GetValues returns the members sorted by value, so this is the member with the largest
        ' value; it lets a test pick a non-default member without naming it.
        Return [Enum].GetValues(GetType(T)).Cast(Of T)().Last()
    End Function

    ' A Private WithEvents control of the close buttons page.
    Private Shared Function P(Of T)(form As Form1, name As String) As T
        ' Only properties are searched, with NonPublic only, so the control must be a Private
        ' WithEvents member; a Public one or a plain field gives Nothing, and GetValue then
        ' throws.
        Return DirectCast(GetType(Form1).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form, Nothing), T)
    End Function

    <Fact>
    Public Sub TabOrientationCombo_PutsTheTabsDownTheLeftOrRightSide()
        Run(Sub(form)
                Dim tabs = form.ultraTabControl1
                ' LeftTop puts the tabs in a column on the left, so the page starts more than 30
                ' px in from the left but still reaches the right edge; RightTop mirrors this,
                ' leaving more than 30 px on the right.
                form.coTabOrientation.SelectedItem = TabOrientation.LeftTop
                Dim page = tabs.SelectedTab.TabPage.Bounds
                Assert.True(page.Left > 30 AndAlso page.Top < 10 AndAlso page.Right >= tabs.ClientSize.Width - 10)
                form.coTabOrientation.SelectedItem = TabOrientation.RightTop
                page = tabs.SelectedTab.TabPage.Bounds
                Assert.True(page.Left < 10 AndAlso page.Top < 10 AndAlso page.Right < tabs.ClientSize.Width - 30)
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingATabOntoAnother_MovesItThere_AndTabSizeHeightAndMarginsPlaceThePage()
        Run(Sub(form)
                Dim tabs = form.ultraTabControl1
                ' mouse invokes the protected Control handler of that name on the tab control with
                ' a left-button event at (x, 10), which lies inside the tab row.
                Dim mouse = Sub(name As String, x As Integer) GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, x, 10, 0)})
                Dim second = tabs.Tabs(1)
                ' Tab 2 is pressed and released over Tab 4 (the tabs are about 58 px wide).
                mouse("OnMouseDown", 90)
                mouse("OnMouseUp", 200)
                ' Released over Tab 4, the dragged tab takes index 3, so the order becomes Tab 1,
                ' Tab 3, Tab 4, Tab 2 and index 1 now holds Tab 3.
                Assert.Equal(3, second.Index)
                Assert.Equal("Tab 3", tabs.Tabs(1).Text)
                form.udTabSizeHeight.Value = 40
                ' The page sits below the 40 px tab row, one pixel further down, plus the current
                ' top margin.
                Assert.Equal(40 + 1 + tabs.TabPageMargins.Top, tabs.SelectedTab.TabPage.Top)
                ' The margin track bars move the page in from the control's edges.
                Scroll(form.tbTopMargin, 12)
                ' With tab height 40 and the top margin scrolled to 12, the page top is 40 + 1 +
                ' 12 = 53.
                Assert.Equal(40 + 1 + 12, tabs.SelectedTab.TabPage.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnAppearanceEditedInTheGrid_ColoursTheTabs()
        Run(Sub(form)
                form.optAppearance.Checked = True
                ' Index 9 in the appearances combo is SelectedTabAppearance, as the appearance
                ' page test checks; the property grid shows that same object, so changing its
                ' BackColor colours the selected tab.
                form.coAppearances.SelectedIndex = 9
                DirectCast(form.pgAppearance.SelectedObject, Infragistics.Win.Appearance).BackColor = Color.Red
                Dim tabs = form.ultraTabControl1
                Using shot As New Bitmap(tabs.Width, tabs.Height)
                    tabs.DrawToBitmap(shot, New Rectangle(Point.Empty, tabs.Size))
                    ' The selected first tab is red; the second is not.
                    Assert.Equal(Color.Red.ToArgb(), shot.GetPixel(5, 5).ToArgb())
                    ' Point (95, 5) falls on the second tab, given tabs about 58 px wide.
                    Assert.NotEqual(Color.Red.ToArgb(), shot.GetPixel(95, 5).ToArgb())
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Gives the first column's text of each event log row, in the order the rows were logged.
    ''' </summary>
    Private Shared Function LoggedEvents(form As Form1) As String()
        Return form.lvEventLog.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub Load_FillsTheSettings_FromTheTabControl_AndListsTheCancelableEvents()
        Run(Sub(form)
                Assert.Equal(CType(2, ViewStyle), form.ultraTabControl1.ViewStyle)
                Assert.Equal([Enum].GetValues(GetType(UltraTabControlStyle)).Length, form.coStyle.Items.Count)
                Assert.Equal(form.ultraTabControl1.Style, form.coStyle.SelectedItem)
                ' These are the cancelable events, in this order; the events test ticks index 2,
                ' which is SelectedTabChanging.
                Assert.Equal({"ActiveTabChanging", "PerformingAction", "SelectedTabChanging", "TabMoving", "TabScrolling"}, form.liEvents.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
                Assert.Equal(form.ultraTabControl1.Tabs.Count, form.coTabs.Items.Count)
                Assert.Equal(12, form.coAppearances.Items.Count)
                Assert.True(form.chAllowTabMoving.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub StyleSettings_SetTheTabControl()
        Run(Sub(form)
                form.coStyle.SelectedItem = UltraTabControlStyle.Flat
                form.coTabOrientation.SelectedItem = TabOrientation.BottomLeft
                form.coTextOrientation.SelectedItem = LastOf(Of TextOrientation)()
                form.coNavigationStyle.SelectedItem = NavigationStyle.AutoSelect
                form.coMultiRowSelectionStyle.SelectedItem = MultiRowSelectionStyle.MaintainRowOrder
                ' The combo is set by position, and the result is checked as the enum value 1.
                form.coViewStyle.SelectedIndex = 1
                Assert.Equal(UltraTabControlStyle.Flat, form.ultraTabControl1.Style)
                Assert.Equal(TabOrientation.BottomLeft, form.ultraTabControl1.TabOrientation)
                ' The tabs now run under the page.
                Assert.Equal(1 + form.ultraTabControl1.TabPageMargins.Top, form.ultraTabControl1.SelectedTab.TabPage.Top)
                Assert.True(form.ultraTabControl1.SelectedTab.TabPage.Bottom < form.ultraTabControl1.Height - 20)
                Assert.Equal(LastOf(Of TextOrientation)(), form.ultraTabControl1.TextOrientation)
                Assert.Equal(NavigationStyle.AutoSelect, form.ultraTabControl1.NavigationStyle)
                Assert.Equal(MultiRowSelectionStyle.MaintainRowOrder, form.ultraTabControl1.MultiRowSelectionStyle)
                Assert.Equal(CType(1, ViewStyle), form.ultraTabControl1.ViewStyle)

                ' Each numeric editor sets one tab control property: TabsPerRow 4,
                ' MaxVisibleTabRows 3, MinTabWidth 20 and MaxTabWidth 90, with TabSize built from
                ' width 60 and height 25.
                form.udTabsPerRow.Value = 4
                form.udMaxVisibleTabRows.Value = 3
                form.udMinTabWidth.Value = 20
                form.udMaxTabWidth.Value = 90
                form.udTabSizeWidth.Value = 60
                form.udTabSizeHeight.Value = 25
                Assert.Equal({4, 3, 20, 90}, {form.ultraTabControl1.TabsPerRow, form.ultraTabControl1.MaxVisibleTabRows, form.ultraTabControl1.MinTabWidth, form.ultraTabControl1.MaxTabWidth})
                Assert.Equal(New Size(60, 25), form.ultraTabControl1.TabSize)

                form.chAllowTabMoving.Checked = False
                ' Unticking these boxes sets the DefaultableBoolean properties to False, not to
                ' Default.
                form.chHotTrack.Checked = False
                form.chSupportsThemes.Checked = False
                Assert.False(form.ultraTabControl1.AllowTabMoving)
                Assert.Equal(DefaultableBoolean.False, form.ultraTabControl1.UseHotTracking)
                Assert.Equal(DefaultableBoolean.False, form.ultraTabControl1.UseOsThemes)
            End Sub)
    End Sub

    <Fact>
    Public Sub TabLayoutStyle_EnablesTheMultiRowAndFixedSizeSettings()
        Run(Sub(form)
                form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowTabsPerRow
                Assert.True(form.grpMultiRowSettings.Enabled)
                Assert.True(form.grpTabsPerRow.Enabled)
                Assert.False(form.udTabSizeWidth.Enabled)
                form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.MultiRowFixed
                Assert.True(form.udTabSizeWidth.Enabled)
                Assert.False(form.grpTabsPerRow.Enabled)
                form.coTabLayoutStyle.SelectedItem = TabLayoutStyle.SingleRowJustified
                Assert.False(form.grpMultiRowSettings.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingATab_LogsTheEvents_AndACheckedEventIsCancelled()
        Run(Sub(form)
                form.optEvents.Checked = True
                Assert.Equal("Events", form.wizard.SelectedTab.Key)
                ' Changing SelectedTab in code raises both changing events before the changed
                ' ones, and the log keeps that order.
                form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(2)
                Assert.Equal({"ActiveTabChanging", "SelectedTabChanging", "ActiveTabChanged", "SelectedTabChanged"}, LoggedEvents(form))
                ' The label shows the resource's prefix followed by the new index, 2.
                Assert.Equal(UltraTabControl_Basic_Features_VB.My.Resources.SelectedTabIndex & "2", form.lblSelectedTab.Text)

                form.cmdClearEventLog.PerformClick()
                Assert.Empty(LoggedEvents(form))

                ' Check SelectedTabChanging in the list: the next change is cancelled.
                form.liEvents.SetItemChecked(2, True)
                form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(3)
                ' The cancelled change leaves tab 2 selected; Items(1) is the second row of the
                ' log, and SubItems(3) is its fourth column, which reads True for the cancelled
                ' event.
                Assert.Same(form.ultraTabControl1.Tabs(2), form.ultraTabControl1.SelectedTab)
                Assert.Equal("True", form.lvEventLog.Items(1).SubItems(3).Text)
            End Sub)
    End Sub

    ' A left click on the tab control at the point.
    Friend Shared Sub ClickAt(tabs As UltraTabControl, x As Integer, y As Integer)
        ' Only a press is sent; the tests here rely on the press alone to select a tab or to push
        ' a scroll or close button.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub NextScrollButton_ScrollsTheTabRow_AndLogsTheScrollEvents()
        Run(Sub(form)
                form.optEvents.Checked = True
                form.lvEventLog.Items.Clear()
                Dim tabs = form.ultraTabControl1
                ' The 31 tabs overflow the row, which ends in the previous and next buttons.
                ClickAt(tabs, tabs.Width - 8, 10)
                Assert.Equal({"TabScrolling", "TabScrolled"}, LoggedEvents(form))
                ' After that single scroll step the first visible tab is Tabs(1), so a press at x
                ' = 5 selects it.
                ClickAt(tabs, 5, 10)
                Assert.Same(tabs.Tabs(1), tabs.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Public Sub AllowTabClosing_PutsCloseButtonsOnTheTabs_ThatCloseThem()
        Run(Sub(form)
                P(Of RadioButton)(form, "optCloseButtons").Checked = True
                P(Of CheckBox)(form, "chkAllowTabClosing").Checked = True
                Dim tabs = form.ultraTabControl1
                ' The first tab's close button ends it: its caption, padding and the button.
                Dim right = TextRenderer.MeasureText(tabs.Tabs(0).Text, tabs.Font).Width + 34
                ClickAt(tabs, right - 11, 11)
                ' The closed tab is hidden rather than removed, and the selection moves on to the
                ' next tab.
                Assert.False(tabs.Tabs(0).Visible)
                Assert.Same(tabs.Tabs(1), tabs.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResizingTheTabControl_LogsTabPageResized()
        Run(Sub(form)
                form.lvEventLog.Items.Clear()
                ' Any height change resizes the selected page, and the form logs that even though
                ' the Events page was never chosen.
                form.ultraTabControl1.Height += 10
                Assert.Contains("TabPageResized", LoggedEvents(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheRadioButtons_ShowTheirWizardPages()
        Run(Sub(form)
                form.optTabs.Checked = True
                Assert.Equal("Tab", form.wizard.SelectedTab.Key)
                ' The Tab page's property grid shows the selected tab object itself.
                Assert.Same(form.ultraTabControl1.SelectedTab, form.pgTab.SelectedObject)
                form.optAppearance.Checked = True
                Assert.Equal("Appearance", form.wizard.SelectedTab.Key)
                form.optScrollButtons.Checked = True
                Assert.Equal("ScrollButtons", form.wizard.SelectedTab.Key)
                P(Of RadioButton)(form, "optCloseButtons").Checked = True
                Assert.Equal("CloseButtons", form.wizard.SelectedTab.Key)
                form.optStyle.Checked = True
                Assert.Equal("Styles", form.wizard.SelectedTab.Key)
                ' The wizard shows no tabs: its page fills it (inside its page margins).
                Assert.Equal(1 + form.wizard.TabPageMargins.Top, form.wizard.SelectedTab.TabPage.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub TabsCombo_SelectsTheTab_AndShowsItInThePropertyGrid()
        Run(Sub(form)
                form.optTabs.Checked = True
                ' The combo's items follow the tab order, so index 4 selects Tabs(4) and puts it
                ' in the Tab property grid.
                form.coTabs.SelectedIndex = 4
                Assert.Same(form.ultraTabControl1.Tabs(4), form.ultraTabControl1.SelectedTab)
                Assert.Same(form.ultraTabControl1.Tabs(4), form.pgTab.SelectedObject)
            End Sub)
    End Sub

    <Fact>
    Public Sub AppearancePage_ShowsTheChosenAppearance_AndSetsSpacingPaddingAndMargins()
        Run(Sub(form)
                form.optAppearance.Checked = True
                ' Index 9 gives SelectedTabAppearance, and index 11, the last of the 12 items,
                ' gives TabListButtonAppearance.
                form.coAppearances.SelectedIndex = 9
                Assert.Same(form.ultraTabControl1.SelectedTabAppearance, form.pgAppearance.SelectedObject)
                form.coAppearances.SelectedIndex = 11
                Assert.Same(form.ultraTabControl1.TabListButtonAppearance, form.pgAppearance.SelectedObject)

                ' With the default box unticked, the slider's value is applied and echoed in the
                ' label; ticking the box again restores the default spacing.
                form.chInterTabSpacingDefault.Checked = False
                Scroll(form.tbInterTabSpacing, 6)
                Assert.Equal(6, form.ultraTabControl1.InterTabSpacing.Value)
                Assert.Equal("6", form.lblInterTabSpacing.Text)
                form.chInterTabSpacingDefault.Checked = True
                Assert.True(form.ultraTabControl1.InterTabSpacing.IsDefault)

                form.udTabPaddingWidth.Value = 7
                form.udTabPaddingHeight.Value = 3
                Assert.Equal(New Size(7, 3), form.ultraTabControl1.TabPadding)

                ' Each margin slider sets one side of TabPageMargins.
                Scroll(form.tbTopMargin, 9)
                Scroll(form.tbLeftMargin, 8)
                Assert.Equal(9, form.ultraTabControl1.TabPageMargins.Top)
                Assert.Equal(8, form.ultraTabControl1.TabPageMargins.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScrollButtonsPage_SetsTheScrollButtonsAndTheirTypes()
        Run(Sub(form)
                form.optScrollButtons.Checked = True
                form.coScrollButtons.SelectedItem = TabScrollButtons.Always
                form.coScrollButtonStyle.SelectedItem = UIElementButtonStyle.Flat
                ' The last ScrollArrowStyle value is picked without naming it; only the button
                ' settings are asserted.
                form.coScrollArrowStyle.SelectedItem = [Enum].GetValues(GetType(ScrollArrowStyle)).Cast(Of ScrollArrowStyle)().Last()
                Assert.Equal(TabScrollButtons.Always, form.ultraTabControl1.ScrollButtons)
                Assert.Equal(UIElementButtonStyle.Flat, form.ultraTabControl1.ScrollButtonStyle)

                form.optScrollButtonsSpecific.Checked = True
                form.chFirstLast.Checked = True
                form.chThumb.Checked = True
                ' ScrollButtonTypes is masked to FirstLast, Thumb and Default, so other flags
                ' don't matter: the two ticked types must be set and Default cleared.
                Assert.Equal(ScrollButtonTypes.FirstLast Or ScrollButtonTypes.Thumb, form.ultraTabControl1.ScrollButtonTypes And (ScrollButtonTypes.FirstLast Or ScrollButtonTypes.Thumb Or ScrollButtonTypes.Default))
                form.chScrollTrackExtentDefault.Checked = False
                Scroll(form.tbScrollTrackExtent, 40)
                Assert.Equal(40, form.ultraTabControl1.ScrollTrackExtent)
                ' With the default box ticked again, ScrollTrackExtent reads 0.
                form.chScrollTrackExtentDefault.Checked = True
                Assert.Equal(0, form.ultraTabControl1.ScrollTrackExtent)

                form.coShowTabListButton.SelectedItem = DefaultableBoolean.True
                form.coShowPartialTabs.SelectedItem = DefaultableBoolean.False
                Assert.Equal(DefaultableBoolean.True, form.ultraTabControl1.ShowTabListButton)
                Assert.Equal(DefaultableBoolean.False, form.ultraTabControl1.ShowPartialTabs)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseButtonsPage_SetsWhereAndWhenTabsShowCloseButtons()
        Run(Sub(form)
                P(Of RadioButton)(form, "optCloseButtons").Checked = True
                P(Of ComboBox)(form, "cboCloseButtonLocation").SelectedItem = TabCloseButtonLocation.Tab
                Assert.Equal(TabCloseButtonLocation.Tab, form.ultraTabControl1.CloseButtonLocation)
                Assert.True(P(Of GroupBox)(form, "grpTabCloseButton").Enabled)
                ' The last TabCloseButtonVisibility value is chosen and must be read back
                ' unchanged.
                P(Of ComboBox)(form, "cboTabCloseButtonVisibility").SelectedItem = [Enum].GetValues(GetType(TabCloseButtonVisibility)).Cast(Of TabCloseButtonVisibility)().Last()
                Assert.Equal([Enum].GetValues(GetType(TabCloseButtonVisibility)).Cast(Of TabCloseButtonVisibility)().Last(), form.ultraTabControl1.TabCloseButtonVisibility)
                ' The box is toggled from whatever state it holds, so the check works whichever
                ' state the form starts in.
                P(Of CheckBox)(form, "chkAllowTabClosing").Checked = Not P(Of CheckBox)(form, "chkAllowTabClosing").Checked
                Assert.Equal(P(Of CheckBox)(form, "chkAllowTabClosing").Checked, form.ultraTabControl1.AllowTabClosing)
            End Sub)
    End Sub

End Class
