/*
 * Sends one wheel notch down to the panel's client area and checks that it scrolls and invalidates
 * its entire client rectangle, not only the strip that moved into view.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using UltraPanel_CS;
using Xunit;

public class WheelRedrawTests
{
    // A wheel scroll of the panel draws its whole area anew, so no strips of the old places stay.
    [Fact]
    public void WheelScrollingThePanel_RedrawsItsWholeArea()
    {
        var form = new Form1();
        try
        {
            form.Show();
            Application.DoEvents();
            var area = ((UltraPanel)form.Controls.Find("ultraPanel1", true).Single()).ClientArea;
            var invalid = Rectangle.Empty;
            // Collects the union of every invalidated rectangle. Starting from Empty pulls the
            // origin into the union, which does no harm because ClientRectangle starts at 0,0.
            area.Invalidated += (sender, e) => invalid = Rectangle.Union(invalid, e.InvalidRect);
            // A delta of -120 is one standard wheel notch toward the user, which scrolls down, so
            // AutoScrollPosition.Y must become negative.
            typeof(Control).GetMethod("OnMouseWheel", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(area, new object[] { new MouseEventArgs(MouseButtons.None, 0, 10, 10, -120) });
            Assert.True(area.AutoScrollPosition.Y < 0);
            Assert.Equal(area.ClientRectangle, invalid);
        }
        finally { form.Close(); }
    }
}
