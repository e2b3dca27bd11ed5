using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using UltraPanel_CS;
using Xunit;

public class ScrollRedrawTests
{
    // A scroll of the panel draws its whole scroll bar anew in the panel's look, so no pieces of the old thumb stay.
    [Fact]
    public void ScrollingThePanel_RedrawsItsWholeScrollBar()
    {
        var form = new Form1();
        try
        {
            form.Show();
            Application.DoEvents();
            var panel = (UltraPanel)form.Controls.Find("ultraPanel1", true).Single();
            // The vertical bar the client area scrolls by, clicked on its down arrow.
            var bar = (ScrollBar)typeof(ScrollableControl).GetField("vscrollbar", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(panel.ClientArea);
            var drawn = Rectangle.Empty;
            bar.Paint += (sender, e) => drawn = drawn.IsEmpty ? e.ClipRectangle : Rectangle.Union(drawn, e.ClipRectangle);
            var click = new MouseEventArgs(MouseButtons.Left, 1, bar.Width / 2, bar.Height - bar.Width / 2, 0);
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(bar, new object[] { click });
            typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(bar, new object[] { click });
            Application.DoEvents();
            Assert.True(bar.Value > bar.Minimum);
            Assert.Equal(bar.ClientRectangle, drawn);
        }
        finally { form.Close(); }
    }
}
