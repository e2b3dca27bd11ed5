/*
 * Checks what a click on an item's text does in the sample's two multi-select combos when their
 * value comes from the selected item. Both tests open a list, click away from the check box with
 * ClickText and read the combo's value afterwards. The combo editor test then switches the value
 * source and shows the same click no longer moves the selection. Opening and clicking go through
 * ItemCheckAreaTests.Open and Click.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace MultiSelectCombosCS.Tests
{
    /// <summary>Under EditorValueSource SelectedItem, where only the box checks, a click on an item's text closes the list and selects
    /// that item; under CheckedItems it selects nothing.</summary>
    public class TextClickSelectsTests
    {
        [Fact]
        public void ComboEditor_TextClickSelectsTheItemUnderSelectedItemOnly()
        {
            Form1Tests.Run(form =>
            {
                // Check boxes are on, and the editor's value comes from the selected item.
                Form1Tests.Find<UltraComboEditor>(form, "cmbComboEditorCheckBoxStyle").Value = CheckStyle.CheckBox;
                Form1Tests.Find<UltraComboEditor>(form, "cmbComboEditorEditorValueSource").Value = EditorWithComboValueSource.SelectedItem;
                UltraComboEditor combo = Form1Tests.Find<UltraComboEditor>(form, "ultraComboEditor");
                ContextMenuStrip list = ItemCheckAreaTests.Open(combo);
                ClickText(list, "Atari");
                Assert.False(list.Visible);
                Assert.Equal("Atari", combo.Text);
                Assert.Equal("Atari", combo.Value);
                // The text click selected Atari without checking it.
                Assert.Empty(combo.CheckedItems);

                // Under CheckedItems a click on Nintendo's text must leave Atari selected. Open
                // first waits for the closed list to be cleared.
                Form1Tests.Find<UltraComboEditor>(form, "cmbComboEditorEditorValueSource").Value = EditorWithComboValueSource.CheckedItems;
                ClickText(ItemCheckAreaTests.Open(combo), "Nintendo");
                Assert.Equal("Atari", combo.SelectedItem.DisplayText);
            });
        }

        [Fact]
        public void Combo_TextClickSelectsTheRow()
        {
            Form1Tests.Run(form =>
            {
                Form1Tests.Find<UltraComboEditor>(form, "cmbComboEditorValueSource").Value = EditorWithComboValueSource.SelectedItem;
                UltraCombo combo = Form1Tests.Find<UltraCombo>(form, "ultraCombo");
                BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
                // The grid combo has no Open helper, so its private ShowList is called and the
                // list it built is read from listMenu.
                typeof(UltraCombo).GetMethod("ShowList", flags).Invoke(combo, null);
                ContextMenuStrip list = (ContextMenuStrip)typeof(UltraCombo).GetField("listMenu", flags).GetValue(combo);
                ClickText(list, "Shucks");
                Assert.False(combo.IsDroppedDown);
                Assert.Equal("Shucks", combo.Text);
                // The selected row's Exclamation cell holds the clicked text, so the row itself
                // changed, not only the shown text.
                Assert.Equal("Shucks", combo.SelectedRow.Cells["Exclamation"].Value);
            });
        }

        /// <summary>Clicks the item's text, away from its check box.</summary>
        private static void ClickText(ContextMenuStrip list, string text)
        {
            // Right edge minus ten pixels at mid height, the same text point ItemCheckAreaTests
            // uses.
            ToolStripItem item = list.Items.Cast<ToolStripItem>().Single(i => i.Text == text);
            ItemCheckAreaTests.Click(list, new Point(item.Bounds.Right - 10, item.Bounds.Top + item.Height / 2));
        }
    }
}
