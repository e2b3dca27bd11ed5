/*
 * This test checks that pressing Enter in the employee combo's open check list closes it and keeps
 * every ticked item. It opens the list with a mouse down and ticks two employees by clicking them.
 * It then sends Enter the way the keyboard would: a key preview first, then a dialog key. Last, it
 * asserts the list is hidden and both names remain checked in the order they were ticked.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using MultiSelect_Combos_CS;
using Xunit;

namespace MultiSelectCombosCS.Tests
{
    /// <summary>Enter with the employees' checked list open closes it and keeps every ticked item.</summary>
    public class CheckListEnterTests
    {
        [Fact]
        public void EnterInTheOpenList_KeepsBothTickedEmployees()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                UltraComboEditor combo = (UltraComboEditor)form.Controls.Find("ultraComboEditor1", true).Single();
                BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
                typeof(UltraComboEditor).GetMethod("OnMouseDown", flags).Invoke(combo, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0) });
                ContextMenuStrip list = (ContextMenuStrip)typeof(UltraComboEditor).GetField("checkList", flags).GetValue(combo);
                ToolStripItem steven = list.Items.Cast<ToolStripItem>().Single(i => i.Text == "Steven");
                ToolStripItem laura = list.Items.Cast<ToolStripItem>().Single(i => i.Text == "Laura");
                // Each click toggles that item's tick; DoEvents then lets the list finish handling
                // the clicks.
                steven.PerformClick();
                laura.PerformClick();
                Application.DoEvents();
                // The list takes Enter as it does from the keyboard: first its preview, then its dialog key (which clicks the highlighted item).
                laura.Select();
                typeof(Control).GetMethod("OnPreviewKeyDown", flags).Invoke(list, new object[] { new PreviewKeyDownEventArgs(Keys.Enter) });
                typeof(ToolStrip).GetMethod("ProcessDialogKey", flags).Invoke(list, new object[] { Keys.Enter });
                Application.DoEvents();
                Assert.False(list.Visible);
                // The expected order, Steven then Laura, is the order the items were ticked.
                Assert.Equal(new[] { "Steven", "Laura" }, combo.CheckedItems.Select(i => i.DisplayText).ToArray());
            }
            finally
            {
                form.Close();
            }
        }
    }
}
