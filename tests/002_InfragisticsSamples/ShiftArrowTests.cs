/*
 * Checks Shift-extended row selection in the grid on Mono's X11 backend by calling the grid's
 * protected mouse and key handlers through reflection. HoldShift flips the Shift bit in Mono's
 * keyboard state table so Control.ModifierKeys reports Shift while OnKeyDown runs. The test clicks
 * Australia's row selector, presses Shift+Down twice, releases Shift in a finally block, and
 * compares the selected country names.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace InfragisticsSamples002.Tests
{
    public class ShiftArrowTests
    {
        /// <summary>Holds Shift down or lets it go in Mono's keyboard state, which Control.ModifierKeys reads (VK_SHIFT's pressed bit).</summary>
        private static void HoldShift(bool down)
        {
            Assembly forms = typeof(Control).Assembly;
            // The static Keyboard field is read whether it is public or not; XplatUIX11 exists
            // only in Mono's implementation of Windows Forms.
            object keyboard = forms.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public).GetValue(null);
            byte[] state = (byte[])keyboard.GetType().GetField("key_state_table", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(keyboard);
            // Bit 0x80 of the entry marks the key as pressed. OR sets the bit and AND with its
            // complement clears it, leaving the entry's other bits unchanged.
            state[0x10] = (byte)(down ? state[0x10] | 0x80 : state[0x10] & ~0x80);
        }

        /// <summary>After a click on Australia's row selector, Shift+Down twice selects Australia, Brazil and Canada.</summary>
        [Fact]
        public void ShiftDown_AfterARowSelectorClick_SelectsTheRowsBetween()
        {
            string oldDirectory = Environment.CurrentDirectory;
            // The working directory is moved beside the assembly so the form finds its relative
            // data file, and it is restored in the outer finally block.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                // The rectangle of the first cell of row 1 locates that row on screen for the
                // click.
                Rectangle cell = grid.Rows[1].Cells[0].GetUIElement(null, null).Rect;
                // The x coordinate, 8 pixels left of the first cell, lands in the row selector,
                // and y is the row's vertical middle; the protected OnMouseDown is invoked
                // directly with that point.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X - 8, cell.Y + cell.Height / 2, 0) });
                // Shift is held only around the key presses, and the finally block releases it
                // even when a handler throws, so it does not stay down for other tests.
                HoldShift(true);
                try
                {
                    // The key data carries Shift as well, while the grid's selection logic can
                    // also read the global modifier state that HoldShift set.
                    for (int i = 0; i < 2; i++)
                        typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new KeyEventArgs(Keys.Down | Keys.Shift) });
                }
                finally
                {
                    HoldShift(false);
                }
                // The names are sorted, so the order in which the grid lists selected rows does
                // not matter.
                Assert.Equal(new[] { "Australia", "Brazil", "Canada" }, grid.Selected.Rows.Cast<UltraGridRow>().Select(r => r.Cells["CountryName"].Text).OrderBy(t => t).ToArray());
            }
            finally
            {
                form.Close();
                Environment.CurrentDirectory = oldDirectory;
            }
        }
    }
}
