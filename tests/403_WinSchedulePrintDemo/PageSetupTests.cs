/*
 * Opens the monthly page setup dialog from the calendar child's toolbar and checks that none of
 * its five buttons has a clipped caption or sits outside the dialog. The dialog is modal, so the
 * check runs in an Application.Idle handler that fires inside the dialog's message loop. The
 * handler measures the buttons and then cancels the dialog, which lets the toolbar call return.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace WinSchedulePrintDemo.Tests
{
    public class PageSetupTests
    {
        // File > Page Setup > Monthly Style opens the page setup dialog with every button's caption whole and in view.
        [Fact]
        public void PageSetup_ShowsEachButtonsCaptionWholeInsideTheDialog()
        {
            MainDialogTests.Run((main, child) =>
            {
                Button[] cut = null;
                EventHandler idle = null;
                idle = (s, e) =>
                {
                    UltraPageSetup dialog = Application.OpenForms.OfType<UltraPageSetup>().FirstOrDefault(f => f.Visible);
                    if (dialog == null)
                        return;
                    // Unhooking first makes the check run once, even if more idle events arrive
                    // before the dialog has closed.
                    Application.Idle -= idle;
                    Button[] buttons = { dialog.PageButton, dialog.PrintButton, dialog.PreviewButton, dialog.OkButton, dialog.CancelDialogButton };
                    // A button counts as cut when it is narrower than its preferred size, or when
                    // its screen rectangle, mapped into the dialog's client coordinates, is not
                    // wholly inside the client area.
                    cut = buttons.Where(b => b.Width < b.PreferredSize.Width || !dialog.ClientRectangle.Contains(dialog.RectangleToClient(b.RectangleToScreen(b.ClientRectangle)))).ToArray();
                    dialog.CancelDialogButton.PerformClick();
                };
                Application.Idle += idle;
                const BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
                Type type = typeof(WinSchedule_Print_Demo_VB.CalendarInfoDialog);
                UltraToolbarsManager manager = (UltraToolbarsManager)type.GetProperty("tbMain", flags).GetValue(child);
                type.GetMethod("tbMain_ToolClick", flags).Invoke(child, new object[] { manager, new ToolClickEventArgs(manager.Tools["PageSetupMonthlyStyle"]) });
                // Unhooks again in case no visible dialog was ever seen; then cut is still null
                // and the Select below throws, failing the test.
                Application.Idle -= idle;

                // Projecting to captions makes a failure message list the text of each clipped
                // button.
                Assert.Empty(cut.Select(b => b.Text));
            });
        }
    }
}
