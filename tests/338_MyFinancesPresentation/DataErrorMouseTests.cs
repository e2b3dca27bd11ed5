/*
 * Reproduces an emptied Amount cell being refused when the user presses on another row. It then
 * checks that the grid lets go of the mouse once the error box is answered. The box is modal, so a
 * handler on Application.Idle, which runs while the box waits, finds it among the open forms. The
 * handler records the box's caption and presses its first button.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using MyFinances.Presentation;
using Xunit;

namespace MyFinances.Tests
{
    public class DataErrorMouseTests
    {
        /// <summary>
        /// Calls a protected mouse or key handler of Control by name, as a real event would.
        /// </summary>
        static void Press(Control control, string handler, object e)
        {
            typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new[] { e });
        }

        // An emptied Amount refused on a click on another row: after the message the grid holds the mouse no more, and the mouse above it is no line.
        [Fact]
        public void AmountRefusedOnAClick_LetsTheMouseGo()
        {
            Form form = (Form)typeof(AccountsView).Assembly.GetType("MyFinances.Presentation.Program")
                .GetMethod("CreateMainForm", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);
            try
            {
                form.Show();
                Application.DoEvents();
                AccountsView view = form.Controls.OfType<AccountsView>().Single();
                UltraGrid grid = (UltraGrid)typeof(AccountsView).GetField("transactionsGrid", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(view);
                grid.ActiveCell = grid.Rows[1].Cells["Amount"];
                Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode));
                // The editor's text box is emptied, giving the value the grid is to refuse.
                grid.Controls.OfType<TextBox>().Single().Text = "";
                string message = null;
                EventHandler answer = null;
                answer = (s, e) =>
                {
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                    if (box == null || !box.Visible)
                        return;
                    // Unhooks itself at once, so only the first box is answered.
                    Application.Idle -= answer;
                    message = box.Text;
                    box.Controls.OfType<Button>().First().PerformClick();
                };
                Application.Idle += answer;
                Rectangle other = grid.Rows[4].Cells["Amount"].GetUIElement(null, null).Rect;
                // Capture is taken as a real press would take it, so releasing it is left to the
                // refusal path.
                grid.Capture = true;
                Press(grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, other.X + 5, other.Y + 5, 0));
                // The box has been answered by now; the handler is unhooked in case no box
                // appeared.
                Application.Idle -= answer;
                Assert.Equal("Data Error", message);
                Assert.False(grid.Capture);
                // A plain move above the grid must run without error once the capture is gone.
                Press(grid, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, 20, -30, 0));
            }
            finally
            {
                form.Close();
            }
        }
    }
}
