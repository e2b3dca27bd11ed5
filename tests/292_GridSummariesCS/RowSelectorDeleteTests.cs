/*
 * Clicks a row selector on the grid summaries form, deletes the selected row with the Delete key,
 * and answers the confirmation box with Yes. Mouse and key events reach the grid through its
 * protected handlers, which Press calls by reflection. The message box is modal, so the Yes click
 * is made from an Application.Idle handler that waits until the box is visible.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDataSource;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace GridSummaries_CS.Tests
{
    public class RowSelectorDeleteTests
    {
        private static T Field<T>(Form1 form, string name)
        {
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        /// <summary>
        /// handler names a protected Control method that takes one event-args object, such as
        /// OnMouseDown or OnKeyDown.
        /// </summary>
        private static void Press(Control control, string handler, object e)
        {
            typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new[] { e });
        }

        // A click on the fourth row's selector selects it; Delete, answered Yes, takes it out of the data source and the summaries.
        [Fact]
        public void RowSelectorClick_SelectsTheRow_AndDeleteTakesItOutOfTheDataSource()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                UltraGridRow fourth = grid.Rows[3];
                Rectangle cell = fourth.Cells[0].GetUIElement(null, null).Rect;
                // Five pixels to the left of the first cell lands on the row selector, which
                // selects the whole row and makes it active.
                Press(grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, cell.X - 5, cell.Y + 5, 0));
                Assert.Equal(new[] { fourth }, grid.Selected.Rows.ToArray());
                Assert.Same(fourth, grid.ActiveRow);
                EventHandler answer = null;
                answer = (s, e) =>
                {
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                    // Idle fires repeatedly, and until the box is visible the handler returns and
                    // waits for the next round.
                    if (box == null || !box.Visible)
                        return;
                    // The handler unhooks itself before clicking, so it acts only once.
                    Application.Idle -= answer;
                    // Ampersands are stripped because a button caption can carry a mnemonic
                    // marker.
                    box.Controls.OfType<Button>().First(b => b.Text.Replace("&", "") == "Yes").PerformClick();
                };
                Application.Idle += answer;
                // This call returns only after the modal box has closed, which the idle handler
                // brings about.
                Press(grid, "OnKeyDown", new KeyEventArgs(Keys.Delete));
                // Unhooked again in case the box never appeared, so the handler does not outlive
                // the test.
                Application.Idle -= answer;
                Assert.Equal(9, Field<UltraDataSource>(form, "ultraDataSource1").Rows.Count);
                Assert.Equal(9, grid.Rows.Count);
                // S0 falls from 8039 to 7142, so the deleted fourth row had 897 items sold.
                Assert.Equal("Total Items Sold = 7142", grid.Rows.SummaryValues["S0"].SummaryText);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
