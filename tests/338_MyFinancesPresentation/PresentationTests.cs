/*
 * Opens the full main form and checks the accounts view against the first customer. It covers the
 * grid's contents and layout, the charts and their labels, the row edit template's OK and Cancel,
 * new rows and the navigation pane, plus the placeholder view on its own. Run builds the form
 * through the private Program.CreateMainForm, shows it, runs the check and always closes it. Field
 * reads the view's private controls by name. Message boxes are answered by AnswerMessageBoxOf from
 * Application.Idle, which runs while a modal box waits.
 */
using System.Drawing;
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinChart;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;
using MyFinances.Contracts;
using MyFinances.DataAccess;
using MyFinances.Presentation;
using Xunit;

namespace MyFinances.Tests
{
    public class PresentationTests
    {
        /// <summary>
        /// Reads a private instance field declared on the owner's runtime type. A wrong name makes
        /// GetField return null, and the read then fails with a null reference.
        /// </summary>
        static T Field<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(owner);
        }

        static void Run(Action<AccountsView> check)
        {
            Form form = (Form)typeof(AccountsView).Assembly.GetType("MyFinances.Presentation.Program")
                .GetMethod("CreateMainForm", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);
            try
            {
                // One pass of the message loop after Show lets messages queued by showing the form
                // run before the check.
                form.Show();
                Application.DoEvents();
                // The view is looked up among the form's direct controls and must be the only one
                // there.
                check(form.Controls.OfType<AccountsView>().Single());
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void DoubleClickingATransaction_ShowsItsEditTemplate()
        {
            Run(view =>
            {
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                Rectangle cell = grid.Rows[1].Cells["Category"].GetUIElement(null, null).Rect;
                // A first press on the Category cell puts it into edit mode and gives the grid a
                // text box.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0) });
                Control editor = grid.Controls.OfType<TextBox>().Single();
                // A second press, on that text box, makes up the double click that opens the edit
                // template.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(editor, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0) });
                Application.DoEvents();
                UltraGridRowEditTemplate template = Field<UltraGridRowEditTemplate>(view, "ultraGridRowEditTemplate");
                Assert.True(template.Visible);
                // The template must be bound to the clicked row, not just shown.
                Assert.Same(grid.Rows[1], template.Row);
            });
        }

        [Fact]
        public void Start_ShowsTheFirstCustomersTransactionsAndCharts()
        {
            Run(view =>
            {
                ICustomer customer = view.Customer;
                Assert.Equal(1, customer.ID);
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                // The grid is bound to the customer's own transaction list instance.
                Assert.Same(customer.Transactions, grid.DataSource);
                Assert.Equal(customer.Transactions.Count, grid.Rows.Count);
                UltraChart netWorth = Field<UltraChart>(view, "netWorthChart");
                Assert.Equal(ChartType.LineChart, netWorth.ChartType);
                // One point per month of the twelve-month history.
                Assert.Equal(12, ((NumericSeries)netWorth.Series[0]).Points.Count);
                string label = (string)Field<UltraFormattedLinkLabel>(view, "netWorthChangeFormattedLabel").Value;
                // The label shows the latest net worth in the current culture's currency format,
                // with two breaks between its lines.
                Assert.Contains(customer.NetWorthHistory[11].Value.ToString("c"), label);
                Assert.Contains("<br/><br/>", label);
            });
        }

        [Fact]
        public void AccountAnalysis_PutsEachCategoryUnderGainsOrLossesBySize()
        {
            Run(view =>
            {
                UltraChart chart = Field<UltraChart>(view, "accountAnalysisChart");
                Assert.Equal(ChartType.TreeMap, chart.ChartType);
                TreeMapSeries series = (TreeMapSeries)chart.Series[0];
                // Gains are the first top-level point and losses the last; each holds one child
                // point per category.
                TreeMapDataPoint gains = series.Points.Cast<TreeMapDataPoint>().First();
                TreeMapDataPoint losses = series.Points.Cast<TreeMapDataPoint>().Last();
                Assert.Equal("Gains", gains.Label);
                string[] gainCategories = gains.Points.Cast<TreeMapDataPoint>().Select(p => p.Label).ToArray();
                string[] lossCategories = losses.Points.Cast<TreeMapDataPoint>().Select(p => p.Label).ToArray();
                Assert.Contains("Salary", gainCategories);
                Assert.Contains("Rent", lossCategories);
                decimal rent = view.Customer.Transactions.Where(t => t.Category == "Rent").Sum(t => t.Amount);
                TreeMapDataPoint rentPoint = losses.Points.Cast<TreeMapDataPoint>().Single(p => p.Label == "Rent");
                // Loss amounts are negative and sizes positive, so the size is the negated sum.
                // Two Rent payments of -800 would give 1600. The size is a double, so it is
                // compared to six decimal places.
                Assert.Equal((double)-rent, rentPoint.SizeValue, 6);
            });
        }

        [Fact]
        public void TransactionsGrid_Layout_OrdersFormatsAndHidesTheColumns()
        {
            Run(view =>
            {
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                Assert.Equal("c", band.Columns["Amount"].Format);
                // Balance sits fifth in the visible order, counting from zero.
                Assert.Equal(4, band.Columns["Balance"].Header.VisiblePosition);
                Assert.True(band.Columns["CustomerID"].Hidden);
                Assert.True(band.Columns["StatementPeriod"].Hidden);
                Assert.False(band.Columns["Description"].Hidden);
                Assert.Equal("Items", band.Columns["Description"].Header.Caption);
                // The band uses the view's own edit template, and the add row sits on top with its
                // prompt.
                Assert.Same(Field<UltraGridRowEditTemplate>(view, "ultraGridRowEditTemplate"), band.RowEditTemplate);
                Assert.Equal(AllowAddNew.TemplateOnTop, grid.DisplayLayout.Override.AllowAddNew);
                Assert.Equal("Click here to add a transaction", grid.DisplayLayout.Override.TemplateAddRowPrompt);
            });
        }

        [Fact]
        public void EditTemplate_OkWritesTheEditsAndWorksTheBalancesOutAgain()
        {
            Run(view =>
            {
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                UltraGridRowEditTemplate template = Field<UltraGridRowEditTemplate>(view, "ultraGridRowEditTemplate");
                UltraGridRow row = grid.Rows[0];
                // Row 0 holds the newest transaction, whose balance closes the current month.
                IBankTransaction newest = (IBankTransaction)row.ListObject;
                decimal before = newest.Balance;
                Assert.True(row.ShowEditTemplate());
                Assert.True(template.Visible);
                // A shown template is as wide as the grid.
                Assert.Equal(grid.Width, template.Width);
                UltraGridCellProxy amount = Field<UltraGridCellProxy>(view, "ultraGridCellProxy3");
                // The third cell proxy edits Amount; 100 is added to its text.
                amount.Controls[0].Text = (newest.Amount + 100m).ToString();
                Field<UltraButton>(view, "ultraButton1").PerformClick();
                Assert.False(template.Visible);
                Assert.Equal(before + 100m, newest.Balance);
                // The newest balance rose by the same 100, and the last net worth point followed
                // it.
                Assert.Equal((double)newest.Balance, view.Customer.NetWorthHistory[11].Value);
            });
        }

        [Fact]
        public void EditTemplate_CancelDropsTheEdits_AndANewTransactionIsTakenOut()
        {
            Run(view =>
            {
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                IBankTransaction newest = (IBankTransaction)grid.Rows[0].ListObject;
                string description = newest.Description;
                grid.Rows[0].ShowEditTemplate();
                // The first cell proxy edits Description, and the second button drops the change.
                Field<UltraGridCellProxy>(view, "ultraGridCellProxy1").Controls[0].Text = "Changed";
                Field<UltraButton>(view, "ultraButton2").PerformClick();
                Assert.Equal(description, newest.Description);

                int count = view.Customer.Transactions.Count;
                // AddNew fills in the customer's ID and adds the row at once; CancelEdit takes it
                // out again.
                IBankTransaction added = view.Customer.Transactions.AddNew();
                Assert.Equal(view.Customer.ID, added.CustomerID);
                Assert.Equal(count + 1, view.Customer.Transactions.Count);
                ((System.ComponentModel.IEditableObject)added).CancelEdit();
                Assert.Equal(count, view.Customer.Transactions.Count);
            });
        }

        /// <summary>Runs the action and answers the message box it shows with OK; returns the box's text.</summary>
        static string AnswerMessageBoxOf(Action action)
        {
            string text = null;
            EventHandler answer = null;
            // Looks on each idle pass for a visible box and answers it once, unhooking itself
            // first.
            answer = (s, e) =>
            {
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                if (box == null || !box.Visible)
                    return;
                Application.Idle -= answer;
                // The message body, not the caption, is read from the box's private msgbox_text
                // field.
                text = (string)box.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(box);
                // Button texts may carry an ampersand for their access key, so it is stripped
                // before comparing with OK.
                box.Controls.OfType<Button>().First(b => b.Text.Replace("&", "") == "OK").PerformClick();
            };
            Application.Idle += answer;
            try
            {
                action();
            }
            finally
            {
                // Unhooked here as well in case the action showed no box; the result is then null.
                Application.Idle -= answer;
            }
            return text;
        }

        [Fact]
        public void EditTemplate_OkWithAnAmountThatIsNoNumber_IsRefusedWithTheGridsMessage()
        {
            Run(view =>
            {
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                UltraGridRowEditTemplate template = Field<UltraGridRowEditTemplate>(view, "ultraGridRowEditTemplate");
                IBankTransaction newest = (IBankTransaction)grid.Rows[0].ListObject;
                decimal amount = newest.Amount;
                grid.Rows[0].ShowEditTemplate();
                // Text that is no number goes into the Amount editor.
                Field<UltraGridCellProxy>(view, "ultraGridCellProxy3").Controls[0].Text = "abc";

                string message = AnswerMessageBoxOf(() => Field<UltraButton>(view, "ultraButton1").PerformClick());

                // The grid's own message names the refused text, the template stays open and the
                // amount is unchanged.
                Assert.Contains("abc", message);
                Assert.True(template.Visible);
                Assert.Equal(amount, newest.Amount);
                // Cancel closes the template before the form is closed.
                Field<UltraButton>(view, "ultraButton2").PerformClick();
            });
        }

        [Fact]
        public void EditTemplateOfTheAddRow_OkAddsTheTransaction_UnderItsDate()
        {
            Run(view =>
            {
                UltraGrid grid = Field<UltraGrid>(view, "transactionsGrid");
                int count = view.Customer.Transactions.Count;
                // The test expects the new transaction, dated an hour after the second row's, to
                // sort in as row 1, with the old row 1 moving down to row 2.
                DateTime date = ((IBankTransaction)grid.Rows[1].ListObject).Date.AddHours(1);
                Assert.True(grid.Rows.TemplateAddRow.ShowEditTemplate());
                Field<UltraGridCellProxy>(view, "ultraGridCellProxy1").Controls[0].Text = "Bookshop";
                Field<UltraGridCellProxy>(view, "ultraGridCellProxy2").Controls[0].Text = date.ToString();
                Field<UltraGridCellProxy>(view, "ultraGridCellProxy3").Controls[0].Text = "-40";
                Field<UltraGridCellProxy>(view, "ultraGridCellProxy4").Controls[0].Text = "Books";
                Field<UltraButton>(view, "ultraButton1").PerformClick();

                Assert.Equal(count + 1, view.Customer.Transactions.Count);
                IBankTransaction added = (IBankTransaction)grid.Rows[1].ListObject;
                Assert.Equal("Bookshop", added.Description);
                Assert.Equal(-40m, added.Amount);
                Assert.Equal("Books", added.Category);
                // Its balance works on from the row below it: that row's balance less 40.
                Assert.Equal(((IBankTransaction)grid.Rows[2].ListObject).Balance - 40m, added.Balance);
            });
        }

        [Fact]
        public void AccountNavigation_BuildsTheAccountsTreeAndQuickLinks()
        {
            Run(view =>
            {
                AccountNavControl nav = Field<AccountNavControl>(view, "accountNavControl");
                UltraExplorerBar bar = Field<UltraExplorerBar>(nav, "explorerBar");
                Assert.Equal(2, bar.Groups.Count);
                Assert.Equal("Available Accounts", bar.Groups[0].Text);
                UltraTree tree = bar.Groups[0].Container.Controls.OfType<UltraTree>().Single();
                // The first tree root holds six accounts and starts expanded. The second group
                // lists five links, the last of them for synchronizing with the bank.
                Assert.Equal(6, tree.Nodes[0].Nodes.Count);
                Assert.True(tree.Nodes[0].Expanded);
                Assert.Equal(5, bar.Groups[1].Items.Count);
                Assert.Equal("Synchronize with the bank", bar.Groups[1].Items[4].Text);
            });
        }

        [Fact]
        public void PlaceholderView_IsItsOwnSurface_WithTheMessage()
        {
            PlaceholderView view = new PlaceholderView();
            try
            {
                // The placeholder serves as its own visual surface.
                Assert.Same(view, ((IVisualSurface)view).VisualSurface);
                Assert.Contains(view.Controls.OfType<UltraLabel>(), l => l.Text == "Coming soon");
            }
            finally
            {
                view.Dispose();
            }
        }

        [Fact]
        public void PlaceholderMessageFillsOnlyTheAreaBelowTheDivider()
        {
            using (PlaceholderView view = new PlaceholderView { Size = new Size(300, 200) })
            {
                view.PerformLayout();
                // The label leaves the top 8 pixels to the divider and fills the rest: 200 - 8 =
                // 192 high, across the full 300 width.
                Assert.Equal(new Rectangle(0, 8, 300, 192), view.Controls.OfType<UltraLabel>().Single().Bounds);
            }
        }
    }
}
