/*
 * Checks that the sample grid regroups its country rows when they are sorted descending, first by
 * the starting FirstCharacter mode and then by whole values chosen in the GroupByMode combo. The
 * constructor shows the form from the test assembly's folder so that its relative data path
 * resolves. Dispose closes the form and restores the previous working directory, so each test
 * starts from a newly loaded form.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;
using SampleForm = GroupByBreak.GroupByBreak;

namespace GroupByBreakTests
{
    /// <summary>A GroupByMode picked in the combo sorts the rows again by its values (the form reads ..\Data\CountryData.xml beside the assembly).</summary>
    public class GroupByModeTests : IDisposable
    {
        /// <summary>
        /// Saved before the constructor changes it, so that Dispose can put it back for whatever
        /// runs next.
        /// </summary>
        private readonly string oldDirectory = Environment.CurrentDirectory;
        private readonly SampleForm form;

        public GroupByModeTests()
        {
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            this.form = new SampleForm();
            this.form.Show();
            // Lets the form handle the messages that Show queued before the grid is read.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
            Environment.CurrentDirectory = this.oldDirectory;
        }

        [Fact]
        public void ValuePickedAfterFirstCharacter_GroupsInTheDescendingOrderOfTheNames()
        {
            UltraGrid grid = (UltraGrid)this.form.Controls.Find("ultraGrid1", true).Single();
            UltraCombo combo = (UltraCombo)this.form.Controls.Find("cmbGroupByMode", true).Single();
            // The first sorted column of band 0 is the grouped column, and the group descriptions
            // asserted below show it is CountryName.
            UltraGridColumn country = grid.DisplayLayout.Bands[0].SortedColumns[0];
            country.SortIndicator = SortIndicator.Descending;
            Assert.Equal("CountryName : U (2 items)", grid.Rows[0].Description);
            // Picks the combo row whose first cell reads Value; First throws if no row does.
            combo.SelectedRow = combo.Rows.Cast<UltraGridRow>().First(r => r.Cells[0].Text == "Value");
            Assert.Equal(GroupByMode.Value, country.GroupByMode);
            // Grouped by whole value and sorted descending, United States comes ahead of United
            // Kingdom, so each forms its own one-item group.
            Assert.Equal("CountryName : United States (1 item)", grid.Rows[0].Description);
            Assert.Equal("CountryName : United Kingdom (1 item)", grid.Rows[1].Description);
        }

        // Grouped by FirstCharacter and sorted descending, the rows inside a group follow the descending order of their full names.
        [Fact]
        public void DescendingFirstCharacterGroups_ListTheirRowsDescending()
        {
            UltraGrid grid = (UltraGrid)this.form.Controls.Find("ultraGrid1", true).Single();
            UltraGridColumn country = grid.DisplayLayout.Bands[0].SortedColumns[0];
            Assert.Equal(GroupByMode.FirstCharacter, country.GroupByMode);
            country.SortIndicator = SortIndicator.Descending;
            Assert.Equal("CountryName : U (2 items)", grid.Rows[0].Description);
            UltraGridRow first = grid.Rows[0].GetChild(ChildRow.First);
            Assert.Equal("United States", first.Cells["CountryName"].Text);
            Assert.Equal("United Kingdom", first.GetSibling(SiblingRow.Next).Cells["CountryName"].Text);
        }
    }
}
