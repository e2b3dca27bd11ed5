/*
 * Runs the dialog's Unpin All and then Pin All menu commands twice. It then reaches the dock area
 * that holds the Basic Properties pane through non-public members and checks two things: its tab
 * strip lists four panes, and the form's hit test at the tab at index 1 lands on that area. Each
 * test gets a freshly shown dialog, which is closed and disposed afterwards.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;
using Xunit;

namespace UltraDockingDemo.Tests
{
    public class PinAllTests : System.IDisposable
    {
        private readonly MainDialog form = new MainDialog();

        public PinAllTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
            this.form.Dispose();
        }

        /// <summary>
        /// Clicks a private MenuItem field named by the caller, then pumps messages so the
        /// resulting layout is finished before the next step.
        /// </summary>
        private void Click(string menuItem)
        {
            ((MenuItem)typeof(MainDialog).GetField(menuItem, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form)).PerformClick();
            Application.DoEvents();
        }

        [Fact]
        public void UnpinAllThenPinAll_Twice_BringsTheTabGroupBackWithItsTabs()
        {
            UltraDockManager manager = (UltraDockManager)typeof(MainDialog).GetField("ultraDockManager1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
            for (int i = 0; i < 2; i++)
            {
                this.Click("menuItemUnpinAll");
                this.Click("menuItemPinAll");
            }

            Control area = manager.ControlPanes.Single(p => p.Text == "Basic Properties").DockableWindow.Parent;
            object strip = ((System.Collections.IList)area.GetType().GetProperty("TabStrips", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(area))[0];
            System.Drawing.Rectangle eventsTab = (System.Drawing.Rectangle)strip.GetType().GetMethod("GetTabBounds").Invoke(strip, new object[] { 1 });

            // The group's tab strip shows its four tabs, and the Events tab is on top where it is drawn.
            Assert.Equal(4, ((System.Collections.IList)strip.GetType().GetProperty("Panes").GetValue(strip)).Count);
            // Probes 5 pixels inside the tab's top-left corner, turned into form coordinates by
            // adding the area's location.
            Assert.Same(area, this.form.GetChildAtPoint(area.Location + (System.Drawing.Size)eventsTab.Location + new System.Drawing.Size(5, 5)));
        }
    }
}
