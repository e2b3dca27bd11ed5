/*
 * Checks the card band's label layouts through geometry and pixels. In MergedLabels, the label
 * column is drawn once to the left of the cards. In the standard style, each card begins with its
 * own 85-pixel label. WithForm gives each test a shown form and its grid, and closes the form in
 * finally so that a failing assert doesn't leave it open.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace CardView.Tests
{
    // MergedLabels shows the labels once, left of the cards, which hold only values; choosing another style redraws the grid.
    public class MergedLabelsTests
    {
        private static void WithForm(System.Action<CardView, UltraGrid> test)
        {
            CardView form = new CardView();
            try
            {
                form.Show();
                Application.DoEvents();
                // Messages are pumped before the callback runs, so the callback sees cards that
                // are already laid out.
                test(form, (UltraGrid)form.Controls.Find("ultraGrid1", true).Single());
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void MergedLabels_ShowTheLabelsOnceLeftOfTheCards()
        {
            WithForm((form, grid) =>
            {
                // In the merged style, each card's first value cell starts just 1 pixel inside the
                // card's left edge, so there is no label on the card itself.
                Assert.All(grid.Rows, r => Assert.Equal(r.GetUIElement().Rect.X + 1, r.Cells["CategoryID"].GetUIElement(null, null).Rect.X));
                Rectangle first = grid.Rows[0].Cells["CategoryID"].GetUIElement(null, null).Rect;
                using (Bitmap drawn = new Bitmap(grid.Width, grid.Height))
                {
                    grid.DrawToBitmap(drawn, new Rectangle(Point.Empty, grid.Size));
                    // The merged label strip is 85 pixels wide and ends 7 pixels left of the first
                    // value. With the value at X 200, the strip covers 108 to 192.
                    Rectangle label = new Rectangle(first.X - 7 - 85, first.Y, 85, first.Height);
                    // Any dark pixel (brightness below 0.3) in that strip counts as label text
                    // drawn there.
                    Assert.Contains(Enumerable.Range(label.X, label.Width).SelectMany(x => Enumerable.Range(label.Y, label.Height).Select(y => drawn.GetPixel(x, y))), p => p.GetBrightness() < 0.3f);
                }
            });
        }

        [Fact]
        public void StandardLabelsChoice_RedrawsWithALabelOnEveryCard()
        {
            WithForm((form, grid) =>
            {
                bool redrawn = false;
                // The handler is attached before the change, so the flag shows that the style
                // change invalidated the grid and didn't just change settings.
                grid.Invalidated += (s, e) => redrawn = true;
                ((UltraComboEditor)form.Controls.Find("cmbCardSettings", true).Single()).SelectedIndex = 2;
                Assert.True(redrawn);
                // Each card now starts with its own label: card X plus 1 plus 85. For a card at X
                // 10, the value starts at 96.
                Assert.All(grid.Rows, r => Assert.Equal(r.GetUIElement().Rect.X + 1 + 85, r.Cells["CategoryID"].GetUIElement(null, null).Rect.X));
            });
        }
    }
}
