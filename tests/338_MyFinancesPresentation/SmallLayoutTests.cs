/*
 * Checks that the net worth change label on the main form shows its whole text, including the
 * change line with its amount, within the space the label is given.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.FormattedLinkLabel;
using MyFinances.Presentation;
using Xunit;

namespace MyFinances.Tests
{
    public class SmallLayoutTests
    {
        // The net worth pane shows both lines, the change with its amount, in full.
        [Fact]
        public void NetWorthChange_ShowsItsAmount()
        {
            Form form = (Form)typeof(AccountsView).Assembly.GetType("MyFinances.Presentation.Program")
                .GetMethod("CreateMainForm", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);
            try
            {
                form.Show();
                Application.DoEvents();
                AccountsView view = form.Controls.OfType<AccountsView>().Single();
                Label label = (Label)typeof(AccountsView).GetField("netWorthChangeFormattedLabel", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(view);
                // The change line must be in the label's text.
                Assert.Contains("Net worth change (", label.Text);
                // Measured with wrapping at the label's client width and no height limit, the text
                // must fit the client height, so no line is cut off.
                Assert.True(TextRenderer.MeasureText(label.Text, label.Font, new Size(label.ClientSize.Width, 0), TextFormatFlags.WordBreak).Height <= label.ClientSize.Height);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
