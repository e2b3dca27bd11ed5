/*
 * Checks that applying a formula typed without its leading equals sign sets the result label to
 * the error text. The form is shown and pumped before use, and the finally block closes it even
 * when an assertion fails.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Excel_Formula_Solving_CS.Tests
{
    public class FormulaTests
    {
        [Fact]
        public void ApplyFormula_WithoutTheEqualSign_ShowsTheError()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                ((UltraComboEditor)form.Controls.Find("cmbFormula", true).Single()).Text = "SUM(A1,B2)";
                ((UltraButton)form.Controls.Find("btnApplyFormula", true).Single()).PerformClick();
                Assert.Equal(global::Excel_Formula_Solving_CS.Properties.Resources.Error, form.Controls.Find("lblResult", true).Single().Text);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
