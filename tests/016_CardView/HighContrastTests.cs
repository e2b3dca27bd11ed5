using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace CardView.Tests
{
    // The "High Contrast" preset draws the card values lime on black and the labels in its header appearance (lime on black).
    public class HighContrastTests
    {
        [Fact]
        public void HighContrast_DrawsValuesAndLabelsLimeOnBlack()
        {
            CardView form = new CardView();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraComboEditor styles = (UltraComboEditor)form.Controls.Find("cmbCardStyle", true).Single();
                styles.SelectedIndex = styles.Items.Cast<object>().ToList().FindIndex(i => i.ToString() == "High Contrast");
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                Rectangle value = grid.Rows[0].Cells["CategoryName"].GetUIElement(null, null).Rect;
                // The MergedLabels style shows the labels once, left of the first card (6 pixels of card spacing apart).
                Rectangle label = new Rectangle(value.X - 7 - 60, value.Y, 60, value.Height);
                using (Bitmap drawn = new Bitmap(grid.Width, grid.Height))
                {
                    grid.DrawToBitmap(drawn, new Rectangle(Point.Empty, grid.Size));
                    System.Func<Rectangle, bool> limeText = r => Enumerable.Range(r.X, r.Width).SelectMany(x => Enumerable.Range(r.Y, r.Height).Select(y => drawn.GetPixel(x, y))).Any(p => p.G > 200 && p.R < 60 && p.B < 60);
                    Assert.Equal(Color.Black.ToArgb(), drawn.GetPixel(value.X + 2, value.Y + 2).ToArgb());
                    Assert.Equal(Color.Black.ToArgb(), drawn.GetPixel(label.X + 2, label.Y + 2).ToArgb());
                    Assert.True(limeText(value));
                    Assert.True(limeText(label));
                }
            }
            finally
            {
                form.Close();
            }
        }
    }
}
