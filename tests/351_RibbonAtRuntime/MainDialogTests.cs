using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinToolbars;
using Ribbon_At_Runtime;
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
    private string[] Log { get { return Field<ListBox>("lstEvents").Items.Cast<string>().ToArray(); } }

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
        Assert.Contains("QuickAccessToolbarModified ToolAdded", Log);
        Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, Field<UltraComboEditor>("cboQatPosition").Value);
    }

    [Fact]
    public void MinimizeCheckBox_MinimizesTheRibbon()
    {
        UltraCheckEditor check = Field<UltraCheckEditor>("chkRibbonMinimized");
        check.Checked = true;
        Assert.True(Manager.Ribbon.IsMinimized);
        check.Checked = false;
        Assert.False(Manager.Ribbon.IsMinimized);
    }

    [Fact]
    public void QatCombo_MovesTheQuickAccessToolbar()
    {
        Field<UltraComboEditor>("cboQatPosition").Value = QuickAccessToolbarLocation.BelowRibbon;
        Assert.Equal(QuickAccessToolbarLocation.BelowRibbon, Manager.Ribbon.QuickAccessToolbar.Location);
    }

    [Fact]
    public void ColorSchemeCombo_SetsTheSharedScheme()
    {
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
        Manager.Ribbon.SelectedTab = Manager.Ribbon.Tabs["Vertical Groups"];
        Assert.Equal("Vertical Groups", Field<UltraTabControl>("ultraTabControl1").SelectedTab.Key);
        Assert.StartsWith("AfterRibbonTabSelected", Log.Last());
        Assert.Contains(Log, l => l.StartsWith("BeforeRibbonTabSelected"));
    }

    [Fact]
    public void ToolClicks_AndGalleryEvents_AreLogged()
    {
        typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(Manager, new object[] { Manager.Tools["Bold"] });
        Assert.StartsWith("ToolClick", Log.Last());

        typeof(UltraToolbarsManager).GetMethod("ClickGalleryItem", Instance).Invoke(Manager, new object[] { Gallery, Gallery.Items["Pie"] });
        Assert.Contains(Log, l => l.StartsWith("GalleryToolItemClick Tool:"));

        Gallery.SelectedGroupFilterKey = "Pie";
        Assert.Equal("GalleryToolFilterChange Tool: " + Gallery + " Filter:Pie", Log.Last());
    }
}
