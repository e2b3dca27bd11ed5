/*
 * Checks the touch form's editors and grid against the check boxes, combos and buttons that drive
 * them. xUnit builds a new instance for each test, so the constructor shows a fresh TouchForm and
 * pumps its messages, and Dispose closes it. Find locates a control by name anywhere in the form,
 * Grid looks up ultraGrid1 again on every read, and Toggle flips a check box so its change handler
 * runs from either state. WhitePixelsAtHeaderLeft renders the grid to a bitmap and counts
 * near-white pixels, which lets one test see a drawn check box.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinMaskedEdit;
using Xunit;
using ButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledEditorsAndGridElements.CS.Tests
{
    public class TouchFormTests : IDisposable
    {
        private readonly TouchForm form = new TouchForm();

        public TouchFormTests()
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
            // Controls.Find with true searches child controls at every depth, and Single throws
            // when the name is missing or appears more than once.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        private void Toggle(string name)
        {
            UltraCheckEditor check = this.Find<UltraCheckEditor>(name);
            // Flipping rather than setting true means two calls bring the box back to where it
            // started.
            check.Checked = !check.Checked;
        }

        [Fact]
        public void Load_BindsTheTestDataAndSetsTheGridsStartingOptions()
        {
            // The nine test data items fill both the combo and the grid; the combo starts on its
            // second item, and the grid's second row is Apple.
            Assert.Equal(9, this.Find<UltraComboEditor>("ultraComboEditor").Items.Count);
            Assert.Equal(1, this.Find<UltraComboEditor>("ultraComboEditor").SelectedIndex);
            Assert.Equal(9, this.Grid.Rows.Count);
            Assert.Equal("Apple", this.Grid.Rows[1].Cells["Computer"].Value);
            UltraGridLayout layout = this.Grid.DisplayLayout;
            Assert.Equal(CardStyle.MergedLabels, layout.Bands[0].CardSettings.Style);
            Assert.Equal(FixedRowIndicator.None, layout.Override.FixedRowIndicator);
            Assert.Equal(AllowRowSummaries.BasedOnDataType, layout.Override.AllowRowSummaries);
            // The plain check box draws through a RemoveFocusRectangle draw filter.
            Assert.IsType<RemoveFocusRectangle>(this.Find<UltraCheckEditor>("ultraCheckEditor").DrawFilter);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndItsText()
        {
            UltraButton button = this.Find<UltraButton>("btnEnableTouch");
            UltraTouchProvider provider = (UltraTouchProvider)typeof(TouchForm).GetField("ultraTouchProvider1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
            bool enabled = provider.Enabled;
            button.PerformClick();
            Assert.Equal(!enabled, provider.Enabled);
            // The button text names the action a click would now take: once touch has been turned
            // off it reads Enable Touch.
            Assert.Equal(enabled ? "Enable Touch" : "Disable Touch", button.Text);
            button.PerformClick();
            Assert.Equal(enabled, provider.Enabled);
        }

        [Fact]
        public void EnableTouchButton_MakesTheEditorsTabsAndGridRowsSmaller_ThenLargerAgain()
        {
            UltraButton button = this.Find<UltraButton>("btnEnableTouch");
            Control editor = this.Find<UltraCurrencyEditor>("ultraCurrencyEditor");
            Control page = this.Find<Control>("ultraTabPageControl1");
            // Row height is read from the row's UI element on every call, so it reflects the
            // layout after each click.
            Func<int> row = () => this.Grid.Rows[0].GetUIElement().Rect.Height;
            int editorHeight = editor.Height, pageTop = page.Top, rowHeight = row();
            // The first click makes the editor height, the tab page's top and the row height all
            // smaller. The second click restores each one exactly, so these sizes depend only on
            // the provider's state.
            button.PerformClick();
            Assert.True(editor.Height < editorHeight);
            Assert.True(page.Top < pageTop);
            Assert.True(row() < rowHeight);
            button.PerformClick();
            Assert.Equal(editorHeight, editor.Height);
            Assert.Equal(pageTop, page.Top);
            Assert.Equal(rowHeight, row());
        }

        [Fact]
        public void AddButtons_AddsALeftAndRightButtonToTheEditors_ThenRemovesThem()
        {
            this.Toggle("ultraCheckEditor_AddButtonRightLeft");
            Assert.Single(this.Find<UltraTextEditor>("ultraTextEditor").ButtonsLeft);
            Assert.Single(this.Find<UltraTextEditor>("ultraTextEditor").ButtonsRight);
            Assert.Single(this.Find<UltraCombo>("ultraCombo").ButtonsRight);
            Assert.Single(this.Find<UltraMaskedEdit>("ultraMaskedEdit").ButtonsLeft);
            UltraTextEditor text = this.Find<UltraTextEditor>("ultraTextEditor");
            // With buttons added, the text editor holds two Button children, and its first
            // character must start right of the left button so no text is drawn under it.
            var shown = text.Controls.OfType<Button>().OrderBy(b => b.Left).ToList();
            Assert.Equal(2, shown.Count);
            Assert.True(text.GetPositionFromCharIndex(0).X >= shown[0].Right);
            this.Toggle("ultraCheckEditor_AddButtonRightLeft");
            // After the second flip the button collections are empty and no Button child is left
            // in the text editor.
            Assert.Empty(this.Find<UltraTextEditor>("ultraTextEditor").ButtonsLeft);
            Assert.Empty(this.Find<UltraMaskedEdit>("ultraMaskedEdit").ButtonsRight);
            Assert.Empty(text.Controls.OfType<Button>());
        }

        [Fact]
        public void AddSpinButtons_FlipsTheSpinButtonStyles()
        {
            UltraNumericEditor numeric = this.Find<UltraNumericEditor>("ultraNumericEditor");
            UltraMaskedEdit masked = this.Find<UltraMaskedEdit>("ultraMaskedEdit");
            ButtonDisplayStyle numericBefore = numeric.SpinButtonDisplayStyle;
            SpinButtonDisplayStyle maskedBefore = masked.SpinButtonDisplayStyle;
            this.Toggle("ultraCheckEditor_AddSpinButton");
            // The numeric editor swaps between Always and OnMouseEnter: it becomes Always if it
            // did not start there, and OnMouseEnter otherwise.
            Assert.Equal(numericBefore != ButtonDisplayStyle.Always ? ButtonDisplayStyle.Always : ButtonDisplayStyle.OnMouseEnter, numeric.SpinButtonDisplayStyle);
            Assert.NotEqual(maskedBefore, masked.SpinButtonDisplayStyle);
            this.Toggle("ultraCheckEditor_AddSpinButton");
            // After the second flip the masked edit is back to None if it started there, and on
            // OnRight otherwise.
            Assert.Equal(maskedBefore == SpinButtonDisplayStyle.None ? SpinButtonDisplayStyle.None : SpinButtonDisplayStyle.OnRight, masked.SpinButtonDisplayStyle);
        }

        [Fact]
        public void MaskedEditAsUInteger_TakesTypedDigitsOnly()
        {
            UltraMaskedEdit masked = this.Find<UltraMaskedEdit>("ultraMaskedEdit");
            // Each character reaches the box as the keyboard sends it (WM_CHAR); the box puts in what isn't refused.
            MethodInfo wndProc = typeof(TextBox).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic);
            foreach (char c in "12a-b7")
                wndProc.Invoke(masked, new object[] { Message.Create(masked.Handle, 0x102, (IntPtr)c, IntPtr.Zero) });
            Assert.Equal("127", masked.Text);
            Assert.Equal(127u, masked.Value);
        }

        [Fact]
        public void OptionSet_ColoursItsLabelRedOrBlue()
        {
            UltraOptionSet options = this.Find<UltraOptionSet>("ultraOptionSet");
            UltraLabel label = this.Find<UltraLabel>("ultraLabel_UltraOptionSet");
            // CheckedIndex 0 colours the label red and CheckedIndex 1 colours it blue.
            options.CheckedIndex = 0;
            Assert.Equal(Color.Red, label.ForeColor);
            options.CheckedIndex = 1;
            Assert.Equal(Color.Blue, label.ForeColor);
        }

        [Fact]
        public void FontNameEditor_SetsItsLabelsFont()
        {
            UltraFontNameEditor fonts = this.Find<UltraFontNameEditor>("ultraFontNameEditor");
            // The last font in the list is chosen, and its DataValue is the name the label's
            // FontData must then carry.
            string name = fonts.Items[fonts.Items.Count - 1].DataValue.ToString();
            fonts.Value = name;
            Assert.Equal(name, this.Find<UltraLabel>("ultraLabel_UltraFontNameEditor").Appearance.FontData.Name);
        }

        [Fact]
        public void GridCheckBoxes_ToggleTheirGridFeatures()
        {
            UltraGridLayout layout = this.Grid.DisplayLayout;
            // Row filtering flips between True and False, row selectors between False and Default,
            // the column chooser between ColumnChooserButton and Default, the expansion indicator
            // between Always and Never, and the edit template between RowSelector and None. Fixed
            // headers and card view are checked only as a flip of their starting value.
            this.Toggle("ultraCheckEditor_RowFiltering");
            Assert.Equal(DefaultableBoolean.True, layout.Override.AllowRowFiltering);
            this.Toggle("ultraCheckEditor_RowFiltering");
            Assert.Equal(DefaultableBoolean.False, layout.Override.AllowRowFiltering);
            bool fixedHeaders = layout.UseFixedHeaders;
            this.Toggle("ultraCheckEditor_EnableFixedHeader");
            Assert.Equal(!fixedHeaders, layout.UseFixedHeaders);
            this.Toggle("ultraCheckEditor_EnableRowSelectors");
            Assert.Equal(DefaultableBoolean.False, layout.Bands[0].Override.RowSelectors);
            this.Toggle("ultraCheckEditor_EnableRowSelectors");
            Assert.Equal(DefaultableBoolean.Default, layout.Bands[0].Override.RowSelectors);
            // Header check box, filter operator and column swapping are each ticked once and left
            // that way; the form is closed after the test, so none of this carries over.
            this.Toggle("ultraCheckEditor_EnableHeaderCheckBox");
            Assert.Equal(HeaderCheckBoxVisibility.Always, layout.Override.HeaderCheckBoxVisibility);
            this.Toggle("ultraCheckEditor_EnableFilterOperator");
            Assert.Equal(FilterUIType.FilterRow, layout.Override.FilterUIType);
            this.Toggle("ultraCheckEditor_EnableColumnChooser");
            Assert.Equal(RowSelectorHeaderStyle.ColumnChooserButton, layout.Override.RowSelectorHeaderStyle);
            this.Toggle("ultraCheckEditor_EnableColumnChooser");
            Assert.Equal(RowSelectorHeaderStyle.Default, layout.Override.RowSelectorHeaderStyle);
            this.Toggle("ultraCheckEditor_EnableColumnSwapping");
            Assert.Equal(AllowColSwapping.WithinBand, layout.Override.AllowColSwapping);
            this.Toggle("ultraCheckEditor_ExpansionIndicator");
            Assert.Equal(ShowExpansionIndicator.Always, layout.Override.ExpansionIndicator);
            this.Toggle("ultraCheckEditor_ExpansionIndicator");
            Assert.Equal(ShowExpansionIndicator.Never, layout.Override.ExpansionIndicator);
            this.Toggle("ultraCheckEditor_RowSelectorEditTemplate");
            Assert.Equal(RowEditTemplateUIType.RowSelector, layout.Override.RowEditTemplateUIType);
            this.Toggle("ultraCheckEditor_RowSelectorEditTemplate");
            Assert.Equal(RowEditTemplateUIType.None, layout.Override.RowEditTemplateUIType);
            bool cardView = layout.Bands[0].CardView;
            this.Toggle("ultraCheckEditor_SwitchToCardView");
            Assert.Equal(!cardView, layout.Bands[0].CardView);
        }

        [Fact]
        public void GridCombos_SetCardStyleFixedRowIndicatorAndSummaries()
        {
            UltraGridLayout layout = this.Grid.DisplayLayout;
            // Index 3 of the card style combo is Compressed, index 2 of the fixed row indicator
            // combo is Button, and index 4 of the summary combo is SingleSummary.
            this.Find<UltraComboEditor>("ultraComboEditor_SelectCardViewStyle").SelectedIndex = 3;
            Assert.Equal(CardStyle.Compressed, layout.Bands[0].CardSettings.Style);
            this.Find<UltraComboEditor>("ultraComboEditor_FixedRowIndicator").SelectedIndex = 2;
            Assert.Equal(FixedRowIndicator.Button, layout.Override.FixedRowIndicator);
            this.Find<UltraComboEditor>("ultraComboEditor_EnableSummary").SelectedIndex = 4;
            Assert.Equal(AllowRowSummaries.SingleSummary, layout.Override.AllowRowSummaries);
        }

        [Fact]
        public void FixedRowIndicatorCombo_WithNothingSelected_LeavesTheGridAlone()
        {
            // Index -1 clears the selection, and the grid keeps its starting None.
            this.Find<UltraComboEditor>("ultraComboEditor_FixedRowIndicator").SelectedIndex = -1;
            Assert.Equal(FixedRowIndicator.None, this.Grid.DisplayLayout.Override.FixedRowIndicator);
        }

        /// <summary>The white pixels of the grid's drawing in the left end of a column header (a check box's inside there).</summary>
        private int WhitePixelsAtHeaderLeft(UltraGridColumn column)
        {
            // The sampled band runs from 2 to 19 pixels right of the header's left edge and keeps
            // 2 pixels clear at top and bottom, so the header's border is not counted.
            Rectangle header = column.Header.GetUIElement().Rect;
            using (Bitmap bitmap = new Bitmap(this.Grid.Width, this.Grid.Height))
            {
                // The grid is rendered at its own size from (0, 0), and the header's Rect is used
                // directly as coordinates in that bitmap.
                this.Grid.DrawToBitmap(bitmap, new Rectangle(Point.Empty, this.Grid.Size));
                // A pixel counts as white when its HSB brightness is above 0.97, so near-white
                // smoothed pixels count too.
                int white = 0;
                for (int x = header.X + 2; x < header.X + 20; x++)
                    for (int y = header.Y + 2; y < header.Bottom - 2; y++)
                        if (bitmap.GetPixel(x, y).GetBrightness() > 0.97f)
                            white++;
                return white;
            }
        }

        [Fact]
        public void RowSelectorsAndHeaderCheckBoxes_ShowOnTheGridAsTheirBoxesAreTicked()
        {
            // The grid sits on the second tab, and DoEvents lets it lay out and build its UI
            // elements after the switch.
            this.Find<Infragistics.Win.UltraWinTabControl.UltraTabControl>("ultraTabControl1").SelectedTab = this.Find<Infragistics.Win.UltraWinTabControl.UltraTabControl>("ultraTabControl1").Tabs[1];
            Application.DoEvents();
            UIElement grid = this.Grid.DisplayLayout.UIElement;
            // Row Selectors starts ticked, and the rows show their selectors; unticked they go, ticked again they come back.
            Assert.NotNull(grid.GetDescendant(typeof(RowSelectorUIElement)));
            // DoEvents after each toggle lets the grid rebuild its elements before they are
            // searched.
            this.Toggle("ultraCheckEditor_EnableRowSelectors");
            Application.DoEvents();
            Assert.Null(grid.GetDescendant(typeof(RowSelectorUIElement)));
            this.Toggle("ultraCheckEditor_EnableRowSelectors");
            Application.DoEvents();
            Assert.NotNull(grid.GetDescendant(typeof(RowSelectorUIElement)));
            // Header Check Box ticked draws a check box at the left of each column header.
            UltraGridColumn computer = this.Grid.DisplayLayout.Bands[0].Columns["Computer"];
            int before = this.WhitePixelsAtHeaderLeft(computer);
            this.Toggle("ultraCheckEditor_EnableHeaderCheckBox");
            // A drawn check box brings its white inside into the sampled band, which must add more
            // than 50 white pixels compared with before.
            Assert.True(this.WhitePixelsAtHeaderLeft(computer) > before + 50);
        }
    }
}
