using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace DataBinding.Tests
{
    // In the appointments grid (SortMulti), a Shift+click on a header adds its column to the sort and keeps the others.
    public class ShiftSortTests
    {
        /// <summary>Holds Shift down or lets it go in Mono's keyboard state, which Control.ModifierKeys reads (VK_SHIFT's pressed bit).</summary>
        private static void HoldShift(bool down)
        {
            object keyboard = typeof(Control).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public).GetValue(null);
            byte[] state = (byte[])keyboard.GetType().GetField("key_state_table", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(keyboard);
            state[0x10] = (byte)(down ? state[0x10] | 0x80 : state[0x10] & ~0x80);
        }

        [Fact]
        public void ShiftClickingASecondHeader_SortsByBothColumns()
        {
            using (DataBindingTests sample = new DataBindingTests())
            {
                UltraGrid grid = sample.Appointments;
                ColumnsCollection columns = grid.DisplayLayout.Bands[0].Columns;
                SortedPositionTests.Press(grid, columns["EndDateTime"].Header.GetUIElement().Rect);
                HoldShift(true);
                try
                {
                    SortedPositionTests.Press(grid, columns["StartDateTime"].Header.GetUIElement().Rect);
                }
                finally
                {
                    HoldShift(false);
                }

                Assert.Equal(new[] { "EndDateTime", "StartDateTime" }, grid.DisplayLayout.Bands[0].SortedColumns.Select(c => c.Key));
            }
        }
    }
}
