using System;
using System.Linq;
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
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGridBand Band
        {
            get { return this.Find<UltraGrid>("ultraGrid1").DisplayLayout.Bands[0]; }
        }

        [Fact]
        public void Load_BindsTheCountriesGroupedByName_AndSetsTheIndentations()
        {
            Assert.Equal(22, this.Find<UltraGrid>("ultraGrid1").Rows.Count);
            Assert.Equal("CountryName", this.Band.SortedColumns[0].Key);
            Assert.True(this.Band.SortedColumns[0].IsGroupByColumn);
            Assert.Equal(Enum.GetNames(typeof(GroupByMode)).Length, this.Find<UltraCombo>("cmbGroupByMode").Rows.Count);
            Assert.Equal(2, this.Band.IndentationGroupByRowExpansionIndicator);
            Assert.Equal("Indent Expansion Indicators: 2", this.Find<UltraLabel>("lblIndentExpansion").Text);
            Assert.Equal(20, this.Find<UltraTrackBar>("IndentGroupByRow").Value);
        }

        [Fact]
        public void ChoosingAMode_SetsItOnTheGroupedColumn()
        {
            UltraCombo combo = this.Find<UltraCombo>("cmbGroupByMode");
            combo.SelectedRow = combo.Rows.Single(row => (string)row.ListObject == "FirstCharacter");
            Assert.Equal(GroupByMode.FirstCharacter, this.Band.SortedColumns[0].GroupByMode);
        }

        [Fact]
        public void ChoosingAMode_WithNothingSorted_ChangesNoColumn()
        {
            this.Band.SortedColumns.Clear();
            UltraCombo combo = this.Find<UltraCombo>("cmbGroupByMode");
            combo.SelectedRow = combo.Rows.Single(row => (string)row.ListObject == "Year");
            Assert.Equal(GroupByMode.Default, this.Band.Columns["CountryName"].GroupByMode);
        }

        [Fact]
        public void GroupByRowTrackBar_SetsTheBandIndentation()
        {
            this.Find<UltraTrackBar>("IndentGroupByRow").Value = 12;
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
    }
}
