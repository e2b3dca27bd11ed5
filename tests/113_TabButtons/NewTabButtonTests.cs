/*
 * Clicks the new tab button until the row of tabs overflows, then checks that the newest tab is
 * selected, numbered on from the last, and laid out at its full width rather than cut off.
 */
using System.Collections;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

namespace TabButtons.Tests
{
    public class NewTabButtonTests
    {
        [Fact]
        public void NewTabButton_StaysOnceTheTabsFillTheRow_AndTheNewTabShowsWhole()
        {
            using (var form = new TabButtons())
            {
                form.Show();
                var tabs = TabButtonsTests.Find<UltraTabControl>(form, "ultraTabControl1");
                // Tab11 to Tab15: the tabs and the new tab button overflow the row.
                for (int i = 0; i < 5; i++)
                    TabButtonsTests.ClickNewTabButton(tabs);
                // Ten tabs from load plus five added gives 15.
                Assert.Equal(15, tabs.Tabs.Count);
                UltraTab added = tabs.Tabs[14];
                Assert.Same(added, tabs.SelectedTab);
                Assert.Equal("Tab15", added.Text);
                // The new tab is scrolled into view: shown whole, its caption and padding.
                var layout = (IEnumerable)typeof(UltraTabControlBase).GetMethod("GetHeaderLayout", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tabs, null);
                object shown = layout.Cast<object>().Single(item => item.GetType().GetField("Tab").GetValue(item) == added);
                // The shown width is the caption width plus 20 of padding: a caption measuring 35
                // pixels gives a header 55 wide.
                Assert.Equal(TextRenderer.MeasureText(added.Text, tabs.Font).Width + 20, ((Rectangle)shown.GetType().GetField("Bounds").GetValue(shown)).Width);
            }
        }
    }
}
