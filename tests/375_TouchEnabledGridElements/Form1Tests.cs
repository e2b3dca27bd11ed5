/*
 * Each test gets a fresh Form1: the constructor shows it, and Dispose closes it, because xUnit
 * builds a new instance of the class per test and disposes it afterwards. The assembly attribute
 * stops the tests from running in parallel. The tests flip the form's check boxes or set its combo
 * indices, then read the grid's layout, override settings or drawn elements. This checks what the
 * form's handlers write into the grid. Several tests toggle twice to show that a box alternates
 * between two settings, and others measure pixels or element heights.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledGridElements.Tests
{
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// The field initializer creates the form before the constructor shows it.
        /// </summary>
        private readonly Form1 form = new Form1();

        public Form1Tests()
        {
            this.form.Show();
            // DoEvents runs the messages queued by Show, so the grid is laid out before a test
            // reads its elements.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// Searches the whole control tree. Single throws if the name matches no control or more
        /// than one, and the cast throws if the control found is not a T.
        /// </summary>
        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        /// <summary>
        /// Flips the box instead of setting it, so the outcome depends on the box's current state.
        /// The change to Checked is what the form's handlers react to.
        /// </summary>
        private void Toggle(string name)
        {
            UltraCheckEditor check = this.Find<UltraCheckEditor>(name);
            check.Checked = !check.Checked;
        }

        [Fact]
        public void Load_BindsTheComputersAndAppliesTheInitialChoices()
        {
            Assert.Equal(5, this.Grid.Rows.Count);
            Assert.Equal(CardStyle.MergedLabels, this.Grid.DisplayLayout.Bands[0].CardSettings.Style);
            Assert.Equal(FixedRowIndicator.Default, this.Grid.DisplayLayout.Override.FixedRowIndicator);
            // Enum.GetValues returns the values in order of their numbers, so index 3 is the
            // fourth-smallest AllowRowSummaries value, whatever its name.
            Assert.Equal((AllowRowSummaries)Enum.GetValues(typeof(AllowRowSummaries)).GetValue(3),
                this.Grid.DisplayLayout.Override.AllowRowSummaries);
        }

        [Fact]
        public void RowFiltering_SwitchesOnThenOff()
        {
            this.Toggle("chkRowFiltering");
            Assert.Equal(DefaultableBoolean.True, this.Grid.DisplayLayout.Override.AllowRowFiltering);
            this.Toggle("chkRowFiltering");
            Assert.Equal(DefaultableBoolean.False, this.Grid.DisplayLayout.Override.AllowRowFiltering);
        }

        [Fact]
        public void FixedHeader_FlipsUseFixedHeaders()
        {
            bool before = this.Grid.DisplayLayout.UseFixedHeaders;
            this.Toggle("chkEnableFixedHeader");
            Assert.Equal(!before, this.Grid.DisplayLayout.UseFixedHeaders);
        }

        [Fact]
        public void RowSelectors_AlternateBetweenDefaultAndFalseOnBandZero()
        {
            DefaultableBoolean before = this.Grid.DisplayLayout.Bands[0].Override.RowSelectors;
            this.Toggle("chkEnableRowSelectors");
            DefaultableBoolean after = this.Grid.DisplayLayout.Bands[0].Override.RowSelectors;
            // A start of Default expects False and then Default; any other start expects Default
            // and then False. A start of True therefore does not come back to True.
            Assert.Equal(before != DefaultableBoolean.Default ? DefaultableBoolean.Default : DefaultableBoolean.False, after);
            this.Toggle("chkEnableRowSelectors");
            Assert.Equal(before == DefaultableBoolean.Default ? DefaultableBoolean.Default : DefaultableBoolean.False,
                this.Grid.DisplayLayout.Bands[0].Override.RowSelectors);
        }

        [Fact]
        public void RowSelectors_ShowWhileTheBoxIsTicked()
        {
            UIElement grid = this.Grid.DisplayLayout.UIElement;
            Assert.True(this.Find<UltraCheckEditor>("chkEnableRowSelectors").Checked);
            Assert.NotNull(grid.GetDescendant(typeof(RowSelectorUIElement)));
            this.Toggle("chkEnableRowSelectors");
            // Pumping messages lets the grid repaint, so the element tree searched next reflects
            // the toggle.
            Application.DoEvents();
            Assert.Null(grid.GetDescendant(typeof(RowSelectorUIElement)));
            this.Toggle("chkEnableRowSelectors");
            Application.DoEvents();
            Assert.NotNull(grid.GetDescendant(typeof(RowSelectorUIElement)));
        }

        /// <summary>The white pixels of the grid's drawing in the left end of a column header (a check box's inside there).</summary>
        private int WhitePixelsAtHeaderLeft(UltraGridColumn column)
        {
            // Scans 18 columns, from 2 to 19 pixels right of the header's left edge, with a
            // 2-pixel margin at top and bottom. A 24-pixel-high header gives 18 × 20 = 360 pixels.
            // A brightness above 0.97 counts as white.
            System.Drawing.Rectangle header = column.Header.GetUIElement().Rect;
            using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(this.Grid.Width, this.Grid.Height))
            {
                // Header rectangle coordinates are used directly as bitmap coordinates.
                this.Grid.DrawToBitmap(bitmap, new System.Drawing.Rectangle(System.Drawing.Point.Empty, this.Grid.Size));
                int white = 0;
                for (int x = header.X + 2; x < header.X + 20; x++)
                    for (int y = header.Y + 2; y < header.Bottom - 2; y++)
                        if (bitmap.GetPixel(x, y).GetBrightness() > 0.97f)
                            white++;
                return white;
            }
        }

        [Fact]
        public void HeaderCheckBox_DrawsACheckBoxInEachColumnHeader()
        {
            UltraGridColumn computer = this.Grid.DisplayLayout.Bands[0].Columns["Computer"];
            int before = this.WhitePixelsAtHeaderLeft(computer);
            this.Toggle("chkEnableHeaderCheckBox");
            // At least 51 more white pixels than before counts as a drawn check box, so a slight
            // change in shading alone does not pass.
            Assert.True(this.WhitePixelsAtHeaderLeft(computer) > before + 50);
        }

        [Fact]
        public void HeaderCheckBox_ShowsAlwaysThenDefault()
        {
            this.Toggle("chkEnableHeaderCheckBox");
            Assert.Equal(HeaderCheckBoxVisibility.Always, this.Grid.DisplayLayout.Override.HeaderCheckBoxVisibility);
            this.Toggle("chkEnableHeaderCheckBox");
            Assert.Equal(HeaderCheckBoxVisibility.Default, this.Grid.DisplayLayout.Override.HeaderCheckBoxVisibility);
        }

        [Fact]
        public void FilterOperator_UsesTheFilterRow()
        {
            this.Toggle("chkEnableFilterOperator");
            Assert.Equal(FilterUIType.FilterRow, this.Grid.DisplayLayout.Override.FilterUIType);
        }

        [Fact]
        public void ColumnChooser_PutsTheChooserButtonInTheRowSelectorHeader()
        {
            this.Toggle("chkEnableColumnChooser");
            Assert.Equal(RowSelectorHeaderStyle.ColumnChooserButton, this.Grid.DisplayLayout.Override.RowSelectorHeaderStyle);
        }

        [Fact]
        public void ColumnSwapping_AllowsSwappingWithinGroup()
        {
            this.Toggle("chkEnableColumnSwapping");
            Assert.Equal(AllowColSwapping.WithinGroup, this.Grid.DisplayLayout.Override.AllowColSwapping);
        }

        [Fact]
        public void ExpansionIndicator_AlternatesAlwaysAndNever()
        {
            this.Toggle("chkExpansionIndicator");
            Assert.Equal(ShowExpansionIndicator.Always, this.Grid.DisplayLayout.Override.ExpansionIndicator);
            this.Toggle("chkExpansionIndicator");
            Assert.Equal(ShowExpansionIndicator.Never, this.Grid.DisplayLayout.Override.ExpansionIndicator);
        }

        [Fact]
        public void RowEditTemplate_ShowsTheRowSelectorImage()
        {
            this.Toggle("chkRowSelectorEditTemplate");
            Assert.Equal(RowEditTemplateUIType.RowSelectorImage, this.Grid.DisplayLayout.Override.RowEditTemplateUIType);
            this.Toggle("chkRowSelectorEditTemplate");
            Assert.Equal(RowEditTemplateUIType.None, this.Grid.DisplayLayout.Override.RowEditTemplateUIType);
        }

        [Fact]
        public void SwitchToCardView_ShowsBandZeroAsCards()
        {
            bool before = this.Grid.DisplayLayout.Bands[0].CardView;
            // The row height in grid view is taken as one line before the switch, and the expected
            // card height is built from it. For example, a 20-pixel row gives 6 × 20 + 2 = 122.
            int line = this.Grid.Rows[0].GetUIElement().Rect.Height;
            this.Toggle("chkSwitchToCardView");
            Assert.Equal(!before, this.Grid.DisplayLayout.Bands[0].CardView);
            // Each computer's card: its caption, then a line a column.
            Assert.Equal(6 * line + 2, this.Grid.Rows[0].GetUIElement().Rect.Height);
        }

        [Fact]
        public void FixedRowIndicatorCombo_SetsTheIndicatorOfTheChosenIndex()
        {
            this.Find<UltraComboEditor>("cmbFixedRowIndicator").SelectedIndex = 1;
            // The cast expects the form to use the combo index as the enum's number.
            Assert.Equal((FixedRowIndicator)1, this.Grid.DisplayLayout.Override.FixedRowIndicator);
        }

        [Fact]
        public void FixedRowIndicatorCombo_WithNothingSelected_LeavesTheGridAlone()
        {
            this.Find<UltraComboEditor>("cmbFixedRowIndicator").SelectedIndex = 1;
            // Index -1 clears the selection, and the earlier choice is expected to stay.
            this.Find<UltraComboEditor>("cmbFixedRowIndicator").SelectedIndex = -1;
            Assert.Equal((FixedRowIndicator)1, this.Grid.DisplayLayout.Override.FixedRowIndicator);
        }

        [Fact]
        public void CardStyleCombo_SetsTheCardStyle()
        {
            this.Find<UltraComboEditor>("cmbSelectCardViewStyle").SelectedIndex = (int)CardStyle.Compressed;
            Assert.Equal(CardStyle.Compressed, this.Grid.DisplayLayout.Bands[0].CardSettings.Style);
        }

        [Fact]
        public void SummaryCombo_SetsAllowRowSummaries()
        {
            this.Find<UltraComboEditor>("cmbEnableSummary").SelectedIndex = 1;
            Assert.Equal((AllowRowSummaries)1, this.Grid.DisplayLayout.Override.AllowRowSummaries);
        }

        [Fact]
        public void EasyTouchButton_MakesTheGridRowsAndTheOptionsSmaller_ThenLargerAgain()
        {
            UltraButton button = this.Find<UltraButton>("btnEasyTouch");
            Control combo = this.Find<UltraComboEditor>("cmbEnableSummary");
            // The lambda reads the element again on each call, so each assertion sees the current
            // layout.
            Func<int> row = () => this.Grid.Rows[0].GetUIElement().Rect.Height;
            int rowHeight = row(), comboHeight = combo.Height;
            // PerformClick raises Click as a user's click would. The second click must restore
            // both heights exactly.
            button.PerformClick();
            Assert.True(row() < rowHeight);
            Assert.True(combo.Height < comboHeight);
            button.PerformClick();
            Assert.Equal(rowHeight, row());
            Assert.Equal(comboHeight, combo.Height);
        }

        [Fact]
        public void EasyTouchButton_TogglesTouchAndNamesTheNextAction()
        {
            UltraButton button = this.Find<UltraButton>("btnEasyTouch");
            button.PerformClick();
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.Equal("Disable Touch", button.Text);
        }
    }
}
