/*
 * Checks that closing the menu's Font Type drop-down list with Escape leaves the list closed and
 * gives keyboard focus to the control behind the menu. The test reaches the form's and the menu's
 * non-public members through reflection. It shows the form, expands the menu and drills into the
 * Font Type tool, finds the list hosted in the value list's drop-down, and then raises the key on
 * the list directly.
 */
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinRadialMenu;
using RadialMenuDemo;
using Xunit;

// Once the Font Type list closes, the menu has the keyboard again (it went to no window).
public class FontListFocusTests
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

    [Fact]
    public void FontTypeList_ClosedByEscape_GivesTheKeyboardBackToTheMenu()
    {
        SampleForm form = new SampleForm();
        try
        {
            form.Show();
            Application.DoEvents();
            UltraRadialMenu menu = (UltraRadialMenu)typeof(SampleForm).GetField("ultraRadialMenu1", Instance).GetValue(form);
            // Focus is asserted on the Control behind the non-public RadialMenuForm property
            // rather than on the menu object, so that control is fetched up front.
            Control menuControl = (Control)typeof(UltraRadialMenu).GetProperty("RadialMenuForm", Instance).GetValue(menu, null);
            menu.Expanded = true;
            RadialMenuTool fontType = menu.CenterTool.FindToolByKey("Font Type");
            fontType.PerformDrillDown(true);
            Application.DoEvents();
            // The open list is the drop-down's one item; Escape on it closes it.
            ValueList values = (ValueList)fontType.GetType().GetProperty("ValueList", Instance).GetValue(fontType, null);
            ToolStripDropDown drop = (ToolStripDropDown)typeof(ValueList).GetField("dropDown", Instance).GetValue(values);
            ListBox list = (ListBox)((ToolStripControlHost)drop.Items[0]).Control;
            Assert.True(list.Focused);
            // OnKeyDown is invoked directly, so Escape reaches the list's handlers without a
            // message loop; the DoEvents after it runs the queued focus changes before the
            // asserts.
            typeof(Control).GetMethod("OnKeyDown", Instance).Invoke(list, new object[] { new KeyEventArgs(Keys.Escape) });
            Application.DoEvents();
            Assert.False(values.IsDroppedDown);
            Assert.True(menuControl.Focused);
        }
        finally
        {
            form.Close();
        }
    }
}
