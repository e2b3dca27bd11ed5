/*
 * Shows the grid summaries form and checks its grid: the bound rows, the computed Total column,
 * the summaries the form defines under the keys S0 to S3, and how the template add row numbers a
 * new product. Every test builds its own Form1, shows it, and closes it in finally. The grid and
 * data source are reached through a reflection helper. Summary texts are compared as whole
 * strings, so each assertion fixes both the value and its format. One test adds its own summaries
 * to check each summary type, hidden rows and summary positions.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDataSource;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace GridSummaries_CS.Tests
{
    public class Form1Tests
    {
        private static T Field<T>(Form1 form, string name)
        {
            // A wrong name makes GetField return null, so the test fails here with a
            // NullReferenceException.
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        [Fact]
        public void Form_ShowsTheItems_AndNumbersTheAddRowOnePastTheRows()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                // Pumps messages once, so the grid has bound its rows before they are counted.
                Application.DoEvents();
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                Assert.Equal(10, grid.Rows.Count);
                Assert.Equal("Unit Price", grid.DisplayLayout.Bands[0].Columns[1].Header.Caption);

                object productId = null;
                // The handler is attached before rebinding, so it sees the template add row that
                // rebinding creates; the form itself fills in Product ID.
                grid.InitializeTemplateAddRow += (s, e) => productId = e.TemplateAddRow.Cells["Product ID"].Value;
                grid.DataSource = Field<UltraDataSource>(form, "ultraDataSource1");
                // With 10 rows the add row's Product ID is 11. The comparison is on object, so the
                // value must be a boxed int, not a long or a decimal.
                Assert.Equal(11, productId);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Form_ComputesEachTotalAndTheFourSummaries_AndRecomputesThemAfterAChange()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                SummaryValuesCollection summaries = grid.Rows.SummaryValues;
                // The two totals differ by 375.6 for 10 more sold, which is 37.56 each, so row 0's
                // 12958.2 is 345 × 37.56.
                Assert.Equal(12958.2m, grid.Rows[0].Cells["Total"].Value);
                Assert.Equal("Total Items Sold = 8039", summaries["S0"].SummaryText);
                Assert.Equal("Average Price = 38.65", summaries["S1"].SummaryText);
                Assert.Equal("Total = 254538.77", summaries["S2"].SummaryText);
                Assert.Equal("Standard Deviation = 1387.1021", summaries["S3"].SummaryText);

                // Setting Value commits without edit mode. The row's Total and the summaries are
                // recomputed at once: S0 rises by exactly 10, and S2 rises by the same 375.6 as
                // the row total.
                grid.Rows[0].Cells["Number Sold"].Value = 355;
                Assert.Equal(13333.8m, grid.Rows[0].Cells["Total"].Value);
                Assert.Equal("Total Items Sold = 8049", summaries["S0"].SummaryText);
                Assert.Equal("Total = 254914.37", summaries["S2"].SummaryText);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void SummaryKinds_ComputeOverTheShownRows_InTheirPlaces()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                // The summaries added here sit alongside S0 to S3 and are read from the same
                // SummaryValues collection.
                band.Summaries.Add("sum", SummaryType.Sum, band.Columns["Number Sold"]);
                band.Summaries.Add("avg", SummaryType.Average, band.Columns["Unit Price"]);
                // A DisplayFormat replaces the whole text, caption included, which is why min
                // reads just 3.0.
                band.Summaries.Add("min", SummaryType.Minimum, band.Columns["Unit Price"]).DisplayFormat = "{0:0.0}";
                band.Summaries.Add("max", SummaryType.Maximum, band.Columns["Unit Price"]);
                band.Summaries.Add("count", SummaryType.Count, band.Columns["Product ID"]);
                // A formula summary that has no column; SummaryPosition.Right places it by
                // position rather than under a column.
                band.Summaries.Add("range", "max( [Number Sold] ) - min( [Number Sold] )", SummaryPosition.Right, null);
                band.Summaries.Add("noNumbers", "average( [Product ID] )", SummaryPosition.Left, null);
                SummaryValuesCollection values = grid.Rows.SummaryValues;
                Assert.Equal("Sum = 8039", values["sum"].SummaryText);
                // The built-in Average shows three decimals, while the form's S1 shows 38.65, so
                // S1 carries its own format.
                Assert.Equal("Average = 38.647", values["avg"].SummaryText);
                Assert.Equal("3.0", values["min"].SummaryText);
                Assert.Equal("Maximum = 101.76", values["max"].SummaryText);
                Assert.Equal("Count = 10", values["count"].SummaryText);
                Assert.Equal("4619", values["range"].SummaryText);
                // The formula's average over Product ID gives the #DIV/0! text instead of a
                // number.
                Assert.Equal("#DIV/0!", values["noNumbers"].SummaryText);

                // Hidden rows are left out; several summaries under one column stand on successive levels.
                grid.Rows[7].Hidden = true;
                // Hiding row 7 drops the count to 9 and raises the minimum price from 3.0 to 6.0,
                // so row 7 held the lowest price.
                Assert.Equal("Count = 9", values["count"].SummaryText);
                Assert.Equal("6.0", values["min"].SummaryText);
                // Summaries under one column stack on levels counted from 0, and S3 sits on level
                // 1 under Number Sold.
                Assert.Same(values["S3"], values.GetSummaryValueFromPosition(SummaryPosition.UseSummaryPositionColumn, band.Columns["Number Sold"], 1));
                Assert.Same(values["range"], values.GetSummaryValueFromPosition(SummaryPosition.Right, null, 0));
                // With no display area, sum no longer takes a level, so level 2 under Number Sold
                // is empty.
                band.Summaries["sum"].SummaryDisplayArea = SummaryDisplayAreas.None;
                Assert.Null(values.GetSummaryValueFromPosition(SummaryPosition.UseSummaryPositionColumn, band.Columns["Number Sold"], 2));
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void TypingAPriceInTheAddRow_AddsTheItemWithTheNextProductId()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                // Passing null arguments gives the cell's element in the grid, and its Rect is in
                // grid client coordinates, which is what the click needs.
                System.Drawing.Rectangle cell = grid.Rows.TemplateAddRow.Cells["Unit Price"].GetUIElement(null, null).Rect;
                // Calling the protected OnMouseDown 5 pixels inside the cell puts the add row's
                // cell into edit mode without a real mouse.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0) });
                // While a cell is being edited, the editor is the grid's only TextBox, so Single
                // fails the test if edit mode never started.
                grid.Controls.OfType<TextBox>().Single().Text = "10";
                // Leaving edit mode commits the add row: the item becomes row 10 with Product ID
                // 11, and the template add row moves on to 12.
                grid.PerformAction(UltraGridAction.ExitEditMode);
                Assert.Equal(11, grid.Rows.Count);
                Assert.Equal(11, System.Convert.ToInt32(grid.Rows[10].Cells["Product ID"].Value));
                Assert.Equal(10m, System.Convert.ToDecimal(grid.Rows[10].Cells["Unit Price"].Value));
                Assert.Equal(12, grid.Rows.TemplateAddRow.Cells["Product ID"].Value);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
