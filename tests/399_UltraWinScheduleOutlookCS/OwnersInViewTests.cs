/*
 * Opens the main form, adds owners keyed jd and kb through the Add Owner dialog and switches to
 * the week view. A point three quarters of the way across then shows jd, until a mouse press near
 * the top-right corner moves the view on to kb.
 */
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    /// <summary>An owner beyond the week view's MaximumOwnersInView (2) comes into view by the owner headers' next button.</summary>
    public class OwnersInViewTests
    {
        [Fact]
        public void NextOwnerButton_BringsTheThirdOwnerIntoView()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                foreach (string key in new[] { "jd", "kb" })
                {
                    // The dialog handler is set up before the tool is clicked, because that click
                    // is what shows the dialog.
                    WhenShown<frmAddOwner>(dialog =>
                    {
                        Find(dialog, "txtKey").Text = key;
                        ((Button)Find(dialog, "btnOK")).PerformClick();
                    });
                    ClickTool(form, "AddOwner");
                }
                UltraWeekView weekView = Get<UltraWeekView>(form, "ultraWeekView1");
                ((Button)Find(Get<Control>(form, "outlook2007Navigator1"), "btnWeek")).PerformClick();
                Application.DoEvents();
                // The point lies in the right half, where the second visible owner is expected.
                Point right = new Point(weekView.ClientSize.Width * 3 / 4, weekView.ClientSize.Height / 2);
                Assert.Equal("jd", weekView.OwnerFromPoint(right).Key);

                // The press lands 5 pixels from the right and top edges, over the owner headers'
                // next button.
                Call(weekView, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, weekView.ClientSize.Width - 5, 5, 0));
                Assert.Equal("kb", weekView.OwnerFromPoint(right).Key);
            }
            finally
            {
                form.Close();
                form.Dispose();
            }
        }
    }
}
