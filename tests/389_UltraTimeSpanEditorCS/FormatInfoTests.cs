/*
 * Checks that the property grid on the sample form edits the time span editor's FormatInfo live.
 * The Days unit text starts as "days". Changing it through the same property descriptor the grid
 * uses turns the editor's "1 days" into "1 jours" at once, with no refresh call.
 */
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using UltraTimeSpanEditor_CS;
using Xunit;

public class FormatInfoTests
{
    [Fact]
    public void FormatInfoGrid_ShowsTheUnitTexts_AndAChangeShowsInTheEditor()
    {
        var form = new Form1();
        try
        {
            form.Show();
            Application.DoEvents();
            var editor = (UltraTimeSpanEditor)form.Controls.Find("ultraTimeSpanEditor1", true).Single();
            var grid = (PropertyGrid)form.Controls.Find("pgFormatInfo", true).Single();
            // The grid edits the format info's properties as its descriptors give them.
            var days = TypeDescriptor.GetProperties(grid.SelectedObject)["Days"];
            Assert.Equal("days", days.GetValue(grid.SelectedObject));
            days.SetValue(grid.SelectedObject, "jours");
            Assert.Equal("1 jours", editor.Text);
        }
        finally { form.Close(); }
    }
}
