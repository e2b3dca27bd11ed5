' Checks that the touch tab sample form's combos and check boxes reach both of its tab controls,
' and that clicks on the controls' buttons and ears act as expected. Most tests are theories run
' once with "Tab" and once with "TabStrip". They build each editor's member name from a fixed
' prefix, that key and a suffix, and Target picks the matching control. Run shows a new form,
' pumps messages, runs the test and closes the form. Clicks are simulated by invoking the
' control's protected mouse handlers through reflection.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs
Imports TouchEnabledTabControls.VB
Imports Xunit

Public Class TabControlsFormTests

    ''' <summary>
    ''' Searches public and non-public instance properties, so designer members resolve whatever
    ''' their access. An unknown name makes the call throw.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form, Nothing), T)
    End Function

    Private Shared Sub Run(test As Action(Of TabControlsForm))
        Dim form As New TabControlsForm()
        Try
            form.Show()
            Application.DoEvents()
            test(form)
        Finally
            form.Close()
        End Try
    End Sub

    ' "Tab" drives UltraTabControl1, "TabStrip" drives UltraTabStripControl1: each has its own handlers.
    Private Shared Function Target(form As TabControlsForm, which As String) As UltraTabControlBase
        ' Any key other than "Tab" yields the strip control.
        Return If(which = "Tab", form.UltraTabControl1, form.UltraTabStripControl1)
    End Function

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub Load_PushesTheFirstComboChoicesToTheControl(which As String)
        Run(Sub(form)
                Dim tabs = Target(form, which)
                ' These are the values that the first item of each combo gives, as set at load.
                Assert.Equal(ScrollButtonTypes.NextPrevious, tabs.ScrollButtonTypes)
                Assert.Equal(TabCloseButtonLocation.None, tabs.CloseButtonLocation)
                Assert.Equal(UltraTabControlStyle.Default, tabs.Style)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        Run(Sub(form)
                ' The first click disables the provider, so touch starts enabled, and the button
                ' text then names the next action.
                form.btnEnableTouch.PerformClick()
                Assert.False(form.UltraTouchProvider1.Enabled)
                Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
                form.btnEnableTouch.PerformClick()
                Assert.True(form.UltraTouchProvider1.Enabled)
                Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub ScrollButtonsCombo_SetsTheScrollButtonTypesByDisplayText(which As String)
        Run(Sub(form)
                Dim combo = Member(Of UltraComboEditor)(form, "ultraComboEditor_" & which & "_ScrollButtons")
                ' Indexes 5 and 4 must give Thumb and FirstLast; changing the selection both ways
                ' shows each change reaches the control.
                combo.SelectedIndex = 5
                Assert.Equal(ScrollButtonTypes.Thumb, Target(form, which).ScrollButtonTypes)
                combo.SelectedIndex = 4
                Assert.Equal(ScrollButtonTypes.FirstLast, Target(form, which).ScrollButtonTypes)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub CloseButtonsCombo_MapsThePositionToTheLocation(which As String)
        Run(Sub(form)
                ' Index 3 of the close buttons combo gives the Tab close button location.
                Member(Of UltraComboEditor)(form, "ultraComboEditor_" & which & "_CloseButtons").SelectedIndex = 3
                Assert.Equal(TabCloseButtonLocation.Tab, Target(form, which).CloseButtonLocation)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub StyleCombo_SetsTheStyle(which As String)
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "ultraComboEditor_" & which & "_Style").SelectedIndex = 2
                Assert.Equal(UltraTabControlStyle.NotePageFlat, Target(form, which).Style)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub ShowListButtonCheck_FlipsTheTabListButton(which As String)
        Run(Sub(form)
                Dim check = Member(Of UltraCheckEditor)(form, "ultraCheckEditor_" & which & "_ShowListButton")
                check.Checked = True
                Assert.Equal(DefaultableBoolean.True, Target(form, which).ShowTabListButton)
                check.Checked = False
                Assert.Equal(DefaultableBoolean.Default, Target(form, which).ShowTabListButton)
            End Sub)
    End Sub

    ' A left click on the tab control at the point (its tab row, buttons or note-page ears).
    Private Shared Sub ClickAt(tabs As UltraTabControlBase, x As Integer, y As Integer)
        ' Only the press is raised, with no matching mouse up, and the handler runs at once on the
        ' calling thread.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub PageScrollButtons_ScrollTheTabRow(which As String)
        Run(Sub(form)
                ' Index 3 is expected to show the page buttons that the clicks below rely on.
                Member(Of UltraComboEditor)(form, "ultraComboEditor_" & which & "_ScrollButtons").SelectedIndex = 3
                Dim tabs = Target(form, which)
                ' The row ends in the previous page and next page buttons; the first tab shown is picked after each.
                ClickAt(tabs, tabs.Width - 8, 10)
                ' A click near the left edge selects whichever tab is first in view, so the
                ' selected index shows how far the row scrolled. After a next page it must be past
                ' tab 1.
                ClickAt(tabs, 5, 10)
                Assert.True(tabs.SelectedTab.Index > 1)
                ' 24 px from the right lands on the previous page button, 16 px left of the next
                ' page click. One page back returns the row to tab 0.
                ClickAt(tabs, tabs.Width - 24, 10)
                ClickAt(tabs, 5, 10)
                Assert.Equal(0, tabs.SelectedTab.Index)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub HeaderCloseButton_ClosesNothingWithoutAllowTabClosing(which As String)
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "ultraComboEditor_" & which & "_CloseButtons").SelectedIndex = 2
                Dim tabs = Target(form, which)
                ' Index 2 puts a close button at the header's right end. A click there must leave
                ' the first tab visible and selected.
                ClickAt(tabs, tabs.Width - 8, 10)
                Assert.True(tabs.Tabs(0).Visible)
                Assert.Same(tabs.Tabs(0), tabs.SelectedTab)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub TabListButton_ListsTheTabs_AndAPickSelectsIt(which As String)
        Run(Sub(form)
                Member(Of UltraCheckEditor)(form, "ultraCheckEditor_" & which & "_ShowListButton").Checked = True
                Dim tabs = Target(form, which)
                ClickAt(tabs, tabs.Width - 8, 10)
                ' The list button fills the control's private tabListMenu, read by reflection,
                ' with one item per tab.
                Dim menu = DirectCast(GetType(UltraTabControlBase).GetField("tabListMenu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tabs), ContextMenuStrip)
                Assert.Equal(tabs.Tabs.Count, menu.Items.Count)
                menu.Items(5).PerformClick()
                ' Closing the menu keeps it from staying open once the pick is done.
                menu.Close()
                Assert.Equal(5, tabs.SelectedTab.Index)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Tab")>
    <InlineData("TabStrip")>
    Public Sub NotePageStyle_TurnsToTheNextAndPreviousTabAtItsEars(which As String)
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "ultraComboEditor_" & which & "_Style").SelectedIndex = 1
                Dim tabs = Target(form, which)
                ' Index 1 gives a note page style. A click at the top right ear turns to the next
                ' tab, and one at the top left turns back.
                ClickAt(tabs, tabs.Width - 5, 5)
                Assert.Equal(1, tabs.SelectedTab.Index)
                ClickAt(tabs, 5, 5)
                Assert.Equal(0, tabs.SelectedTab.Index)
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheThumb_ScrollsTheTabRow_AndAPressBesideItPagesBack()
        Run(Sub(form)
                Member(Of UltraComboEditor)(form, "ultraComboEditor_Tab_ScrollButtons").SelectedIndex = 5
                Dim tabs = form.UltraTabControl1
                ' The thumb's 60 px track ends the row; the thumb starts at its left end and is dragged to the right end.
                Dim track = tabs.Width - 60
                For Each [step] In {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
                    ' The press lands 3 px into the track, on the thumb. The move and release go
                    ' 40 px past the control's right edge, so the thumb is dragged to the end of
                    ' its track.
                    Dim x = If([step] = "OnMouseDown", track + 3, tabs.Width + 40)
                    GetType(Control).GetMethod([step], BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tabs, {New MouseEventArgs(MouseButtons.Left, 1, x, 10, 0)})
                Next
                ' A click at the left picks the first tab in view, which must be past tab 1 after
                ' the drag.
                ClickAt(tabs, 5, 10)
                Dim first = tabs.SelectedTab.Index
                Assert.True(first > 1)
                ' A press 1 px into the track, left of the thumb now at its right end, pages back,
                ' so the first tab in view moves left.
                ClickAt(tabs, track + 1, 10)
                ClickAt(tabs, 5, 10)
                Assert.True(tabs.SelectedTab.Index < first)
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAStripTab_ShowsItsNumberInTheSharedEditor()
        Run(Sub(form)
                ' Selecting index 3 shows "4", so the number in the editor counts from one.
                form.UltraTabStripControl1.SelectedTab = form.UltraTabStripControl1.Tabs(3)
                Assert.Equal("4", Member(Of UltraTextEditor)(form, "ultraTextEditor_TabStrip").Text)
            End Sub)
    End Sub

End Class
