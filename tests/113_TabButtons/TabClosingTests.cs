/*
 * With the close button placed in the header area, presses it once with tab closing off and once
 * with it on, and checks that only the second press closes the first tab and moves on to the
 * second.
 */
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

namespace TabButtons.Tests
{
    public class TabClosingTests
    {
        [Fact]
        public void AllowTabClosingUnticked_KeepsTheTabOnACloseButtonPress_TickedItCloses()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = TabButtonsTests.Find<UltraTabControl>(form, "ultraTabControl1");
                // Close Button Location HeaderArea: the close button ends the tab row.
                TabButtonsTests.Find<UltraComboEditor>(form, "cmbCloseBtnLocation").SelectedIndex = 2;
                MethodInfo mouseDown = typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic);
                // 8 pixels in from the right edge and 11 down: a control 400 wide is pressed at x
                // 392. The same press is sent both times.
                var press = new MouseEventArgs(MouseButtons.Left, 1, tabs.ClientSize.Width - 8, 11, 0);
                mouseDown.Invoke(tabs, new object[] { press });
                // With closing off the press changes nothing: the first tab stays visible and
                // selected.
                Assert.True(tabs.Tabs[0].Visible);
                Assert.Same(tabs.Tabs[0], tabs.SelectedTab);
                TabButtonsTests.Find<UltraCheckEditor>(form, "chkAllowTabClosing").Checked = true;
                mouseDown.Invoke(tabs, new object[] { press });
                Assert.False(tabs.Tabs[0].Visible);
                Assert.Equal("Tab 2", TabButtonsTests.Find<Control>(form, "tbSharedPane").Text);
            }
        }
    }
}
