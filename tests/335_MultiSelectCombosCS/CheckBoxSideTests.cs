/*
 * This test checks that choosing MiddleRight for the check-box alignment puts the drop-down list's
 * check boxes at the right of each item. It sets the style and alignment, opens the editor's list
 * with a mouse down, and draws the list into a bitmap. Dark then scans column ranges of the first
 * item for dark pixels.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using MultiSelect_Combos_CS;
using Xunit;

namespace MultiSelectCombosCS.Tests
{
    /// <summary>The CheckBoxAlignment combo's MiddleRight puts the list's check boxes at the items' right.</summary>
    public class CheckBoxSideTests
    {
        [Fact]
        public void MiddleRight_DrawsTheCheckBoxesAtTheRight()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                ((UltraComboEditor)form.Controls.Find("cmbComboEditorCheckBoxStyle", true).Single()).Value = CheckStyle.CheckBox;
                ((UltraComboEditor)form.Controls.Find("cmbComboEditorCheckBoxAlignment", true).Single()).Value = ContentAlignment.MiddleRight;
                UltraComboEditor combo = (UltraComboEditor)form.Controls.Find("ultraComboEditor", true).Single();
                BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
                // A left mouse down at (5, 5) opens the editor's check list.
                typeof(UltraComboEditor).GetMethod("OnMouseDown", flags).Invoke(combo, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0) });
                // checkList is the private strip shown as the drop-down; its first item's bounds
                // mark the area to scan.
                ContextMenuStrip list = (ContextMenuStrip)typeof(UltraComboEditor).GetField("checkList", flags).GetValue(combo);
                Rectangle item = list.Items[0].Bounds;
                using (Bitmap shot = new Bitmap(list.Width, list.Height))
                {
                    list.DrawToBitmap(shot, new Rectangle(Point.Empty, list.Size));
                    // The box's dark edge lies in the item's last 24 pixels, and nothing dark at its left before the text.
                    Assert.True(Dark(shot, item.Right - 24, item.Right, item));
                    Assert.False(Dark(shot, item.Left, item.Left + 6, item));
                }
                list.Close();
            }
            finally
            {
                form.Close();
            }
        }

        /// <summary>
        /// Scans the columns from from up to, but not including, to, over the item's full height.
        /// It returns true at the first pixel darker than 0.5 brightness.
        /// </summary>
        private static bool Dark(Bitmap shot, int from, int to, Rectangle item)
        {
            for (int x = from; x < to; x++)
                for (int y = item.Top; y < item.Bottom; y++)
                    if (shot.GetPixel(x, y).GetBrightness() < 0.5f)
                        return true;
            return false;
        }
    }
}
