' Drives the sample's Form1 through its own buttons, combos, spinners and track bars, then checks
' the explorer bar's state and the event log the form writes. Because xUnit builds a new instance
' for each test, every test starts with a freshly shown form and shares no groups, ticked events
' or log with the others. The helpers find controls by name anywhere in the form, read the log as
' text, tick events so that the form cancels them, click buttons from their own tab page, and
' raise a track bar's Scroll as a drag would. Mouse hits go through the protected OnMouseDown at
' pixel positions worked out from the toolbox style's 24-pixel headers and 22-pixel lines.
Imports System.Reflection
Imports Basic_Features_VB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

' The forms of both test classes must not be made on two threads at once (WinForms and GDI+ are not thread-safe).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The explorer bar raises its group and item events when the sample's buttons add and remove them, and its
''' selected group events when a group header is clicked; the sample logs each one in the event log.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches all nested containers, and Single throws unless exactly one control has the
        ' name, so a renamed or duplicated control fails the test at once.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private ReadOnly Property Bar As UltraExplorerBar
        Get
            Return Find(Of UltraExplorerBar)("ultraExplorerBar1")
        End Get
    End Property

    Private Function LoggedEvents() As String()
        ' Turns each log row into "event|object|flag" from column 0, subitem 1 and subitem 3. The
        ' flag reads True for an event the sample cancelled, for example "GroupRemoving|[0] -
        ' Mail|True".
        Return Find(Of ListView)("lvEventLog").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(3).Text).ToArray()
    End Function

    Private Sub Cancel(eventId As UltraExplorerBarEventIds)
        Dim list = Find(Of CheckedListBox)("liEvents")
        For i = 0 To list.Items.Count - 1
            ' Ticks the liEvents entry whose text equals the enum's name. As the tests show, the
            ' sample then cancels that event and logs True for it.
            If list.Items(i).ToString() = eventId.ToString() Then list.SetItemChecked(i, True)
        Next
    End Sub

    ''' <summary>Clicks the button as a user would: on its tab page, brought to the front first.</summary>
    Private Sub Click(name As String)
        ' PerformClick does nothing for a button that cannot be selected, such as one on a hidden
        ' tab page. The walk up the parents therefore finds the button's TabPage and brings it to
        ' the front first, so the button must lie on a TabPage.
        Dim button = Find(Of Button)(name)
        Dim page As Control = button
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        Find(Of TabControl)("tabControl1").SelectedTab = DirectCast(page, TabPage)
        button.PerformClick()
    End Sub

    Private Shared Sub Scroll(trackBar As TrackBar, value As Integer)
        ' Setting Value alone does not raise Scroll, so OnScroll is invoked to run the form's
        ' handler as a drag would.
        trackBar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(trackBar, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Load_ListsTheGroupsAndTheirItems_AndAppliesTheToolboxStyle()
        Assert.Equal(UltraExplorerBarStyle.VisualStudio2005Toolbox, Bar.Style)
        ' Items read "[index] - text". coItems holds Mail's items because the first group starts
        ' selected, and the two grids show that group and the shared group settings.
        Assert.Equal(New Object() {"[0] - Mail", "[1] - Calendar", "[2] - Contacts", "[3] - Tasks", "[4] - Notes"}, Find(Of ComboBox)("coGroups").Items.Cast(Of Object)().ToArray())
        Assert.Equal(New Object() {"[0] - Inbox", "[1] - Sent Items", "[2] - Deleted Items"}, Find(Of ComboBox)("coItems").Items.Cast(Of Object)().ToArray())
        Assert.Same(Bar.Groups(0), Find(Of PropertyGrid)("pgGroup").SelectedObject)
        Assert.Same(Bar.GroupSettings, Find(Of PropertyGrid)("pgGroupSettings").SelectedObject)
        Assert.Equal(2, CInt(Find(Of NumericUpDown)("spinColumnCount").Value))
        Assert.Equal(DefaultableBoolean.True, Bar.GroupSettings.ShowExpansionIndicator)
    End Sub

    <Fact>
    Public Sub AddGroup_AddsAndSelectsIt_AndLogsAddingAndAdded()
        Click("cmdAddGroup")

        Assert.Equal(6, Bar.Groups.Count)
        Assert.Equal("[5] - New Group", Find(Of ComboBox)("coGroups").Text)
        ' GroupAdding reports index -1 because the group is not yet in the collection. Once added
        ' it is [5], after the five designer groups.
        Assert.Equal(New String() {"GroupAdding|[-1] - New Group|False", "GroupAdded|[5] - New Group|False"}, LoggedEvents())
    End Sub

    <Fact>
    Public Sub RemoveGroup_WhenRemovingIsCancelled_KeepsTheGroup_ElseRemovesIt()
        ' With GroupRemoving ticked, the removal of the selected group, Mail, is cancelled and
        ' logged as True, so all five groups stay.
        Cancel(UltraExplorerBarEventIds.GroupRemoving)
        Click("cmdRemoveGroup")
        Assert.Equal(5, Bar.Groups.Count)
        Assert.Equal("GroupRemoving|[0] - Mail|True", LoggedEvents().Last())

        ' Unticks the only ticked event so that the second removal goes ahead. The remaining
        ' groups are renumbered, and Calendar becomes [0] and the selection.
        Find(Of CheckedListBox)("liEvents").SetItemChecked(Find(Of CheckedListBox)("liEvents").CheckedIndices(0), False)
        Click("cmdRemoveGroup")
        Assert.Equal(4, Bar.Groups.Count)
        Assert.Equal("[0] - Calendar", Find(Of ComboBox)("coGroups").Text)
    End Sub

    <Fact>
    Public Sub AddAndRemoveItem_ChangeTheSelectedGroupsItems()
        ' The item goes to the group chosen in coGroups, Mail, so its three items become four and
        ' the new one, [3], is selected.
        Click("cmdAddItem")
        Assert.Equal(4, Bar.Groups(0).Items.Count)
        Assert.Equal("[3] - New Item", Find(Of ComboBox)("coItems").Text)

        Find(Of ComboBox)("coItems").SelectedIndex = 0
        Click("cmdRemoveItem")
        Assert.Equal(New String() {"Sent Items", "Deleted Items", "New Item"}, Bar.Groups(0).Items.Select(Function(i) i.Text).ToArray())
        ' Inbox is logged with -1 because by the time of ItemRemoved it no longer belongs to the
        ' group.
        Assert.Equal("ItemRemoved|[-1] - Inbox|False", LoggedEvents().Last())
    End Sub

    ''' <summary>Mail, whose properties the group grid shows, lists its items: a click on the fifth line under its header (24 pixels; lines 22) clicks the second added item.</summary>
    <Fact>
    Public Sub AddedItems_ShowInTheSelectedGroup_AndTakeClicks()
        Click("cmdAddItem")
        Click("cmdAddItem")
        Assert.Equal("[4] - New Item", Find(Of ComboBox)("coItems").Text)
        ' Lets the bar lay out the two new lines before the hit below.
        Application.DoEvents()

        ' y = 24 + 4 + 4 * 22 + 11 = 127: the lines start at 28, the fifth line starts at 28 + 88
        ' = 116, and 11 more reaches its middle. A mouse-down alone activates the item and logs
        ' ItemClick.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 40, 24 + 4 + 4 * 22 + 11, 0)})
        Assert.Same(Bar.Groups(0).Items(4), Bar.ActiveItem)
        Assert.Contains("ItemClick|[4] - New Item|False", LoggedEvents())
    End Sub

    <Fact>
    Public Sub ClickingAGroupHeader_SelectsIt_UnlessSelectedGroupChangingIsCancelled()
        ' Setting SelectedGroup in code also raises the changing and changed events, and the
        ' sample logs them.
        Bar.SelectedGroup = Bar.Groups(1)
        Assert.Same(Bar.Groups(1), Bar.SelectedGroup)
        Assert.Equal("SelectedGroupChanged|[1] - Calendar|False", LoggedEvents().Last())

        Cancel(UltraExplorerBarEventIds.SelectedGroupChanging)
        Bar.SelectedGroup = Bar.Groups(2)
        Assert.Same(Bar.Groups(1), Bar.SelectedGroup)

        ' The clear button empties the log whatever it held.
        Click("cmdClearEventLog")
        Assert.Empty(LoggedEvents())
    End Sub

    ''' <summary>With Mail open, a click on the Calendar header under Mail's three items (24-pixel headers, 22-pixel lines, 8 pixels of margin) opens Calendar only and clicks no item (the header click activates Calendar and is a GroupClick).</summary>
    <Fact>
    Public Sub ClickingTheCalendarHeader_OpensCalendarOnly()
        Application.DoEvents()
        ' y = 24 + 66 + 8 + 12 = 110: Calendar's header starts at 98, below Mail's header, its
        ' three lines and the margin, and 12 is half a header. The exact log that follows proves
        ' that no item event fired.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Bar, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 40, 24 + 3 * 22 + 8 + 12, 0)})
        Assert.Same(Bar.Groups(1), Bar.SelectedGroup)
        Assert.Equal(New String() {"SelectedGroupChanging|[1] - Calendar|False", "SelectedGroupChanged|[1] - Calendar|False", "ActiveGroupChanging|[1] - Calendar|False", "ActiveGroupChanged|[1] - Calendar|False", "GroupClick|[1] - Calendar|False"}, LoggedEvents())
    End Sub

    <Fact>
    Public Sub Margins_AreEditedForTheChosenArea_AndResetToDefaults()
        ' Index 1 makes the track bars edit the item area's inner margins, and the label mirrors
        ' the scrolled value.
        Find(Of ComboBox)("coMargins").SelectedIndex = 1
        Scroll(Find(Of TrackBar)("tbLeftMargin"), 12)
        Assert.Equal(12, Bar.GroupSettings.ItemAreaInnerMargins.Left)
        Assert.Equal("12", Find(Of Label)("lblLeftMargin").Text)

        Click("cmdResetMarginsToDefaults")
        ' Reset puts -1 back into both the margin and its track bar.
        Assert.Equal(-1, Bar.GroupSettings.ItemAreaInnerMargins.Left)
        Assert.Equal(-1, Find(Of TrackBar)("tbLeftMargin").Value)
    End Sub

    <Fact>
    Public Sub LayoutControls_SetColumnsSpacingAndTheColumnsAGroupSpans()
        Find(Of NumericUpDown)("spinColumnCount").Value = 3
        Scroll(Find(Of TrackBar)("tbGroupSpacing"), 20)
        ' coGroups2 chooses the group that spinColumnsSpanned edits. Back on Mail, the spinner
        ' reloads Mail's own span, 2, instead of keeping 3.
        Find(Of ComboBox)("coGroups2").SelectedIndex = 1
        Find(Of NumericUpDown)("spinColumnsSpanned").Value = 3

        Assert.Equal(3, Bar.ColumnCount)
        Assert.Equal(20, Bar.GroupSpacing)
        Assert.Equal(3, Bar.Groups(1).ColumnsSpanned)
        Find(Of ComboBox)("coGroups2").SelectedIndex = 0
        Assert.Equal(2, CInt(Find(Of NumericUpDown)("spinColumnsSpanned").Value))
    End Sub

    <Fact>
    Public Sub StyleSettings_ReachTheExplorerBar()
        ' Each combo is indexed by the enum's integer value, so these lines rely on the items
        ' being listed in enum order.
        Find(Of ComboBox)("coViewStyle").SelectedIndex = CInt(UltraExplorerBarViewStyle.Office2007)
        Find(Of ComboBox)("coAcceptsFocus").SelectedIndex = CInt(DefaultableBoolean.False)
        Find(Of ComboBox)("coUseLargeGroupHeaderImages").SelectedIndex = CInt(DefaultableBoolean.True)
        Find(Of CheckBox)("chSupportsThemes").Checked = False
        Find(Of CheckBox)("chkShowNavigationArea").Checked = False
        Find(Of CheckBox)("chkShowExpansionIndicators").Checked = False

        Assert.Equal(UltraExplorerBarViewStyle.Office2007, Bar.ViewStyle)
        Assert.Equal(DefaultableBoolean.False, Bar.AcceptsFocus)
        Assert.Equal(DefaultableBoolean.True, Bar.UseLargeGroupHeaderImages)
        Assert.Equal(DefaultableBoolean.False, Bar.UseOsThemes)
        Assert.False(Bar.NavigationOverflowButtonAreaVisible)
        Assert.Equal(DefaultableBoolean.False, Bar.GroupSettings.ShowExpansionIndicator)
    End Sub

    <Fact>
    Public Sub ControlContainerGroupStyle_PutsAMonthViewInTheFirstGroup()
        ' Index 6 gives ControlContainer, and the form then puts a month view in the first group's
        ' container.
        Find(Of ComboBox)("coGroupStyle").SelectedIndex = 6

        Assert.Equal(GroupStyle.ControlContainer, Bar.GroupSettings.Style)
        Assert.Equal(GroupStyle.ControlContainer, Bar.Groups(0).Settings.Style)
        Assert.IsType(Of Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle)(Bar.Groups(0).Container.Controls(0))
    End Sub

    <Fact>
    Public Sub ControlContainerStyle_WithAllGroupsRemoved()
        ' Each click removes the selected group, so five clicks empty the bar of its five groups.
        For i = 1 To 5
            Click("cmdRemoveGroup")
        Next
        Assert.Equal(0, Bar.Groups.Count)

        ' With no group left there is no container to fill, yet the style must still reach the
        ' shared group settings.
        Find(Of ComboBox)("coGroupStyle").SelectedIndex = 6
        Assert.Equal(GroupStyle.ControlContainer, Bar.GroupSettings.Style)
    End Sub

End Class
