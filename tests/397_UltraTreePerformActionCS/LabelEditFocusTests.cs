/*
 * Checks, for both Enter and Escape, that ending an in-place label edit removes the editor TextBox
 * and gives focus back to the tree. Keys are sent by calling the protected OnKeyDown through
 * reflection: F2 goes to the tree to open the editor, then the ending key goes to the editor.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using UltraTree_PerformAction_CS;
using Xunit;

// Once a label edit ends (Enter or Escape) the tree has the keyboard again, so the arrows move on.
public class LabelEditFocusTests
{
    static void KeyDown(Control control, Keys key)
    {
        typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new KeyEventArgs(key) });
    }

    [Theory]
    [InlineData(Keys.Enter)]
    [InlineData(Keys.Escape)]
    public void EndingALabelEdit_GivesTheKeyboardBackToTheTree(Keys key)
    {
        var form = new Form1();
        try
        {
            form.Show();
            Application.DoEvents();
            var tree = (UltraTree)form.Controls.Find("ultraTree1", true).Single();
            // The tree must hold focus before F2 so that getting focus back can be checked
            // afterwards.
            tree.Focus();
            tree.ActiveNode = tree.Nodes[0];
            KeyDown(tree, Keys.F2);
            // While editing, exactly one TextBox must be hosted in the tree, or Single throws.
            TextBox editor = tree.Controls.OfType<TextBox>().Single();
            Assert.True(editor.Focused);
            KeyDown(editor, key);
            // Pumps queued messages before checking that the editor is gone.
            Application.DoEvents();
            Assert.Empty(tree.Controls.OfType<TextBox>());
            Assert.True(tree.Focused);
        }
        finally
        {
            form.Close();
        }
    }
}
