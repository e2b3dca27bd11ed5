using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinTabControl;
using RadialMenuDemo;
using Xunit;

// Page 1, added in code before the form is shown, syncs the radial menu from the start.
public class FirstPageSyncTests
{
    [Fact]
    public void SelectingTextOnPageOne_AtStart_ExpandsTheMenu()
    {
        SampleForm form = new SampleForm();
        try
        {
            form.Show();
            Application.DoEvents();
            const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic;
            UltraRadialMenu menu = (UltraRadialMenu)typeof(SampleForm).GetField("ultraRadialMenu1", Instance).GetValue(form);
            UltraTabControl tabs = (UltraTabControl)typeof(SampleForm).GetField("ultraTabControl1", Instance).GetValue(form);
            RichTextBox text = (RichTextBox)tabs.SelectedTab.TabPage.Controls[0];
            Assert.False(menu.Expanded);

            // Mono's RichTextBox raises SelectionChanged before a selection made in code has its length, as a drag doesn't.
            text.Select(0, 6);
            typeof(RichTextBox).GetMethod("OnSelectionChanged", Instance).Invoke(text, new object[] { System.EventArgs.Empty });
            Application.DoEvents();
            Assert.True(menu.Expanded);
        }
        finally
        {
            form.Close();
        }
    }
}
