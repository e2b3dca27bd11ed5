/*
 * Applies a formula that references column XFD, first under the starting workbook format and then
 * under the second. The first try shows the error label and leaves the result empty; after the
 * format list is switched to index 1, the same formula solves to 5. The form is closed in finally.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Excel_Formula_Solving_CS.Tests
{
    public class WorkbookFormatLimitsTests
    {
        [Fact]
        public void ApplyFormula_PastColumnIV_ShowsTheErrorUnderExcel97To2003Only()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                ((UltraComboEditor)form.Controls.Find("cmbFormula", true).Single()).Text = "=XFD1+A2";
                // The format list starts at Excel97To2003, whose worksheets end at column IV.
                ((UltraButton)form.Controls.Find("btnApplyFormula", true).Single()).PerformClick();
                Assert.Equal(global::Excel_Formula_Solving_CS.Properties.Resources.Error, form.Controls.Find("lblResult", true).Single().Text);
                Assert.Equal(string.Empty, form.Controls.Find("txtResult", true).Single().Text);
                ((UltraComboEditor)form.Controls.Find("cmbWorkbookFormat", true).Single()).SelectedIndex = 1;
                ((UltraButton)form.Controls.Find("btnApplyFormula", true).Single()).PerformClick();
                Assert.Equal("5", form.Controls.Find("txtResult", true).Single().Text);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
