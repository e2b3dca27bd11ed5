/*
 * Exercises the card view sample form as a user would. Each test works on a freshly shown form,
 * sets its combo boxes and check editors by control name, and then checks the grid's bands, card
 * settings and laid-out UI element rectangles. Mouse input goes straight to the grid through
 * Control's protected OnMouseDown, OnMouseMove and OnMouseUp, called by reflection. ProgramTests
 * instead runs the application's Main and closes the form from an Application.Idle handler, so
 * that Main's message loop can return.
 */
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
    /// <summary>
    /// xUnit builds a new instance of this class for each Fact and disposes it afterwards, so every
    /// test starts from a newly loaded form and leaves no state behind.
    /// </summary>
    public class CardViewTests : IDisposable
    {
        private readonly CardView form = new CardView();

        public CardViewTests()
        {
            // Show raises the form's Load. DoEvents then handles the queued messages, so that
            // layout has run before any test reads a UI element's rectangle.
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            // Closing a modeless form that was opened with Show also disposes it, which frees the
            // grid between tests.
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            // With searchAllChildren set to true, the search goes through nested containers.
            // Single throws when the name matches no control or several, so a renamed or
            // duplicated control fails at once.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            // The grid is looked up by name on each access. This costs a search each time but
            // keeps the tests free of cached references.
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        [Fact]
        public void Load_ShowsCategoriesAsCards_WithTheirProductsExpanded()
        {
            Assert.Equal(8, this.Grid.Rows.Count);
            Assert.True(this.Grid.Rows[0].Expanded);
            // Only the parent band starts in card view. Band 1 keeps the ordinary row layout.
            Assert.True(this.Grid.DisplayLayout.Bands[0].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[1].CardView);
            Assert.Equal(13, this.Find<UltraComboEditor>("cmbCardStyle").Items.Count);
            Assert.Equal(CardStyle.MergedLabels, this.Grid.DisplayLayout.Bands[0].CardSettings.Style);
        }

        [Fact]
        public void CardStyleCombo_AppliesThePresetToTheCardBand()
        {
            // Setting SelectedIndex raises the selection change synchronously, so the band already
            // carries the preset's values when the next line reads them, with no DoEvents needed.
            this.Find<UltraComboEditor>("cmbCardStyle").SelectedIndex = 2;

            UltraGridBand band = this.Grid.DisplayLayout.Bands[0];
            Assert.Equal(10, band.Override.CardSpacing);
            Assert.Equal(UIElementBorderStyle.RaisedSoft, band.Override.BorderStyleRow);
            Assert.Equal(Color.WhiteSmoke, band.Override.CellAppearance.BackColor);
            Assert.Equal(95, band.CardSettings.LabelWidth);

            // Going back to index 0 has to clear what the previous preset set: CardSpacing returns
            // to 0 and the cell back colour to Color.Empty. Without this, presets would pile up on
            // one another.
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
            // The two band boxes act as a pair. Checking one unchecks the other, and card view
            // moves to the band that is checked.
            this.Find<UltraCheckEditor>("chkBand1").Checked = true;

            Assert.False(this.Find<UltraCheckEditor>("chkBand0").Checked);
            Assert.True(this.Grid.DisplayLayout.Bands[1].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[0].CardView);

            // The card settings combo acts on whichever band is in card view at that moment, which
            // is band 1 here.
            this.Find<UltraComboEditor>("cmbCardSettings").SelectedIndex = 0;
            Assert.Equal(CardStyle.Compressed, this.Grid.DisplayLayout.Bands[1].CardSettings.Style);

            this.Find<UltraCheckEditor>("chkBand0").Checked = true;
            Assert.True(this.Grid.DisplayLayout.Bands[0].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[1].CardView);
        }

        [Fact]
        public void UncheckingTheCheckedBandBox_ShowsTheOtherBandAsCards()
        {
            // Unchecking the only checked box doesn't leave both unchecked. The other box becomes
            // checked, so exactly one band keeps card view.
            this.Find<UltraCheckEditor>("chkBand0").Checked = false;

            Assert.True(this.Find<UltraCheckEditor>("chkBand1").Checked);
            Assert.True(this.Grid.DisplayLayout.Bands[1].CardView);
            Assert.False(this.Grid.DisplayLayout.Bands[0].CardView);
        }

        [Fact]
        public void CardScrollingCheckBox_TogglesTheCardScrollbars()
        {
            UltraGridBand band = this.Grid.DisplayLayout.Bands[0];
            // Card scrollbars start as None. The check box switches them between None and
            // Automatic.
            Assert.Equal(CardScrollbars.None, band.CardSettings.CardScrollbars);
            this.Find<UltraCheckEditor>("chkCardScrolling").Checked = true;
            Assert.Equal(CardScrollbars.Automatic, band.CardSettings.CardScrollbars);
            this.Find<UltraCheckEditor>("chkCardScrolling").Checked = false;
            Assert.Equal(CardScrollbars.None, band.CardSettings.CardScrollbars);
        }

        /// <summary>
        /// OnMouseDown and OnMouseUp are protected, so they are reached through reflection. The
        /// click lands 5 pixels right of and below the rectangle's corner, so that it hits inside
        /// the element rather than its border. For example, a card at (10, 20) is clicked at (15,
        /// 25).
        /// </summary>
        private void Press(Rectangle bounds)
        {
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, bounds.X + 5, bounds.Y + 5, 0) });
            typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, bounds.X + 5, bounds.Y + 5, 0) });
        }

        [Fact]
        public void Categories_ShowAsCardsOfTheSetWidth_AndAClickOnACardActivatesItsRow()
        {
            // GetUIElement gives the element laid out for each category row. Its Rect is the
            // card's area in grid client coordinates.
            Rectangle[] cards = this.Grid.Rows.Select(r => r.GetUIElement().Rect).ToArray();
            Assert.All(cards, c => Assert.Equal(140, c.Width));
            // Each rectangle always intersects itself, so a count of exactly 1 means that no card
            // overlaps another.
            Assert.All(cards, c => Assert.Equal(1, cards.Count(o => o.IntersectsWith(c))));
            this.Press(cards[4]);
            Assert.Same(this.Grid.Rows[4], this.Grid.ActiveRow);
        }

        [Fact]
        public void ClickingAValueOnACard_EditsTheCell()
        {
            UltraGridCell cell = this.Grid.Rows[2].Cells["CategoryName"];
            // Passing null for the row scroll region and column scroll region asks for the cell's
            // element in its default region. Pressing on the element puts the cell into edit mode.
            this.Press(cell.GetUIElement(null, null).Rect);
            // While a cell is being edited, the grid hosts a TextBox as a child control. Single
            // checks that exactly one editor is open.
            this.Grid.Controls.OfType<TextBox>().Single().Text = "Sauces";
            // Leaving edit mode commits the editor's text to the cell's Value.
            this.Grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal("Sauces", cell.Value);
            Assert.Same(this.Grid.Rows[2], this.Grid.ActiveRow);
        }

        [Fact]
        public void CompressedStyle_ShowsCaptionsOnly_UntilACardsButtonExpandsIt()
        {
            UltraGridRow row = this.Grid.Rows[0];
            // The full card height is read before switching to Compressed, so the expanded height
            // can be checked against it afterwards.
            int expanded = row.GetUIElement().Rect.Height;
            this.Find<UltraComboEditor>("cmbCardSettings").SelectedIndex = 0;
            Rectangle card = row.GetUIElement().Rect;
            Assert.True(card.Height < expanded / 2);
            // This aims at the button near the caption's right end. With a card right edge of 150,
            // a font height of 13 and a top of 20, the rectangle's corner is (133, 21), and Press
            // clicks at (138, 26).
            this.Press(new Rectangle(card.Right - this.Grid.Font.Height - 4, card.Y + 1, 0, 0));
            Assert.False(row.IsCardCompressed);
            Assert.Equal(expanded, row.GetUIElement().Rect.Height);
        }

        [Fact]
        public void CardScrolling_KeepsTheCardsInTheGridsHeight_AndScrollsThemSideways()
        {
            // At this smaller size, every card still gets an element while scrolling is off (next
            // assert), because the rows are laid out even beyond the visible height.
            this.form.Size = new Size(700, 420);
            Application.DoEvents();
            RowsCollection rows = this.Grid.Rows;
            Assert.All(rows, r => Assert.NotNull(r.GetUIElement()));
            this.Find<UltraCheckEditor>("chkCardScrolling").Checked = true;
            // With scrolling on, any card that is laid out must end within the client height.
            // Cards that don't fit have no element at all.
            Assert.All(rows, r => Assert.True(r.GetUIElement() == null || r.GetUIElement().Rect.Bottom <= this.Grid.ClientSize.Height));
            Assert.Null(rows[7].GetUIElement());
            // Activating row 7 scrolls it into view, which pushes the first card out of the
            // laid-out range.
            this.Grid.ActiveRow = rows[7];
            Assert.NotNull(rows[7].GetUIElement());
            Assert.Null(rows[0].GetUIElement());
        }

        [Fact]
        public void DraggingALabelsRightEdge_SizesTheLabelsOfEveryCard()
        {
            // Index 2 gives each card its own label, so the value cell's left X is the boundary
            // between the label and the value, which is where the drag starts.
            this.Find<UltraComboEditor>("cmbCardSettings").SelectedIndex = 2;
            Rectangle value = this.Grid.Rows[0].Cells["CategoryName"].GetUIElement(null, null).Rect;
            // The down event is at the boundary, and the move and up events are 30 pixels to its
            // right, so the label is dragged 30 pixels wider.
            foreach (string handler in new[] { "OnMouseDown", "OnMouseMove", "OnMouseUp" })
                typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, handler == "OnMouseDown" ? value.X : value.X + 30, value.Y + 5, 0) });
            // 115 is the starting label width of 85 (the offset used in MergedLabelsTests) plus
            // the 30-pixel drag.
            Assert.Equal(115, this.Grid.DisplayLayout.Bands[0].CardSettings.LabelWidth);
            // Row 5's value shrinks by the same 30 pixels, which shows that LabelWidth is
            // band-wide and not limited to the card that was dragged.
            Assert.Equal(value.Width - 30, this.Grid.Rows[5].Cells["CategoryName"].GetUIElement(null, null).Rect.Width);
        }

        [Fact]
        public void BordersStyle2_ShowsTheBandHeaderAboveTheCards()
        {
            // Index 11 is the preset this test names BordersStyle2. It turns on the band header.
            this.Find<UltraComboEditor>("cmbCardStyle").SelectedIndex = 11;
            Assert.True(this.Grid.DisplayLayout.Bands[0].HeaderVisible);
            // The header takes the grid's top line, in the header colour; the cards start below it.
            Rectangle card = this.Grid.Rows[0].GetUIElement().Rect;
            // The first card must start at least one font height down, which leaves room for the
            // header's line.
            Assert.True(card.Top >= this.Grid.Font.Height);
            using (Bitmap shown = new Bitmap(this.Grid.Width, this.Grid.Height))
            {
                this.Grid.DrawToBitmap(shown, new Rectangle(Point.Empty, this.Grid.Size));
                // Colours are compared through ToArgb, because Color equality also compares
                // whether a colour is a named or known colour and not just its value.
                Assert.Equal(SystemColors.Control.ToArgb(), shown.GetPixel(card.Left + 20, 5).ToArgb());
            }
        }

        [Fact]
        public void StyleLibraryCombo_AppliesTheSampleBrowserLibrary_AndNoneClearsIt()
        {
            UltraComboEditor combo = this.Find<UltraComboEditor>("cmbAppStyleLibrary");
            Assert.Equal("SampleBrowser", combo.SelectedItem.DisplayText);
            // On load, the combo already selects SampleBrowser, and that library is applied to the
            // grid.
            Assert.Equal("SampleBrowser", this.Grid.StyleLibraryName);

            // Choosing None clears the grid's style library name to an empty string rather than
            // leaving the previous library in place.
            combo.Value = "None";
            Assert.Equal(string.Empty, this.Grid.StyleLibraryName);
        }
    }

    /// <summary>
    /// Runs the program's entry point for real. Main blocks in the message loop until its form
    /// closes.
    /// </summary>
    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            CardView shown = null;
            EventHandler closeWhenShown = null;
            // The handler is declared first and assigned afterwards, so that it can refer to
            // itself and unsubscribe.
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<CardView>().FirstOrDefault();
                // Idle fires many times and may fire before the form exists or is visible. The
                // handler waits until then, unsubscribes so that it runs only once, and closes the
                // form, which ends the message loop.
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Main is static and non-public, so reflection is used to call it. The call returns
            // only after the form has closed.
            typeof(CardView).Assembly.GetType("CardView.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            // IsDisposed shows that the form Main showed was closed and disposed when the loop
            // ended, rather than merely hidden.
            Assert.True(shown.IsDisposed);
        }
    }
}

