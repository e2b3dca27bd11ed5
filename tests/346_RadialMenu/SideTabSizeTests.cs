/*
 * Adds three pages to Form1's left-side tabs and checks the layout. The page must begin just right
 * of the tab column, and a mouse-down inside the column at (80, 115) must select the fourth tab,
 * stacked under the other three.
 */
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTabControl;
using RadialMenu;
using Xunit;

public class SideTabSizeTests
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

    [Fact]
    public void LeftTabs_FillAColumnTabSizeHeightWide_EachTabCaptionHigh()
    {
        Form1 form = new Form1();
        try
        {
            form.Show();
            Application.DoEvents();
            UltraTabControl tabs = (UltraTabControl)typeof(Form1).GetField("ultraTabControl1", Instance).GetValue(form);
            UltraButton addPage = (UltraButton)typeof(Form1).GetField("ultraButton_AddPage", Instance).GetValue(form);
            for (int i = 0; i < 3; i++)
                addPage.PerformClick();
            // TabSize (0, 164): the page starts right of a 164 px column; the fourth tab stands under three caption-high ones.
            Assert.Equal(165, tabs.SelectedTab.TabPage.Left);
            // OnMouseDown is called directly, as a press would call it, at x 80 within the 164 px
            // column and y 115 below three caption-high tabs.
            typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(tabs, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 80, 115, 0) });
            Assert.Same(tabs.Tabs[3], tabs.SelectedTab);
        }
        finally
        {
            form.Close();
        }
    }
}
