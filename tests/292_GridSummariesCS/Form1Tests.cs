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
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        [Fact]
        public void Form_ShowsTheItemsWithTheirSummaries_AndNumbersTheAddRowOnePastTheRows()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = Field<UltraGrid>(form, "ultraGrid1");
                Assert.Equal(10, grid.Rows.Count);
                Assert.Equal("Unit Price", grid.DisplayLayout.Bands[0].Columns[1].Header.Caption);
                Assert.Equal("Total Items Sold = {0}", grid.DisplayLayout.Bands[0].Summaries["S0"].DisplayFormat);

                object productId = null;
                grid.InitializeTemplateAddRow += (s, e) => productId = e.TemplateAddRow.Cells["Product ID"].Value;
                grid.DataSource = Field<UltraDataSource>(form, "ultraDataSource1");
                Assert.Equal(11, productId);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
