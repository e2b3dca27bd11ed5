/*
 * Tests a form that builds a ribbon in code and logs toolbar events to a list box. Each test gets
 * a freshly shown form that is closed in Dispose. The ribbon's visible parts are found as
 * ToolStrip items under the top dock area, by their text, so clicks go through the items a user
 * sees. Log snapshots the list box, and the asserts use its last entries or its contents to show
 * which events fired and in what order.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinToolbars;
using Ribbon_At_Runtime;
using Ribbon_At_Runtime.Properties;
using Xunit;

public class MainDialogTests : IDisposable
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly MainDialog form = new MainDialog();

    public MainDialogTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
    }

    private T Field<T>(string name)
    {
        return (T)typeof(MainDialog).GetField(name, Instance).GetValue(form);
    }

    private UltraToolbarsManager Manager { get { return Field<UltraToolbarsManager>("ultraToolbarsManager1"); } }
    private PopupGalleryTool Gallery { get { return (PopupGalleryTool)Manager.Tools["Chart Types"]; } }
    /// <summary>
    /// Each read copies the current entries as strings; Cast throws if any entry is not a string.
    /// </summary>
    private string[] Log { get { return Field<ListBox>("lstEvents").Items.Cast<string>().ToArray(); } }
    /// <summary>
    /// The ribbon's strips live under this top dock area, which is where the Shown searches start.
    /// </summary>
    private Control RibbonArea { get { return Field<Control>("_Form1_Toolbars_Dock_Area_Top"); } }

    /// <summary>The item showing the text on the strips under the control (the ribbon's tabs, groups and quick access toolbar), null if none.</summary>
    private static ToolStripItem Shown(Control root, string text)
    {
        // The search is depth-first in Controls order. A ToolStrip child is searched by item text,
        // any other child is searched recursively, and the first match wins.
        foreach (Control child in root.Controls)
        {
            ToolStrip strip = child as ToolStrip;
            ToolStripItem item = strip != null ? strip.Items.Cast<ToolStripItem>().FirstOrDefault(i => i.Text == text) : Shown(child, text);
            if (item != null)
                return item;
        }
        return null;
    }

    /// <summary>
    /// Items are found by the captions the form sets, not by fixed text, so a changed caption still
    /// matches.
    /// </summary>
    private string Caption(string toolKey) { return Manager.Tools[toolKey].SharedProps.Caption; }

    [Fact]
    public void Load_BuildsTheRibbonAndItsChartGallery()
    {
        Ribbon ribbon = Manager.Ribbon;
        Assert.True(ribbon.Visible);
        Assert.NotNull(ribbon.ApplicationMenuButtonImage);
        Assert.Equal(new[] { "Home", "Resizing Demo", "Horizontal Groups", "Vertical Groups", "Additional Info", "Contextual Tab" }, ribbon.Tabs.Cast<RibbonTab>().Select(t => t.Key).ToArray());
        Assert.Same(ribbon.ContextualTabGroups[0], ribbon.Tabs["Contextual Tab"].ContextualTabGroup);
        Assert.Equal(51, Gallery.Items.Count);
        Assert.Equal(12, Gallery.Groups.Count);
        Assert.Equal(13, Gallery.GroupFilters.Count);
        Assert.Equal("All", Gallery.SelectedGroupFilterKey);
        Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, ribbon.QuickAccessToolbar.Location);
        Assert.Equal("Exit", ribbon.ApplicationMenu.FooterToolbar.Tools[0].Key);
        // Adding a tool to the quick access toolbar during Load is expected to be logged.
        Assert.Contains("QuickAccessToolbarModified ToolAdded", Log);
        Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, Field<UltraComboEditor>("cboQatPosition").Value);
    }

    [Fact]
    public void MinimizeCheckBox_MinimizesTheRibbon()
    {
        UltraCheckEditor check = Field<UltraCheckEditor>("chkRibbonMinimized");
        check.Checked = true;
        // DoEvents lets the ribbon rebuild its strips before Shown searches them.
        Application.DoEvents();
        Assert.True(Manager.Ribbon.IsMinimized);
        // Only the tabs show; a click on one drops its groups down.
        Assert.Null(Shown(RibbonArea, Caption("Paste")));
        // When minimised, clicking a tab drops its groups down instead of showing them inline, and
        // the last log entry is the drop-down event.
        Shown(RibbonArea, Manager.Ribbon.Tabs["Home"].Caption).PerformClick();
        Assert.StartsWith("AfterRibbonTabDropDown", Log.Last());
        check.Checked = false;
        Application.DoEvents();
        Assert.False(Manager.Ribbon.IsMinimized);
        Assert.NotNull(Shown(RibbonArea, Caption("Paste")));
    }

    [Fact]
    public void QatCombo_MovesTheQuickAccessToolbar()
    {
        Field<UltraComboEditor>("cboQatPosition").Value = QuickAccessToolbarLocation.BelowRibbon;
        Application.DoEvents();
        Assert.Equal(QuickAccessToolbarLocation.BelowRibbon, Manager.Ribbon.QuickAccessToolbar.Location);
        // Undo sits on the quick access toolbar and Paste in a group. With BelowRibbon, the
        // toolbar strip's top must be below the top of the control holding Paste's strip.
        Assert.True(Shown(RibbonArea, Caption("Undo")).Owner.Top > Shown(RibbonArea, Caption("Paste")).Owner.Parent.Top);
    }

    [Fact]
    public void ColorSchemeCombo_SetsTheSharedScheme()
    {
        // ColorScheme is static and shared by every form, so the finally restores it for later
        // tests.
        Office2007ColorScheme before = Office2007ColorTable.ColorScheme;
        try
        {
            Field<UltraComboEditor>("cboColorScheme").Value = Office2007ColorScheme.Black;
            Assert.Equal(Office2007ColorScheme.Black, Office2007ColorTable.ColorScheme);
        }
        finally
        {
            Office2007ColorTable.ColorScheme = before;
        }
    }

    [Fact]
    public void SelectingARibbonTab_ShowsItsHelpPage_AndIsLogged()
    {
        Shown(RibbonArea, Manager.Ribbon.Tabs["Vertical Groups"].Caption).PerformClick();
        Assert.Equal("Vertical Groups", Field<UltraTabControl>("ultraTabControl1").SelectedTab.Key);
        // The tab is logged by its name.
        Assert.Equal("AfterRibbonTabSelected Vertical Groups", Log.Last());
        Assert.Contains("BeforeRibbonTabSelected Vertical Groups", Log);
    }

    [Fact]
    public void ToolClicks_AndGalleryEvents_AreLogged()
    {
        Shown(RibbonArea, Caption("Bold")).PerformClick();
        // The tool (and the gallery item) are logged by their names.
        Assert.Equal("ToolClick Bold", Log.Last());

        // ClickGalleryItem is invoked by reflection with the gallery and the item, standing for a
        // click on the Pie item.
        typeof(UltraToolbarsManager).GetMethod("ClickGalleryItem", Instance).Invoke(Manager, new object[] { Gallery, Gallery.Items["Pie"] });
        Assert.Contains("GalleryToolItemClick Tool: Chart Types Item:Pie", Log);

        // Setting the filter key in code also raises the filter-change event, which becomes the
        // last log entry.
        Gallery.SelectedGroupFilterKey = "Pie";
        Assert.Equal("GalleryToolFilterChange Tool: Chart Types Filter:Pie", Log.Last());
    }

    [Fact]
    public void GroupsThatDontFit_Collapse_AndDropDownWithTheirEvents()
    {
        // At 500 pixels wide the Chart group no longer fits, so it shows as a single item
        // captioned "Chart" followed by a small down-pointing triangle.
        form.Width = 500;
        Application.DoEvents();
        ToolStripItem chart = Shown(RibbonArea, "Chart \u25BE");
        Assert.True(chart.Owner.Parent.Visible);
        chart.PerformClick();
        // The last two entries must be the before and the after drop-down events, in that order.
        Assert.Equal(new[] { "BeforeRibbonGroupDropDown Chart", "AfterRibbonGroupDropDown Chart" }, Log.Skip(Log.Length - 2).ToArray());
    }

    [Fact]
    public void GalleryFilterPicked_ShowsOnlyItsGroups_AndAnItemClickedIsLogged()
    {
        ToolStripDropDownButton gallery = (ToolStripDropDownButton)Shown(RibbonArea, Caption("Chart Types"));
        gallery.ShowDropDown();
        Assert.Equal("AfterToolDropdown Chart Types", Log.Last());
        // The first drop-down item holds the filter choices; the second hosts the labels for the
        // groups and items currently shown.
        ToolStripMenuItem filters = (ToolStripMenuItem)gallery.DropDownItems[0];
        filters.DropDownItems.Cast<ToolStripItem>().Single(i => i.Text == Resources.Bar).PerformClick();
        Application.DoEvents();
        Assert.Contains("GalleryToolFilterChange Tool: Chart Types Filter:" + Resources.Bar, Log);
        Label[] shown = ((ToolStripControlHost)gallery.DropDownItems[1]).Control.Controls.Cast<Label>().ToArray();
        // The Bar group's caption, then its items.
        Assert.Equal(new[] { Resources.Bar }.Concat(Gallery.Groups[Resources.Bar].Items.Select(k => Gallery.Items[k].Title ?? k)), shown.Select(l => l.Text));
        // shown[0] is the group caption and shown[1] is the group's first item; a label shows the
        // item's Title, or its key when there is no title.
        typeof(Control).GetMethod("OnClick", Instance).Invoke(shown[1], new object[] { EventArgs.Empty });
        Assert.Contains("GalleryToolItemClick Tool: Chart Types Item:" + Gallery.Groups[Resources.Bar].Items[0], Log);
    }

    [Fact]
    public void RibbonRightClickMenu_IsTheLoggedToolbarList_AndMinimizesTheRibbon()
    {
        ToolStrip tabs = Shown(RibbonArea, Manager.Ribbon.Tabs["Home"].Caption).Owner;
        // Opening the context menu logs BeforeToolbarListDropdown with nothing after the space.
        tabs.ContextMenuStrip.Show(tabs, new System.Drawing.Point(5, 5));
        Assert.Equal("BeforeToolbarListDropdown ", Log.Last());
        tabs.ContextMenuStrip.Items.Cast<ToolStripItem>().Single(i => i.Text == "Minimize the Ribbon").PerformClick();
        Assert.True(Manager.Ribbon.IsMinimized);
    }

    [Fact]
    public void TypedTextInTheQatCombo_LeavesTheLocation()
    {
        QuickAccessToolbarLocation before = Manager.Ribbon.QuickAccessToolbar.Location;
        // Text that matches no location leaves the toolbar where it was.
        Field<UltraComboEditor>("cboQatPosition").Text = "Somewhere";
        Assert.Equal(before, Manager.Ribbon.QuickAccessToolbar.Location);
    }
}
