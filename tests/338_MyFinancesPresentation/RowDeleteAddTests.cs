/*
 * Checks two keyboard paths on the main form's transactions grid. Delete on a row, answered Yes,
 * removes its transaction from the customer. Tab in the add row commits the typed text and moves
 * editing to the next shown cell. Run builds and shows the form and hands the view and its private
 * grid to the check. Press calls protected handlers as real input would.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using MyFinances.Contracts;
using MyFinances.Presentation;
using Xunit;

namespace MyFinances.Tests
{
    public class RowDeleteAddTests
    {
        static void Run(Action<AccountsView, UltraGrid> check)
        {
            Form form = (Form)typeof(AccountsView).Assembly.GetType("MyFinances.Presentation.Program")
                .GetMethod("CreateMainForm", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);
            try
            {
                form.Show();
                Application.DoEvents();
                AccountsView view = form.Controls.OfType<AccountsView>().Single();
                check(view, (UltraGrid)typeof(AccountsView).GetField("transactionsGrid", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(view));
            }
            finally
            {
                form.Close();
            }
        }

        static void Press(Control control, string handler, object e)
        {
            typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new[] { e });
        }

        [Fact]
        public void DeleteOnARow_AskedYes_DeletesItsTransaction()
        {
            Run((view, grid) =>
            {
                IBankTransaction second = (IBankTransaction)grid.Rows[2].ListObject;
                // The row must be active for Delete to act on it.
                grid.ActiveRow = grid.Rows[2];
                EventHandler answer = null;
                // The delete confirmation is modal; this idle handler finds it, unhooks itself and
                // presses Yes.
                answer = (s, e) =>
                {
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                    if (box == null || !box.Visible)
                        return;
                    Application.Idle -= answer;
                    box.Controls.OfType<Button>().First(b => b.Text.Replace("&", "") == "Yes").PerformClick();
                };
                Application.Idle += answer;
                // The box is answered inside this call; the handler is unhooked afterwards in case
                // none showed.
                Press(grid, "OnKeyDown", new KeyEventArgs(Keys.Delete));
                Application.Idle -= answer;
                Assert.DoesNotContain(second, view.Customer.Transactions);
            });
        }

        [Fact]
        public void TabOnTheAddRow_EditsItsNextShownCell()
        {
            Run((view, grid) =>
            {
                Rectangle cell = grid.Rows.TemplateAddRow.Cells["Description"].GetUIElement(null, null).Rect;
                // A press on the add row's Description cell starts editing it with a text box.
                Press(grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0));
                TextBox box = grid.Controls.OfType<TextBox>().Single();
                box.Text = "Bonus";
                // Tab is sent to the editor's text box, where the text was typed.
                Press(box, "OnKeyDown", new KeyEventArgs(Keys.Tab));
                // The add row has become a transaction holding the typed description, and editing
                // has moved on to Date, the next shown column.
                Assert.Equal("Bonus", ((IBankTransaction)grid.ActiveRow.ListObject).Description);
                Assert.Equal("Date", grid.ActiveCell.Column.Key);
                Assert.True(grid.ActiveCell.IsInEditMode);
            });
        }
    }
}
