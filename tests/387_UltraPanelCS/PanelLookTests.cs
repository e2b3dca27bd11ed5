using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using UltraPanel_CS;
using Xunit;

public class PanelLookTests
{
    // A border style picked in the sample leaves its room round the panel's client area, where the panel draws it.
    [Fact]
    public void BorderStyleRaised_InsetsTheClientAreaByTheBorder()
    {
        var form = new Form1();
        try
        {
            form.Show();
            Application.DoEvents();
            var panel = (UltraPanel)form.Controls.Find("ultraPanel1", true).Single();
            ((UltraComboEditor)form.Controls.Find("uceBorderStyle", true).Single()).Value = UIElementBorderStyle.Raised;
            Application.DoEvents();
            Assert.Equal(UIElementBorderStyle.Raised, panel.BorderStyle);
            Assert.Equal(new System.Drawing.Rectangle(2, 2, panel.ClientSize.Width - 4, panel.ClientSize.Height - 4), panel.ClientArea.Bounds);
        }
        finally { form.Close(); }
    }
}
