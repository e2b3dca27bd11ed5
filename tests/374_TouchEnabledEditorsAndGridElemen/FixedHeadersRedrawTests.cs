/*
 * Shows the grid tab of the touch form and checks that ticking and then unticking the Fixed
 * Headers box each make the grid invalidate itself. The Invalidated handler is attached only after
 * Refresh, so painting from showing the form is not counted. The flag is reset between the two
 * flips so each flip is checked on its own.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledEditorsAndGridElements.CS.Tests
{
    public class FixedHeadersRedrawTests
    {
        // Ticking or unticking Fixed Headers redraws the grid at once (its headers show or drop their pin buttons).
        [Fact]
        public void FixedHeadersBox_RedrawsTheGridAsItIsTickedAndUnticked()
        {
            TouchForm form = new TouchForm();
            try
            {
                form.Show();
                Application.DoEvents();
                Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = (Infragistics.Win.UltraWinTabControl.UltraTabControl)form.Controls.Find("ultraTabControl1", true).Single();
                tabs.SelectedTab = tabs.Tabs[1];
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraCheckEditor check = (UltraCheckEditor)form.Controls.Find("ultraCheckEditor_EnableFixedHeader", true).Single();
                grid.Refresh();
                bool redrawn = false;
                grid.Invalidated += (s, e) => redrawn = true;
                check.Checked = !check.Checked;
                Assert.True(redrawn);
                redrawn = false;
                check.Checked = !check.Checked;
                Assert.True(redrawn);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
