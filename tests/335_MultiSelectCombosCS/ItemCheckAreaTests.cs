/*
 * Drives the sample form's multi-select combo editor the way a mouse would. It shows that when the
 * item check area is the box, only a press on an item's box checks it. Open reaches the combo's
 * private check list by reflection and opens it with a mouse press. Click sends a move, a down and
 * an up to that list at a given point, and TextClickSelectsTests reuses both helpers. Each open
 * builds a new list, so items must be looked up again after the list closes.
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
    /// <summary>With the ItemCheckArea combo at CheckBox a click on an item's text checks nothing and closes the list; a click on its box checks it.</summary>
    public class ItemCheckAreaTests
    {
        [Fact]
        public void CheckBoxArea_OnlyTheBoxChecks()
        {
            Form1 form = new Form1();
            try
            {
                // Showing the form gives the controls handles and screen positions. The check
                // style and the item check area are then set through the form's option combos
                // before any list is opened.
                form.Show();
                ((UltraComboEditor)form.Controls.Find("cmbComboEditorCheckBoxStyle", true).Single()).Value = CheckStyle.CheckBox;
                ((UltraComboEditor)form.Controls.Find("cmbComboEditorItemCheckArea", true).Single()).Value = ItemCheckArea.CheckBox;
                UltraComboEditor combo = (UltraComboEditor)form.Controls.Find("ultraComboEditor", true).Single();
                ContextMenuStrip list = Open(combo);
                ToolStripItem atari = list.Items.Cast<ToolStripItem>().Single(i => i.Text == "Atari");
                // Ten pixels in from the right edge, at mid height, lands on the item's text and
                // away from its box.
                Click(list, new Point(atari.Bounds.Right - 10, atari.Bounds.Top + atari.Height / 2));
                Assert.Empty(combo.CheckedItems);
                Assert.False(list.Visible);

                // The first click closed the list, so it is opened again and Atari is looked up in
                // the new one.
                list = Open(combo);
                atari = list.Items.Cast<ToolStripItem>().Single(i => i.Text == "Atari");
                // Ten pixels in from the left edge, at mid height, is the check box.
                Click(list, new Point(atari.Bounds.Left + 10, atari.Bounds.Top + atari.Height / 2));
                Assert.Equal(new[] { "Atari" }, combo.CheckedItems.Select(i => i.DisplayText).ToArray());
                list.Close();
            }
            finally
            {
                form.Close();
            }
        }

        internal static ContextMenuStrip Open(UltraComboEditor combo)
        {
            BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
            // Waits up to 50 message passes for a list left from an earlier open to be cleared;
            // after 50 passes it opens anyway.
            for (int i = 0; i < 50 && typeof(UltraComboEditor).GetField("checkList", flags).GetValue(combo) != null; i++)
                Application.DoEvents();
            // A left press at (5, 5) in the combo opens a fresh list, which is then read back from
            // checkList.
            typeof(UltraComboEditor).GetMethod("OnMouseDown", flags).Invoke(combo, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0) });
            return (ContextMenuStrip)typeof(UltraComboEditor).GetField("checkList", flags).GetValue(combo);
        }

        /// <summary>A mouse click at the point of the open list, the pointer there as the user's would be.</summary>
        internal static void Click(ContextMenuStrip list, Point at)
        {
            BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
            // The real cursor is moved too, so code that reads Cursor.Position finds it over the
            // clicked point.
            Cursor.Position = list.PointToScreen(at);
            MouseEventArgs args = new MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0);
            // Move, down and up come in the order a real click would, so the list has seen the
            // pointer over the item before the press.
            typeof(ToolStrip).GetMethod("OnMouseMove", flags).Invoke(list, new object[] { args });
            typeof(ToolStrip).GetMethod("OnMouseDown", flags).Invoke(list, new object[] { args });
            typeof(ToolStrip).GetMethod("OnMouseUp", flags).Invoke(list, new object[] { args });
            // Twenty passes of the message loop let work posted by the click, such as closing the
            // list, run before the caller asserts.
            for (int i = 0; i < 20; i++)
                Application.DoEvents();
        }
    }
}
