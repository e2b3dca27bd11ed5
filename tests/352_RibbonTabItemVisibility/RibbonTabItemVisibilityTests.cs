/*
 * Shows the ribbon form and checks, through reflection on its private ribbon control and that
 * control's toolbars manager, the ribbon that Load builds and how the tab-item-visibility combo
 * changes it. Each test sets the combo's SelectedIndex, then pumps the message loop with
 * Application.DoEvents so the ribbon's ToolStrip items are rebuilt before they are inspected.
 * xUnit makes a new instance for every test, so the constructor shows, and Dispose closes, a
 * separate form each time.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinToolbars;
using RibbonTabItemVisibility;
using Xunit;

public class RibbonTabItemVisibilityTests : IDisposable
{
    /// <summary>
    /// Covers private and public instance fields, because the form's controls and the view's
    /// drop-down are read by name.
    /// </summary>
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly RibbonTabItemVisibility.RibbonTabItemVisibility form = new RibbonTabItemVisibility.RibbonTabItemVisibility();

    public RibbonTabItemVisibilityTests()
    {
        // Show runs the form's Load handler; DoEvents then lets pending layout and paint messages
        // run, so the ribbon's ToolStrips exist before a test looks at them.
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
    }

    /// <summary>
    /// Looks the field up on owner's runtime type. A wrong name makes GetField return null and the
    /// call throws NullReferenceException; a wrong T throws InvalidCastException.
    /// </summary>
    private static T Field<T>(object owner, string name)
    {
        return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
    }

    /// <summary>
    /// Read again on every access, so each property always reflects the form's current objects.
    /// </summary>
    private RibbonControl RibbonControl { get { return Field<RibbonControl>(form, "_ribbon"); } }
    private UltraToolbarsManager Manager { get { return Field<UltraToolbarsManager>(RibbonControl, "ultraToolbarsManager1"); } }

    [Fact]
    public void Load_BuildsTheRibbonWithItsTabsMenusAndQuickAccessToolbar()
    {
        Ribbon ribbon = Manager.Ribbon;
        Assert.True(ribbon.Visible);
        Assert.Equal("Ribbon", ribbon.Caption);
        // Equal compares the arrays element by element, so the tabs' order is checked as well as
        // their keys.
        Assert.Equal(new[] { "Home", "Office" }, ribbon.Tabs.Cast<RibbonTab>().Select(t => t.Key).ToArray());
        Assert.Equal(new[] { "Clipboard", "Font" }, ribbon.Tabs["Home"].Groups.Cast<RibbonGroup>().Select(g => g.Key).ToArray());
        Assert.Equal(5, ribbon.QuickAccessToolbar.Tools.Count);
        Assert.Equal(3, ribbon.ApplicationMenu2010.NavigationMenu.Tools.Count);
        Assert.Equal(FileMenuStyle.ApplicationMenu2010, ribbon.FileMenuStyle);
        Assert.Equal(ToolbarStyle.Office2013, Manager.Style);
        // The Justify tool's caption comes from the "JustifyAlign" resource.
        Assert.Equal("Justify", Manager.Tools["Justify"].SharedProps.Caption);
        Assert.Equal(RibbonToolSize.Large, ribbon.Tabs["Home"].Groups["Clipboard"].Tools["Paste"].InstanceProps.PreferredSizeOnRibbon);
    }

    [Fact]
    public void TabItemVisibilityCombo_SetsTheRibbonsTabItemArea()
    {
        UltraComboEditor combo = Field<UltraComboEditor>(form, "cmboTabItemVisibility");
        // The combo holds one item for each TabItemAreaDisplayStyle value.
        Assert.Equal(Enum.GetValues(typeof(TabItemAreaDisplayStyle)).Length, combo.Items.Count);
        // The index is cast straight to the enum below, so combo position N is expected to select
        // the enum value N.
        combo.SelectedIndex = 1;
        Assert.Equal((TabItemAreaDisplayStyle)1, Manager.Ribbon.TabItemAreaDisplayStyle);
        // The ribbon control reports the same setting through its own TabItemArea property.
        Assert.Equal((TabItemAreaDisplayStyle)1, RibbonControl.TabItemArea);
        combo.SelectedIndex = 0;
        Assert.Equal((TabItemAreaDisplayStyle)0, Manager.Ribbon.TabItemAreaDisplayStyle);
    }

    /// <summary>
    /// Collects the items of every ToolStrip below root, recursing through other controls; a
    /// ToolStrip's own child controls are not searched. Example: root → panel → ToolStrip with
    /// items A and B gives [A, B].
    /// </summary>
    private static ToolStripItem[] ShownItems(Control root)
    {
        return root.Controls.Cast<Control>().SelectMany(c => c is ToolStrip ? ((ToolStrip)c).Items.Cast<ToolStripItem>() : ShownItems(c)).ToArray();
    }

    [Fact]
    public void AutoHide_HidesTheRibbonsTabs_AndDefaultShowsThemAgain()
    {
        UltraComboEditor combo = Field<UltraComboEditor>(form, "cmboTabItemVisibility");
        combo.SelectedIndex = (int)TabItemAreaDisplayStyle.AutoHide;
        // Lets the ribbon rebuild its strips for the new style before they are searched.
        Application.DoEvents();
        // Only the application menu and the button that drops the tabs down are left.
        Assert.DoesNotContain(ShownItems(RibbonControl), i => i.Text == "Home");
        Assert.Contains(ShownItems(RibbonControl), i => i.Text == "\u2026");
        combo.SelectedIndex = (int)TabItemAreaDisplayStyle.Default;
        Application.DoEvents();
        Assert.Contains(ShownItems(RibbonControl), i => i.Text == "Home");
    }

    /// <summary>
    /// Flattens the control tree depth first, each control ahead of its descendants; root itself is
    /// left out.
    /// </summary>
    private static Control[] All(Control root)
    {
        return root.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(All(c))).ToArray();
    }

    [Fact]
    public void AutoHide_DropsTheTabsDown_AndATabPickedThereShowsItsGroups()
    {
        Field<UltraComboEditor>(form, "cmboTabItemVisibility").SelectedIndex = (int)TabItemAreaDisplayStyle.AutoHide;
        Application.DoEvents();
        // Single throws unless exactly one such item is shown, so this also checks that AutoHide
        // left a single drop-down button.
        ShownItems(RibbonControl).Single(i => i.Text == "\u2026").PerformClick();
        // Matched by its type name rather than through a type reference.
        Control view = All(RibbonControl).Single(c => c.GetType().Name == "RibbonView");
        ToolStripDropDown dropDown = (ToolStripDropDown)view.GetType().GetField("autoHideDropDown", Instance).GetValue(view);
        // The drop-down's first item hosts the control that shows the tabs; its ToolStrips are
        // searched the same way as the ribbon's.
        Control tabs = ((ToolStripControlHost)dropDown.Items[0]).Control;
        ShownItems(tabs).Single(i => i.Text == "Office").PerformClick();
        Application.DoEvents();
        Assert.Same(Manager.Ribbon.Tabs["Office"], Manager.Ribbon.SelectedTab);
        // Choosing a tab selects it on the ribbon but keeps the drop-down open.
        Assert.True(dropDown.Visible);
        // The drop-down shows the Office tab's groups, and a tool clicked there closes it.
        ToolStripItem save = ShownItems(tabs).First(i => i.Text == "Save");
        // Save is one of the Office tab's tools, now shown in the drop-down.
        save.PerformClick();
        Assert.False(dropDown.Visible);
    }
}
