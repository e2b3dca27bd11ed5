/*
 * Drives the ribbon demo form through its option controls and checks that each change reaches the
 * toolbars manager, its ribbon or the shared Office 2010 color table. Every test goes through Run,
 * which shows a new form, pumps pending window messages, reads the private toolbars manager by
 * reflection and closes the form even when an assertion throws. Field reads the other private
 * controls the same way, so renaming a designer field breaks these tests only when they run. The
 * color-scheme test saves and restores the static scheme because that value outlives any one form.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinToolbars;
using Office2010_Style_RibbonCS;
using Xunit;

namespace Office2010StyleRibbonCS.Tests
{
    public class Form1Tests
    {
        /// <summary>
        /// Looks the field up on Form1 by name among non-public instance fields. A wrong name makes
        /// GetField return null and the call throw NullReferenceException, and a wrong T throws
        /// InvalidCastException.
        /// </summary>
        static T Field<T>(Form1 form, string name)
        {
            return (T)typeof(Form1).GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
        }

        /// <summary>
        /// Gives check a shown form and its toolbars manager. The finally closes the form even when
        /// check throws, so a failing test leaves no window open for the next one.
        /// </summary>
        static void Run(Action<Form1, UltraToolbarsManager> check)
        {
            Form1 form = new Form1();
            try
            {
                // Show creates the window and raises Load, and DoEvents then handles the messages
                // posted while showing, before any check reads the ribbon.
                form.Show();
                Application.DoEvents();
                check(form, Field<UltraToolbarsManager>(form, "ultraToolbarsManager1"));
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_BuildsTheRibbonMenusAndQuickAccessToolbar()
        {
            Run((form, manager) =>
            {
                Ribbon ribbon = manager.Ribbon;
                // The tab keys must come in exactly this order, and Select over Cast keeps the
                // collection's own order.
                Assert.Equal(new[] { "Home", "ResizingDemo", "ContextualTab" }, ribbon.Tabs.Cast<RibbonTab>().Select(t => t.Key).ToArray());
                // Assert.Same requires the very group object from the ribbon's list, not an equal
                // one.
                Assert.Same(ribbon.ContextualTabGroups[0], ribbon.Tabs["ContextualTab"].ContextualTabGroup);
                Assert.Equal("Exit", ribbon.ApplicationMenu.FooterToolbar.Tools[0].Key);
                Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, ribbon.QuickAccessToolbar.Location);
                // Reads the combo's starting value, not the manager's Style, so the two are
                // checked separately here and in the next test.
                Assert.Equal(ToolbarStyle.Office2010, Field<UltraComboEditor>(form, "cmbStyle").Value);
                Assert.Equal(FileMenuStyle.ApplicationMenu2010, ribbon.FileMenuStyle);
                Assert.Equal("Home", ribbon.Tabs["Home"].Caption);
            });
        }

        [Fact]
        public void StyleCombo_SetsTheStyle_AndAnOlderStyleGetsTheApplicationButtonImage()
        {
            Run((form, manager) =>
            {
                UltraComboEditor style = Field<UltraComboEditor>(form, "cmbStyle");
                // Setting Value is all it takes: the test expects the combo's own change handling
                // to set the manager's Style with no further call.
                style.Value = ToolbarStyle.Office2007;
                Assert.Equal(ToolbarStyle.Office2007, manager.Style);
                // Office2007 must leave the compatibility flag off and give the ribbon an
                // application menu button image, and ScenicRibbon below must take that image away
                // again.
                Assert.False(manager.Office2007UICompatibility);
                Assert.NotNull(manager.Ribbon.ApplicationMenuButtonImage);
                style.Value = ToolbarStyle.ScenicRibbon;
                Assert.Equal(ToolbarStyle.ScenicRibbon, manager.Style);
                Assert.Null(manager.Ribbon.ApplicationMenuButtonImage);
            });
        }

        [Fact]
        public void FileMenuCombo_SetsTheRibbonsFileMenuStyle()
        {
            Run((form, manager) =>
            {
                Field<UltraComboEditor>(form, "cmbFileMenu").Value = FileMenuStyle.ApplicationMenu;
                Assert.Equal(FileMenuStyle.ApplicationMenu, manager.Ribbon.FileMenuStyle);
            });
        }

        [Fact]
        public void ColorSchemeCombo_SetsTheSharedColorScheme()
        {
            // ColorScheme is static, so it is saved here and restored in the finally. Otherwise
            // later tests, in this class or others, would start with Black.
            Office2010ColorScheme before = Office2010ColorTable.ColorScheme;
            try
            {
                Run((form, manager) =>
                {
                    Field<UltraComboEditor>(form, "cboColorScheme").Value = Office2010ColorScheme.Black;
                    Assert.Equal(Office2010ColorScheme.Black, Office2010ColorTable.ColorScheme);
                });
            }
            finally
            {
                Office2010ColorTable.ColorScheme = before;
            }
        }

        [Fact]
        public void QatPositionCombo_MovesTheQuickAccessToolbar()
        {
            Run((form, manager) =>
            {
                Field<UltraComboEditor>(form, "cboQatPosition").Value = QuickAccessToolbarLocation.BelowRibbon;
                Assert.Equal(QuickAccessToolbarLocation.BelowRibbon, manager.Ribbon.QuickAccessToolbar.Location);
            });
        }

        [Fact]
        public void MinimizeCheckBox_MinimizesAndRestoresTheRibbon()
        {
            Run((form, manager) =>
            {
                UltraCheckEditor check = Field<UltraCheckEditor>(form, "chkMinimizeRibbon");
                // Both directions are checked, so the handler must restore the ribbon on uncheck
                // as well as minimize it on check.
                check.Checked = true;
                Assert.True(manager.Ribbon.IsMinimized);
                check.Checked = false;
                Assert.False(manager.Ribbon.IsMinimized);
            });
        }

        [Fact]
        public void FileButtonAppearanceCombo_PutsThePickedAppearanceInTheGrid()
        {
            Run((form, manager) =>
            {
                PropertyGrid grid = Field<PropertyGrid>(form, "pgFileMenuBtnApp");
                UltraComboEditor combo = Field<UltraComboEditor>(form, "cmbFileBtnApp");
                UltraLabel description = Field<UltraLabel>(form, "lblFileBtnAppDesc");
                // At the start the grid edits the plain file menu button appearance. Indexes 1 and
                // 2 must swap in the active and hot-track appearances as the same objects, so
                // edits in the grid change the ribbon directly.
                Assert.Same(manager.Ribbon.FileMenuButtonAppearance, grid.SelectedObject);
                combo.SelectedIndex = 1;
                Assert.Same(manager.Ribbon.FileMenuButtonActiveAppearance, grid.SelectedObject);
                combo.SelectedIndex = 2;
                Assert.Same(manager.Ribbon.FileMenuButtonHotTrackAppearance, grid.SelectedObject);
                Assert.Equal("The appearance of the file menu button under the mouse.", description.Text);
                // SelectedIndex -1 means nothing is picked: the grid must empty and the label must
                // return to its prompt.
                combo.SelectedIndex = -1;
                Assert.Null(grid.SelectedObject);
                Assert.Equal("Pick an appearance to edit it.", description.Text);
            });
        }

        [Fact]
        public void AppMenu2010AppearanceCombo_PutsThePickedAppearanceInTheGrid()
        {
            Run((form, manager) =>
            {
                PropertyGrid grid = Field<PropertyGrid>(form, "pgAppMenu2010App");
                UltraComboEditor combo = Field<UltraComboEditor>(form, "cmbAppMenu2010App");
                ApplicationMenu2010 menu = manager.Ribbon.ApplicationMenu2010;
                // Index 0 starts on the header appearance, 1 is the navigation menu's and 2 the
                // content area's, each checked by reference.
                Assert.Same(menu.HeaderAppearance, grid.SelectedObject);
                combo.SelectedIndex = 1;
                Assert.Same(menu.NavigationMenu.Settings.Appearance, grid.SelectedObject);
                combo.SelectedIndex = 2;
                Assert.Same(menu.ContentArea.Settings.Appearance, grid.SelectedObject);
            });
        }

        [Fact]
        public void DisplayButton_DropsTheMenuDownOnTheCalendarContent()
        {
            Run((form, manager) =>
            {
                // PerformClick runs the button's Click handler synchronously, so the active
                // content tool can be checked right after it.
                Field<UltraButton>(form, "btnDisplayAppMenu2010").PerformClick();
                Assert.Same(manager.Tools["PopupControlContainerTool"], manager.Ribbon.ApplicationMenu2010.ActiveContentTool);
            });
        }

        [Fact]
        public void ToolbarStyle_AndTheNavigationMenusAppearance_ShowOnTheRibbon()
        {
            Run((form, manager) =>
            {
                // The ribbon view is found by its type name among the top dock area's child
                // controls, and Single throws if there is none or more than one.
                Control view = Field<Control>(form, "_Form1_Toolbars_Dock_Area_Top").Controls.Cast<Control>().Single(c => c.GetType().Name == "RibbonView");
                Field<UltraComboEditor>(form, "cmbStyle").Value = ToolbarStyle.Office2013;
                // (The ribbon takes changes up while the application is idle.)
                Application.RaiseIdle(EventArgs.Empty);
                // ToArgb compares only the color values, because a named Color such as White is
                // not Equal to an unnamed Color with the same ARGB.
                Assert.Equal(System.Drawing.Color.White.ToArgb(), view.BackColor.ToArgb());
                // The appearance the grid shows, changed there, shows on the application menu as it drops down.
                Field<UltraComboEditor>(form, "cmbAppMenu2010App").SelectedIndex = 1;
                ((AppearanceBase)Field<PropertyGrid>(form, "pgAppMenu2010App").SelectedObject).BackColor = System.Drawing.Color.Khaki;
                Field<UltraButton>(form, "btnDisplayAppMenu2010").PerformClick();
                // The drop-down is reached through the File item on the ToolStrips inside the
                // ribbon view, which must be a ToolStripDropDownButton or the cast throws.
                ToolStripDropDownButton file = (ToolStripDropDownButton)view.Controls.OfType<ToolStrip>().SelectMany(t => t.Items.Cast<ToolStripItem>()).Single(i => i.Text == "File");
                Assert.Equal(System.Drawing.Color.Khaki, file.DropDown.BackColor);
                // Closes the open drop-down before Run closes the form.
                file.DropDown.Close();
            });
        }
    }
}
