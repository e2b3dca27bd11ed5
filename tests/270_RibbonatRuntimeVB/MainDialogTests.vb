' Tests the runtime-built ribbon form through its UltraToolbarsManager; xUnit gives each test a
' fresh MainDialog, shown by the constructor and closed by Dispose. Ribbon tabs and tools are
' reached through the ToolStrip items drawn in the top dock area, found by Shown from their
' captions and clicked as a user would click them, while a few paths call non-public members by
' reflection. Results are read from the manager's objects and from lstEvents, where the form logs
' ribbon events with the newest entry last.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Ribbon_at_Runtime_VB
Imports Xunit

Public Class MainDialogTests
    Implements IDisposable

    ''' <summary>
    ''' Reaches both public and non-public instance members when methods are called by reflection.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly form As New MainDialog()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private ReadOnly Property Manager As UltraToolbarsManager
        Get
            Return form.ultraToolbarsManager1
        End Get
    End Property

    Private ReadOnly Property Gallery As PopupGalleryTool
        Get
            ' DirectCast throws if the Chart Types tool is not a PopupGalleryTool.
            Return DirectCast(Manager.Tools("Chart Types"), PopupGalleryTool)
        End Get
    End Property

    ''' <summary>The item showing the text on the strips under the control (the ribbon's tabs, groups and quick access toolbar), Nothing if none.</summary>
    Private Shared Function Shown(root As Control, text As String) As ToolStripItem
        ' Depth first in child order: a ToolStrip's own items are searched, any other control is
        ' searched recursively, and the first match found is returned.
        For Each child As Control In root.Controls
            Dim strip = TryCast(child, ToolStrip)
            Dim item = If(strip IsNot Nothing, strip.Items.Cast(Of ToolStripItem)().FirstOrDefault(Function(i) i.Text = text), Shown(child, text))
            If item IsNot Nothing Then Return item
        Next
        Return Nothing
    End Function

    Private Function LastLogLine() As String
        ' Needs at least one log entry; with an empty list the index is -1 and the call throws.
        Return CStr(form.lstEvents.Items(form.lstEvents.Items.Count - 1))
    End Function

    <Fact>
    Public Sub Load_BuildsTheRibbonAndItsChartGallery()
        Dim ribbon = Manager.Ribbon
        Assert.True(ribbon.Visible)
        Assert.NotNull(ribbon.ApplicationMenuButtonImage)
        ' Tab keys, not captions, in collection order.
        Assert.Equal({"Home", "Resizing Demo", "Horizontal Groups", "Vertical Groups", "Additional Info", "Contextual Tab"}, ribbon.Tabs.Select(Function(t) t.Key).ToArray())
        Assert.Same(ribbon.ContextualTabGroups(0), ribbon.Tabs("Contextual Tab").ContextualTabGroup)
        Assert.Equal(RibbonGroupLayoutAlignment.Far, ribbon.Tabs("Horizontal Groups").Groups("Far").LayoutAlignment)
        ' 51 items in 12 groups, with 13 filters, the All filter covering all 12 groups and
        ' selected to start with.
        Assert.Equal(51, Gallery.Items.Count)
        Assert.Equal(12, Gallery.Groups.Count)
        Assert.Equal(13, Gallery.GroupFilters.Count)
        Assert.Equal(12, Gallery.GroupFilters("All").Groups.Count)
        Assert.Equal("All", Gallery.SelectedGroupFilterKey)
        Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, ribbon.QuickAccessToolbar.Location)
        Assert.Equal({"Save", "Undo", "Redo"}, ribbon.QuickAccessToolbar.Tools.Select(Function(t) t.Key).ToArray())
        Assert.Equal(4, ribbon.ApplicationMenu.ToolAreaLeft.Tools.Count)
        Assert.Equal("Exit", ribbon.ApplicationMenu.FooterToolbar.Tools(0).Key)
        ' Putting the Clipboard group on the quick access toolbar was logged.
        Assert.Contains("QuickAccessToolbarModified ToolAdded", form.lstEvents.Items.Cast(Of String)())
        Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, form.cboQatPosition.Value)
    End Sub

    <Fact>
    Public Sub MinimizeCheckBox_MinimizesTheRibbon()
        form.chkRibbonMinimized.Checked = True
        Assert.True(Manager.Ribbon.IsMinimized)
        form.chkRibbonMinimized.Checked = False
        Assert.False(Manager.Ribbon.IsMinimized)
    End Sub

    <Fact>
    Public Sub QatCombo_MovesTheQuickAccessToolbar()
        form.cboQatPosition.Value = QuickAccessToolbarLocation.BelowRibbon
        Assert.Equal(QuickAccessToolbarLocation.BelowRibbon, Manager.Ribbon.QuickAccessToolbar.Location)
    End Sub

    <Fact>
    Public Sub ColorSchemeCombo_SetsTheSharedScheme()
        ' ColorScheme is shared on Office2007ColorTable rather than held by the form, so the
        ' Finally restores it for the tests that follow.
        Dim before = Office2007ColorTable.ColorScheme
        Try
            form.cboColorScheme.Value = Office2007ColorScheme.Black
            Assert.Equal(Office2007ColorScheme.Black, Office2007ColorTable.ColorScheme)
        Finally
            Office2007ColorTable.ColorScheme = before
        End Try
    End Sub

    <Fact>
    Public Sub SelectingARibbonTab_ShowsItsPage_AndIsLogged()
        ' Clicking the tab's strip item, found by caption, goes through the same selection path as
        ' a user's click.
        Shown(form._Form1_Toolbars_Dock_Area_Top, Manager.Ribbon.Tabs("Vertical Groups").Caption).PerformClick()
        Assert.Equal("Vertical Groups", form.ultraTabControl1.SelectedTab.Key)
        ' The tab is logged by its name.
        Assert.Equal("AfterRibbonTabSelected Vertical Groups", LastLogLine())
        ' The Before entry is logged ahead of the After entry, so it is looked for anywhere in the
        ' log rather than as the last line.
        Assert.Contains("BeforeRibbonTabSelected Vertical Groups", form.lstEvents.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ToolClicks_AndGalleryEvents_AreLogged()
        Shown(form._Form1_Toolbars_Dock_Area_Top, Manager.Tools("Bold").SharedProps.Caption).PerformClick()
        ' The tool (and the gallery item) are logged by their names.
        Assert.Equal("ToolClick Bold", LastLogLine())

        ' ClickGalleryItem is non-public, so it is invoked by reflection with the gallery and its
        ' Pie item.
        GetType(UltraToolbarsManager).GetMethod("ClickGalleryItem", Instance).Invoke(Manager, {Gallery, Gallery.Items("Pie")})
        Assert.Contains("GalleryToolItemClick Tool: Chart Types Item:Pie", form.lstEvents.Items.Cast(Of String)())

        ' Setting the filter key in code also raises the filter change that is logged.
        Gallery.SelectedGroupFilterKey = "Pie"
        Assert.Equal("GalleryToolFilterChange Tool: Chart Types Filter:Pie", LastLogLine())
    End Sub

    <Fact>
    Public Sub GalleryFilterPicked_ShowsOnlyItsGroups_AndAnItemClickedIsLogged()
        ' On the ribbon the gallery shows as a drop-down button; item 0 of its drop-down is the
        ' filter menu and item 1 hosts the panel of labels.
        Dim button = DirectCast(Shown(form._Form1_Toolbars_Dock_Area_Top, Manager.Tools("Chart Types").SharedProps.Caption), ToolStripDropDownButton)
        button.ShowDropDown()
        Dim filters = DirectCast(button.DropDownItems(0), ToolStripMenuItem)
        filters.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Pie").PerformClick()
        Application.DoEvents()
        Assert.Equal("GalleryToolFilterChange Tool: Chart Types Filter:Pie", LastLogLine())
        Dim shownLabels = DirectCast(button.DropDownItems(1), ToolStripControlHost).Control.Controls.Cast(Of Label)().ToArray()
        ' The Pie group's caption, then its items.
        Dim group = Gallery.Groups("Pie")
        ' An item with no Title is shown by its key, hence If(Title, k).
        Assert.Equal({group.Text}.Concat(group.Items.Select(Function(k) If(Gallery.Items(k).Title, k))), shownLabels.Select(Function(l) l.Text))
        ' Label 1 is the first item after the group caption, so clicking it must log the group's
        ' first item key.
        GetType(Control).GetMethod("OnClick", Instance).Invoke(shownLabels(1), {EventArgs.Empty})
        Assert.Equal("GalleryToolItemClick Tool: Chart Types Item:" & group.Items(0), LastLogLine())
    End Sub

    <Fact>
    Public Sub EventsPane_ShowsItsDesignedExtent_AndTheNewestEventAfterTabsAreSelected()
        ' Selecting each tab and ending on Home adds log entries, so the list must have scrolled
        ' to keep its newest entry in view.
        For Each key In {"Resizing Demo", "Horizontal Groups", "Vertical Groups", "Additional Info", "Home"}
            Shown(form._Form1_Toolbars_Dock_Area_Top, Manager.Ribbon.Tabs(key).Caption).PerformClick()
            ' The docked toolbars are shown again once the click is done.
            Application.DoEvents()
        Next
        Dim list = form.lstEvents
        ' The designer's DockedContentExtent (78) is the height of the pane's content, below its header.
        Assert.Equal(78, list.Parent.Height)
        Assert.Equal("AfterRibbonTabSelected Home", LastLogLine())
        ' Rows that fit in the client area; a client height of 65 with an item height of 13 gives
        ' 5 rows, and with TopIndex 10 the last index must lie from 10 to 14.
        Dim rowsShown = list.ClientSize.Height \ list.ItemHeight
        Assert.InRange(list.Items.Count - 1, list.TopIndex, list.TopIndex + rowsShown - 1)
    End Sub

    <Fact>
    Public Sub RibbonRightClickMenu_IsTheLoggedToolbarList_AndMovesTheQuickAccessToolbar()
        Dim tabs = Shown(form._Form1_Toolbars_Dock_Area_Top, Manager.Ribbon.Tabs("Home").Caption).Owner
        ' Showing the tab strip's context menu raises the toolbar list dropdown event, logged with
        ' nothing after the space.
        tabs.ContextMenuStrip.Show(tabs, New Drawing.Point(5, 5))
        Assert.Equal("BeforeToolbarListDropdown ", LastLogLine())
        tabs.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Show Quick Access Toolbar Below the Ribbon").PerformClick()
        Assert.Equal(QuickAccessToolbarLocation.BelowRibbon, Manager.Ribbon.QuickAccessToolbar.Location)
    End Sub

End Class
