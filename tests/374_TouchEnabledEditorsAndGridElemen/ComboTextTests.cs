/*
 * Types into the combo the way a keyboard would and checks that it shows its prompt first and then
 * the typed computer. Ctrl+A goes through OnKeyDown before the characters, so typing replaces the
 * prompt instead of adding to it. Each character of "Acer" then goes through OnKeyPress, after
 * which the sixth row is selected and Value is that row's TestDataItem.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledEditorsAndGridElements.CS.Tests
{
    /// <summary>The combo bound to the computers with no display or value member: it shows and matches their first column.</summary>
    public class ComboTextTests
    {
        [Fact]
        public void Combo_ShowsItsPromptAndTheTypedComputer()
        {
            // The using block disposes the form when the test ends, which also closes it.
            using (TouchForm form = new TouchForm())
            {
                form.Show();
                UltraCombo combo = (UltraCombo)form.Controls.Find("ultraCombo", true).Single();
                Assert.Equal("Select Item", combo.Text);
                typeof(UltraCombo).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(combo, new object[] { new KeyEventArgs(Keys.Control | Keys.A) });
                foreach (char c in "Acer")
                    typeof(UltraCombo).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(combo, new object[] { new KeyPressEventArgs(c) });
                Assert.Equal("Acer", combo.Text);
                Assert.Same(combo.Rows[5], combo.SelectedRow);
                Assert.Equal("Acer", ((TestDataItem)combo.Value).Computer);
            }
        }
    }
}
