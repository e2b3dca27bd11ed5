/*
 * Checks that choosing Red Category from the Categorize menu in the collapsed Options group, then
 * saving, makes the day view draw the appointment in that category's colour. The test opens the
 * dialog for the first appointment, opens the group's drop-down and reaches the menu through the
 * ribbon view's private drop-down field. It then picks the category and clicks the visible Save
 * item. Finally it renders the day view into a bitmap and searches its middle column of pixels for
 * the category's exact back colour.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using AppointmentDialog2007_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace AppointmentDialog2007CS.Tests
{
    public class CategorizeTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();

        public void Dispose()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        private static IEnumerable<ToolStripItem> Items(Control root)
        {
            // Lazily yields the top-level items of every ToolStrip under root, recursing only into
            // controls that are not strips.
            return root.Controls.Cast<Control>().SelectMany(c => c is ToolStrip ? ((ToolStrip)c).Items.Cast<ToolStripItem>() : Items(c));
        }

        // Categorize → Red Category in the ribbon's Options group, then Save: the day view draws the appointment in the red category's colour.
        [Fact]
        public void CategorizeMenu_RedCategory_ThenSave_DrawsTheAppointmentRed()
        {
            this.app.Show();
            UltraDayView dayView = (UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single();
            UltraCalendarInfo calendar = dayView.CalendarInfo;
            calendar.DisplayAppointmentDialog(calendar.Appointments[0]);
            AppointmentDialog2007 dialog = Application.OpenForms.OfType<AppointmentDialog2007>().Single();
            Application.DoEvents();
            ToolStripItem options = Items(dialog).First(i => i.Text == "Options \u25BE");
            options.PerformClick();
            Control view = options.Owner;
            // Climbs parents until a control whose type is named RibbonView; the loop fails if
            // there is none.
            while (view.GetType().Name != "RibbonView")
                view = view.Parent;
            // The ribbon view keeps the group's popup in a private field; its first item hosts the
            // control whose strips carry the group's tools.
            ToolStripDropDown popup = (ToolStripDropDown)view.GetType().GetField("groupDropDown", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(view);
            ToolStripDropDownItem categorize = Items(((ToolStripControlHost)popup.Items[0]).Control).OfType<ToolStripDropDownItem>().First(i => i.Text.StartsWith("Categorize"));
            // The submenu is opened first, so its items exist to be clicked.
            categorize.ShowDropDown();
            categorize.DropDownItems.Cast<ToolStripItem>().First(i => i.Text == "Red Category").PerformClick();
            Application.DoEvents();
            Assert.Equal("Red", dialog.AppointmentCategory.Name);
            // Taken before saving, for comparison with the drawn pixels.
            System.Drawing.Color red = dialog.AppointmentCategory.Appearance.BackColor;
            Items(dialog).First(i => i.Text == "Save").PerformClick();
            // Clearing the selection draws the appointment unselected.
            calendar.SelectedAppointments.Clear();
            using (System.Drawing.Bitmap shot = new System.Drawing.Bitmap(dayView.Width, dayView.Height))
            {
                dayView.DrawToBitmap(shot, new System.Drawing.Rectangle(0, 0, dayView.Width, dayView.Height));
                // Scans every row at x = Width / 2 and passes if any pixel's ARGB exactly equals
                // the red category's.
                Assert.Contains(Enumerable.Range(0, shot.Height).Select(y => shot.GetPixel(dayView.Width / 2, y).ToArgb()), argb => argb == red.ToArgb());
            }
        }
    }
}
