using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CardView.Tests
{
    public class CardViewTests : IDisposable
    {
        private readonly CardView form = new CardView();

        public CardViewTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        [Fact]
        public void Load_ShowsCategoriesAsCards_WithTheirProductsExpanded()
        {
            Assert.Equal(8, this.Grid.Rows.Count);
            Assert.True(this.Grid.Rows[0].Expanded);
            Assert.True(this.Grid.DisplayLayout.Bands[0].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[1].CardView);
            Assert.Equal(13, this.Find<UltraComboEditor>("cmbCardStyle").Items.Count);
            Assert.Equal(CardStyle.MergedLabels, this.Grid.DisplayLayout.Bands[0].CardSettings.Style);
        }

        [Fact]
        public void CardStyleCombo_AppliesThePresetToTheCardBand()
        {
            this.Find<UltraComboEditor>("cmbCardStyle").SelectedIndex = 2;

            UltraGridBand band = this.Grid.DisplayLayout.Bands[0];
            Assert.Equal(10, band.Override.CardSpacing);
            Assert.Equal(UIElementBorderStyle.RaisedSoft, band.Override.BorderStyleRow);
            Assert.Equal(Color.WhiteSmoke, band.Override.CellAppearance.BackColor);
            Assert.Equal(95, band.CardSettings.LabelWidth);

            this.Find<UltraComboEditor>("cmbCardStyle").SelectedIndex = 0;
            Assert.Equal(0, band.Override.CardSpacing);
            Assert.Equal(Color.Empty, band.Override.CellAppearance.BackColor);
            Assert.Equal(140, band.CardSettings.Width);
        }

        [Fact]
        public void CardSettingsCombo_SetsTheLabelStyleOfTheCardBand()
        {
            this.Find<UltraComboEditor>("cmbCardSettings").SelectedIndex = 3;
            Assert.Equal(CardStyle.VariableHeight, this.Grid.DisplayLayout.Bands[0].CardSettings.Style);
        }

        [Fact]
        public void BandCheckBoxes_MoveTheCardViewToTheOtherBand()
        {
            this.Find<UltraCheckEditor>("chkBand1").Checked = true;

            Assert.False(this.Find<UltraCheckEditor>("chkBand0").Checked);
            Assert.True(this.Grid.DisplayLayout.Bands[1].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[0].CardView);

            this.Find<UltraComboEditor>("cmbCardSettings").SelectedIndex = 0;
            Assert.Equal(CardStyle.Compressed, this.Grid.DisplayLayout.Bands[1].CardSettings.Style);

            this.Find<UltraCheckEditor>("chkBand0").Checked = true;
            Assert.True(this.Grid.DisplayLayout.Bands[0].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[1].CardView);
        }

        [Fact]
        public void CardScrollingCheckBox_TogglesTheCardScrollbars()
        {
            UltraGridBand band = this.Grid.DisplayLayout.Bands[0];
            Assert.Equal(CardScrollbars.None, band.CardSettings.CardScrollbars);
            this.Find<UltraCheckEditor>("chkCardScrolling").Checked = true;
            Assert.Equal(CardScrollbars.Automatic, band.CardSettings.CardScrollbars);
            this.Find<UltraCheckEditor>("chkCardScrolling").Checked = false;
            Assert.Equal(CardScrollbars.None, band.CardSettings.CardScrollbars);
        }

        [Fact]
        public void StyleLibraryCombo_AppliesTheSampleBrowserLibrary_AndNoneClearsIt()
        {
            UltraComboEditor combo = this.Find<UltraComboEditor>("cmbAppStyleLibrary");
            Assert.Equal("SampleBrowser", combo.SelectedItem.DisplayText);
            Assert.Equal("SampleBrowser", this.Grid.StyleLibraryName);

            combo.Value = "None";
            Assert.Equal(string.Empty, this.Grid.StyleLibraryName);
        }
    }

    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            CardView shown = null;
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<CardView>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            typeof(CardView).Assembly.GetType("CardView.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
