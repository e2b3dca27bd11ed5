/*
 * Tests the ToolbarsManagerDemo form. Run sets the working directory to the sample's bin folder,
 * shows the form, and passes the form, its MenuControl and that control's UltraToolbarsManager to
 * the test. Afterwards it closes the form and restores the directory, even when an assert fails.
 * Shown searches the ToolStrips under a control, so the tests check what is actually displayed.
 * Expected captions come from the project resources. The tests cover the state after Load, the
 * toolbar image option, the style combo, the task pane header, and a click on a tool that is not a
 * list item.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace ToolbarsManagerDemo.Tests
{
    public class ToolbarsManagerDemoTests
    {
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        private static T Field<T>(object target, string name)
        {
            // An unknown field name gives a null FieldInfo, so the call throws a
            // NullReferenceException.
            return (T)target.GetType().GetField(name, Instance).GetValue(target);
        }

        /// <summary>The item showing the text on the toolbar strips under the control, null if none.</summary>
        private static ToolStripItem Shown(Control root, Func<ToolStripItem, bool> match)
        {
            // The search is depth first over child controls in Controls order and stops at the
            // first match. Only a strip's Items are searched, not controls nested inside the
            // strip.
            foreach (Control child in root.Controls)
            {
                ToolStrip strip = child as ToolStrip;
                ToolStripItem item = strip != null ? strip.Items.Cast<ToolStripItem>().FirstOrDefault(match) : Shown(child, match);
                if (item != null)
                    return item;
            }
            return null;
        }

        private static void Run(Action<global::ToolbarsManagerDemo.ToolbarsManagerDemo, MenuControl, UltraToolbarsManager> test)
        {
            // The explorer bar reads ..\Images\IG_Icon.ico from the working folder: the sample's exe folder, as
            // when the browser starts it.
            string previous = Environment.CurrentDirectory;
            // This goes up three folders from the folder of the MenuControl assembly, then into
            // Samples/bin/371_ToolbarsManagerDemo, and GetFullPath resolves the ".." parts. It is
            // set before the form is built so the icon path resolves.
            Environment.CurrentDirectory = System.IO.Path.GetFullPath(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(typeof(MenuControl).Assembly.Location), "..", "..", "..", "Samples", "bin", "371_ToolbarsManagerDemo"));
            global::ToolbarsManagerDemo.ToolbarsManagerDemo form = new global::ToolbarsManagerDemo.ToolbarsManagerDemo();
            try
            {
                form.Show();
                Application.DoEvents();
                MenuControl menu = Field<MenuControl>(form, "_menuControl");
                // The fields are read after Show and DoEvents, so Load has already filled in the
                // tools.
                test(form, menu, Field<UltraToolbarsManager>(menu, "ultraToolbarsManager1"));
            }
            finally
            {
                form.Close();
                Environment.CurrentDirectory = previous;
            }
        }

        [Fact]
        public void Load_BuildsTheMenusTaskPaneTreeAndStyles()
        {
            Run((form, menu, manager) =>
            {
                Assert.Equal(new[] { Properties.Resources.Menu_Tool_File, Properties.Resources.Menu_Tool_Edit, Properties.Resources.Menu_Tool_Format, Properties.Resources.Menu_Tool_Library },
                    new[] { "file_menu", "edit_menu", "format_menu", "LibraryMenu" }.Select(k => manager.Tools[k].SharedProps.Caption).ToArray());
                Assert.Equal(Properties.Resources.New, manager.Tools["New"].SharedProps.Caption);
                // The menus added at Load are on the toolbar strips; File drops down its tools.
                ToolStripMenuItem file = (ToolStripMenuItem)Shown(menu, i => i.Text == Properties.Resources.Menu_Tool_File);
                Assert.NotNull(Shown(menu, i => i.Text == Properties.Resources.Menu_Tool_Library));
                file.ShowDropDown();
                Assert.Contains(Properties.Resources.New, file.DropDownItems.Cast<ToolStripItem>().Select(i => i.Text));
                file.HideDropDown();

                UltraTaskPaneToolbar taskPane = (UltraTaskPaneToolbar)manager.Toolbars["TaskPane"];
                // The task pane is expected to have a docked extent of 300 with Tool2 selected,
                // and the grid is bound to TestData.
                Assert.Equal(300, taskPane.DockedContentExtent);
                Assert.Equal("Tool2", taskPane.SelectedTaskPaneTool.Key);
                Assert.IsType<TestData>(Field<UltraGrid>(menu, "ultraGrid1").DataSource);

                UltraTree tree = Field<UltraTree>(menu, "ultraTree1");
                Assert.Equal(Properties.Resources.WorldFlags, tree.Nodes[0].Text);
                Assert.Equal(5, tree.Nodes[0].Nodes.Count);

                ComboBoxTool styles = (ComboBoxTool)manager.Tools["cmbOfficeStyle"];
                // The style combo lists 9 styles. Office2013 with the DarkGray scheme is the
                // starting look; ColorScheme is read from the static color table.
                Assert.Equal(9, styles.ValueList.ValueListItems.Count);
                Assert.Equal(ToolbarStyle.Office2013, manager.Style);
                Assert.Equal(Office2013ColorScheme.DarkGray, Office2013ColorTable.ColorScheme);
            });
        }

        [Fact]
        public void ToolbarImagesOption_SwitchesToLargeImages_AndBack()
        {
            Run((form, menu, manager) =>
            {
                UltraOptionSet images = Field<UltraOptionSet>(form, "optToolbarImages");
                // Index 1 of the option set turns large images on for both the manager and the
                // menu control, and index 0 turns them off.
                images.CheckedIndex = 1;
                Assert.True(manager.UseLargeImagesOnToolbar);
                Assert.True(menu.UseLargeImagesForToolbar);
                images.CheckedIndex = 0;
                Assert.False(manager.UseLargeImagesOnToolbar);
            });
        }

        [Fact]
        public void LargeImagesOption_ShowsTheToolbarButtonsWithTheirLargeImages()
        {
            Run((form, menu, manager) =>
            {
                ToolStripItem small = Shown(menu, i => i.Text == Properties.Resources.Bold);
                Assert.Equal(16, small.Image.Width);
                int smallHeight = small.Height;
                Field<UltraOptionSet>(form, "optToolbarImages").CheckedIndex = 1;
                // DoEvents lets the dock area rebuild its strips. The Bold item is then searched
                // again instead of reusing the earlier reference.
                Application.DoEvents();
                // The dock area shows its toolbars again: the button has its 32-pixel image and is taller.
                ToolStripItem large = Shown(menu, i => i.Text == Properties.Resources.Bold);
                Assert.Equal(32, large.Image.Width);
                // The button must grow by more than 10 px. The message carries both heights for a
                // failing run.
                Assert.True(large.Height > smallHeight + 10, large.Height + " vs " + smallHeight);
            });
        }

        [Theory]
        [InlineData(ToolbarStyle.OfficeXP)]
        [InlineData(ToolbarStyle.VisualStudio2005)]
        [InlineData(ToolbarStyle.Office2007)]
        public void StyleCombo_SetsTheToolbarsStyle(ToolbarStyle style)
        {
            Run((form, menu, manager) =>
            {
                // The style combo on the toolbar strip picks the style.
                ToolStripComboBox styles = (ToolStripComboBox)Shown(menu, i => i is ToolStripComboBox && ((ToolStripComboBox)i).Items.Contains(style.ToString()));
                styles.SelectedItem = style.ToString();
                Assert.Equal(style, manager.Style);
            });
        }

        [Fact]
        public void StyleCombo_DrawsTheToolbarsInEachStylesLook()
        {
            Run((form, menu, manager) =>
            {
                ToolStripComboBox styles = (ToolStripComboBox)Shown(menu, i => i is ToolStripComboBox && ((ToolStripComboBox)i).Items.Contains("ScenicRibbon"));
                ToolStrip toolbar = styles.Owner;
                System.Collections.Generic.List<int> backs = new System.Collections.Generic.List<int>();
                foreach (string style in new[] { "Office2010", "Office2003", "ScenicRibbon" })
                {
                    styles.SelectedItem = style;
                    using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(toolbar.Width, toolbar.Height))
                    {
                        // Each style is drawn to a bitmap of the toolbar's own size.
                        toolbar.DrawToBitmap(bitmap, new System.Drawing.Rectangle(System.Drawing.Point.Empty, toolbar.Size));
                        // The toolbar's background past its last tool.
                        backs.Add(bitmap.GetPixel(toolbar.Width - 3, 3).ToArgb());
                    }
                }
                // Three different background colours show that each of the three styles looks
                // different.
                Assert.Equal(3, backs.Distinct().Count());
            });
        }

        [Fact]
        public void TaskPane_ShowsTheExplorerBarFirst_AndItsHeaderSwitchesToTheGrid()
        {
            Run((form, menu, manager) =>
            {
                UltraGrid grid = Field<UltraGrid>(menu, "ultraGrid1");
                Control bar = Field<Control>(menu, "ultraExplorerBar1");
                Assert.True(bar.Visible && !grid.Visible);
                // The header is matched by the start of its text, using the caption of the
                // selected Tool2.
                ToolStripMenuItem header = (ToolStripMenuItem)Shown(menu, i => i.Text.StartsWith(Properties.Resources.TaskPane_Tool2));
                header.DropDownItems.Cast<ToolStripItem>().Single(i => i.Text == Properties.Resources.TaskPane_Tool1).PerformClick();
                Application.DoEvents();
                // Picking Tool1 from the header's drop-down swaps the explorer bar for the grid.
                Assert.True(grid.Visible && !bar.Visible);
            });
        }

        [Fact]
        public void ClickingAToolThatIsNoListItem_OpensNothing()
        {
            Run((form, menu, manager) =>
            {
                ToolBase bold = manager.Tools["Bold"];
                // Bold is clicked through ClickTool. The style staying at Office2013 shows that
                // the click changed nothing.
                typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, new object[] { bold });
                Assert.Equal(ToolbarStyle.Office2013, manager.Style);
            });
        }
    }
}
