/*
 * Exercises the GroupByBreak form: the countries grid grouped on CountryName, the combo that sets
 * the first sorted column's group-by mode, the two track bars and their labels, clicks and drags
 * in the group-by box and on headers, and the C# sample code button with its viewer. Each test
 * gets a fresh form, built and shown after the working directory is set to the assembly's folder;
 * Dispose closes it and restores the directory. Mouse input goes through the grid's protected
 * handlers by reflection: Drag presses, moves and releases, and BoxMiddle gives the height at
 * which the box's buttons sit. The sample code test writes a registry key for the samples folder
 * and deletes it again in finally.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;
using SampleForm = GroupByBreak.GroupByBreak;

namespace GroupByBreakTests
{
    /// <summary>The form reads ..\Data\CountryData.xml from the working directory, so the tests run beside their assembly.</summary>
    public class GroupByBreakTests : IDisposable
    {
        /// <summary>
        /// Captured before the constructor changes the working directory.
        /// </summary>
        private readonly string oldDirectory = Environment.CurrentDirectory;
        private readonly SampleForm form;

        public GroupByBreakTests()
        {
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            this.form = new SampleForm();
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
            Environment.CurrentDirectory = this.oldDirectory;
        }

        private T Find<T>(string name) where T : Control
        {
            // Searches all descendants, and Single fails the test unless exactly one control has
            // that name.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGridBand Band
        {
            // Read again on every use, so it reflects the grid's current layout after a change.
            get { return this.Find<UltraGrid>("ultraGrid1").DisplayLayout.Bands[0]; }
        }

        [Fact]
        public void Load_BindsTheCountriesGroupedByTheirFirstCharacter_AndSetsTheIndentations()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");
            // The load picks FirstCharacter in the combo, and the countries group by their first letter.
            Assert.Equal("FirstCharacter", this.Find<UltraCombo>("cmbGroupByMode").Text);
            Assert.Equal(GroupByMode.FirstCharacter, this.Band.SortedColumns[0].GroupByMode);
            // 14 group rows, one per first letter, and they are all expanded after load, as
            // checked below.
            Assert.Equal(14, grid.Rows.Count);
            Assert.True(grid.Rows.IsGroupByRows);
            Assert.Equal("CountryName : A (2 items)", grid.Rows[0].Description);
            Assert.True(grid.Rows.All(r => r.IsGroupByRow && r.Expanded));
            Assert.Equal("Buenos Aires", grid.Rows[0].GetChild(ChildRow.First).Cells["Capital"].Text);
            Assert.Equal("CountryName", this.Band.SortedColumns[0].Key);
            Assert.True(this.Band.SortedColumns[0].IsGroupByColumn);
            // The combo has one row for each GroupByMode name.
            Assert.Equal(Enum.GetNames(typeof(GroupByMode)).Length, this.Find<UltraCombo>("cmbGroupByMode").Rows.Count);
            Assert.Equal(2, this.Band.IndentationGroupByRowExpansionIndicator);
            Assert.Equal("Indent Expansion Indicators: 2", this.Find<UltraLabel>("lblIndentExpansion").Text);
            // The group-by row track bar starts at 20, while the expansion indentation starts at
            // 2.
            Assert.Equal(20, this.Find<UltraTrackBar>("IndentGroupByRow").Value);
        }

        [Fact]
        public void ChoosingFirstCharacter_GroupsTheCountriesByTheirFirstLetter()
        {
            UltraCombo combo = this.Find<UltraCombo>("cmbGroupByMode");
            // ListObject holds the mode's name as a string, so the row is found by its text.
            combo.SelectedRow = combo.Rows.Single(row => (string)row.ListObject == "FirstCharacter");
            Assert.Equal(GroupByMode.FirstCharacter, this.Band.SortedColumns[0].GroupByMode);
            RowsCollection rows = this.Find<UltraGrid>("ultraGrid1").Rows;
            Assert.Equal(14, rows.Count);
            Assert.Equal("CountryName : N (3 items)", rows[10].Description);
            // Row 10 is the N group, and Names lists its countries in display order.
            Assert.Equal(new[] { "New Zealand", "Nigeria", "Norway" }, Names(rows[10]));
        }

        [Fact]
        public void DraggingAHeaderIntoTheGroupByBox_GroupsEachGroupByItToo_AndDraggingItsButtonOutUngroups()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");
            // Dragging the Continent header to (300, 5), inside the group-by box at the grid's
            // top, adds Continent as a second grouping level.
            Drag(grid, this.Band.Columns["Continent"].Header.GetUIElement().Rect, new System.Drawing.Point(300, 5));
            Assert.Equal(new[] { "CountryName", "Continent" }, this.Band.SortedColumns.Select(c => c.Key).ToArray());
            UltraGridRow inner = grid.Rows[0].GetChild(ChildRow.First);
            Assert.True(inner.IsGroupByRow);
            Assert.Equal("Continent : Oceania (1 item)", inner.Description);
            // Expanded is set so that the group's country rows can be reached.
            inner.Expanded = true;
            Assert.Equal("Australia", inner.GetChild(ChildRow.First).Cells["CountryName"].Text);
            // The box's buttons: CountryName, then Continent.
            int x = 6 + System.Windows.Forms.TextRenderer.MeasureText("CountryName", grid.Font).Width + 22 + 10;
            // Dropping near the grid's bottom, outside the box, removes Continent from the
            // grouping.
            Drag(grid, new System.Drawing.Rectangle(x, BoxMiddle(grid) - 1, 2, 2), new System.Drawing.Point(300, grid.Height - 5));
            Assert.Equal(new[] { "CountryName" }, this.Band.SortedColumns.Select(c => c.Key).ToArray());
            Assert.False(grid.Rows[0].GetChild(ChildRow.First).IsGroupByRow);
        }

        [Fact]
        public void ClickingTheGroupByButton_TurnsTheGroupsRound_AndTheIndicatorCollapsesAGroup()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");
            // A press and a one-pixel move on the CountryName button, ending on the same button,
            // acts as a click and reverses the sort, so the U group comes first.
            Drag(grid, new System.Drawing.Rectangle(10, BoxMiddle(grid) - 1, 2, 2), new System.Drawing.Point(11, BoxMiddle(grid)));
            Assert.Equal("CountryName : U (2 items)", grid.Rows[0].Description);
            Rectangle line = grid.Rows[0].GetUIElement().Rect;
            // The press is 5 pixels in from the group row's left edge, where its expansion
            // indicator is, and it collapses the group.
            Drag(grid, new Rectangle(line.X + 5, line.Y, 2, line.Height), new System.Drawing.Point(line.X + 6, line.Y + line.Height / 2));
            Assert.False(grid.Rows[0].Expanded);
        }

        /// <summary>The middle of the group-by box (two lines high) at the grid's top, where its buttons are.</summary>
        private static int BoxMiddle(UltraGrid grid)
        {
            // Depends only on the grid's font, so it moves if the font changes.
            return grid.Font.Height + 6;
        }

        private static string[] Names(UltraGridRow group)
        {
            // A group row's children are reached through its child bands and flattened in order.
            return group.ChildBands.Cast<UltraGridChildBand>().SelectMany(b => b.Rows.Cast<UltraGridRow>()).Select(r => r.Cells["CountryName"].Text).ToArray();
        }

        /// <summary>A left press in the middle of the bounds, a move to the point and a release there, as the mouse gives them.</summary>
        private static void Drag(UltraGrid grid, Rectangle from, System.Drawing.Point to)
        {
            System.Reflection.BindingFlags instance = System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic;
            // Integer division finds the centre: a 2×2 rectangle at (10, y) gives (11, y + 1).
            System.Drawing.Point start = new System.Drawing.Point(from.X + from.Width / 2, from.Y + from.Height / 2);
            typeof(Control).GetMethod("OnMouseDown", instance).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, start.X, start.Y, 0) });
            // The button stays down during the move, so the grid treats the gesture as a drag.
            typeof(Control).GetMethod("OnMouseMove", instance).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 0, to.X, to.Y, 0) });
            typeof(Control).GetMethod("OnMouseUp", instance).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, to.X, to.Y, 0) });
        }

        [Fact]
        public void ChoosingAMode_WithNothingSorted_ChangesNoColumn()
        {
            // With no sorted columns, there is no first sorted column for the mode to go to.
            this.Band.SortedColumns.Clear();
            GroupByMode before = this.Band.Columns["CountryName"].GroupByMode;
            UltraCombo combo = this.Find<UltraCombo>("cmbGroupByMode");
            combo.SelectedRow = combo.Rows.Single(row => (string)row.ListObject == "Year");
            // Choosing Year must then leave CountryName's GroupByMode as it was, without throwing.
            Assert.Equal(before, this.Band.Columns["CountryName"].GroupByMode);
        }

        [Fact]
        public void GroupByRowTrackBar_SetsTheBandIndentation()
        {
            this.Find<UltraTrackBar>("IndentGroupByRow").Value = 12;
            // The resolved indentation is checked, which is the value the band actually uses.
            Assert.Equal(12, this.Band.IndentationGroupByRowResolved);
            Assert.Equal("Indent GroupBy Row: 12", this.Find<UltraLabel>("lblIndentGroupBy").Text);
        }

        [Fact]
        public void ExpansionTrackBar_SetsTheIndicatorIndentation()
        {
            this.Find<UltraTrackBar>("IndentGroupByRowExpansion").Value = 8;
            Assert.Equal(8, this.Band.IndentationGroupByRowExpansionIndicator);
            Assert.Equal("Indent Expansion Indicators: 8", this.Find<UltraLabel>("lblIndentExpansion").Text);
        }
    
        /// <summary>
        /// The C# Sample Code button shows its image and opens the code viewer on the part's own GroupByBreak.cs (the samples folder
        /// given as the installed one); the viewer's Copy to Clipboard lies inside its window and copies that code.
        /// </summary>
        [Fact]
        public void SampleCodeButton_OpensTheViewerOnThePartsOwnFile_AndCopiesIt()
        {
            // A verbatim key under HKEY_CLASSES_ROOT that gives the samples folder; it is written
            // before the click and deleted in finally.
            const string key = @"Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory";
            // Three levels up from the test assembly's folder, then into Samples.
            string samples = System.IO.Path.GetFullPath(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "Samples"));
            // CreateSubKey also opens a key that already exists, so a rerun succeeds; SetValue
            // with a null name sets the key's default value.
            using (Microsoft.Win32.RegistryKey k = Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(key))
                k.SetValue(null, samples);
            Infragistics.Extension.CodeViewer viewer = null;
            try
            {
                UltraButton cs = this.Find<UltraButton>("btnCSCode");
                Bitmap image = (Bitmap)cs.Appearance.ImageBackground;
                // The button image must have at least one pixel on its middle row that is not
                // fully transparent.
                Assert.True(Enumerable.Range(0, image.Width).Any(x => image.GetPixel(x, image.Height / 2).A > 0));
                cs.PerformClick();
                // The click opens the viewer without blocking, so it shows up among the open
                // forms; Single fails unless exactly one viewer is open.
                viewer = Application.OpenForms.OfType<Infragistics.Extension.CodeViewer>().Single();
                Application.DoEvents();
                // The source file sits beside the Samples folder, under 293_GroupByBreak/src.
                string[] lines = System.IO.File.ReadAllLines(System.IO.Path.Combine(samples, "..", "293_GroupByBreak", "src", "GroupByBreak.cs"));
                Assert.Equal(lines.Length.ToString(), viewer.lblCodeCount.Text);
                // The button lies inside the window, not under the code's browser.
                Button copy = (Button)viewer.Controls.Find("btnCopyClipboard", true).Single();
                // The button, the window and the browser are all compared in screen coordinates.
                Rectangle onScreen = copy.RectangleToScreen(copy.ClientRectangle);
                Assert.True(viewer.RectangleToScreen(viewer.ClientRectangle).Contains(onScreen), onScreen.ToString());
                WebBrowser browser = viewer.Controls.Find("MainPanel", true).Single().Controls[0].Controls.OfType<WebBrowser>().Single();
                Assert.False(browser.RectangleToScreen(browser.ClientRectangle).IntersectsWith(onScreen));
                // Cleared first, so the check cannot pass on text left on the clipboard earlier.
                Clipboard.Clear();
                copy.PerformClick();
                // Line endings are normalised to \n before comparing, and the copied text must end
                // with exactly one trailing newline.
                Assert.Equal(string.Join("\n", lines) + "\n", Clipboard.GetText().Replace("\r\n", "\n"));
            }
            finally
            {
                if (viewer != null)
                    viewer.Close();
                // The false argument means no exception is thrown if the key is already gone.
                Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(key, false);
            }
        }

        // Grouped by the countries' first character, a click on the Continent header orders the rows inside each group by continent.
        [Fact]
        public void ContinentHeaderClick_SortsTheRowsInsideEachFirstCharacterGroup()
        {
            UltraGrid grid = (UltraGrid)this.form.Controls.Find("ultraGrid1", true).Single();
            Rectangle header = grid.DisplayLayout.Bands[0].Columns["Continent"].Header.GetUIElement().Rect;
            foreach (string name in new[] { "OnMouseDown", "OnMouseUp" })
                typeof(Control).GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.X + 5, header.Y + 5, 0) });
            // Continent is added after the group-by column, so it orders rows inside each letter
            // group.
            Assert.Equal(new[] { "CountryName", "Continent" }, grid.DisplayLayout.Bands[0].SortedColumns.Select(c => c.Key));
            Assert.Equal("CountryName : C (2 items)", grid.Rows[2].Description);
            // In the C group, China comes before Canada, so the rows follow continent rather than
            // name.
            Assert.Equal(new[] { "China", "Canada" }, grid.Rows[2].ChildBands[0].Rows.Select(r => r.Cells["CountryName"].Text));
        }
    }
}
