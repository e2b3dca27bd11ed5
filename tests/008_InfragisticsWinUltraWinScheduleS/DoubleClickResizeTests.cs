using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS008.Tests
{
    /// <summary>A double click whose second press begins a resize at an appointment's bottom edge opens that appointment's dialog,
    /// also where the pointer is released just off it (the double click comes with the release, before the resize ends).</summary>
    public class DoubleClickResizeTests : IDisposable
    {
        private readonly frmMain form = new frmMain();

        public DoubleClickResizeTests()
        {
            this.form.Show();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        [Fact]
        public void DoubleClickBeginningAResize_OpensTheAppointmentsDialog()
        {
            UltraDayView dayView = (UltraDayView)this.form.Controls.Find("dayView", true).Single();
            Appointment appointment = dayView.CalendarInfo.Appointments.Add(DateTime.Today.AddHours(7), DateTime.Today.AddHours(7).AddMinutes(45), "Stand-up");
            appointment.OwnerKey = "OneCalendar";
            // The box ends halfway down the 7:30 slot row (18 pixels high): the release, 5 pixels lower, is in the same row but off the box.
            int bottom = Enumerable.Range(0, dayView.Height).First(y => dayView.DateTimeFromPoint(new System.Drawing.Point(58, y)) == DateTime.Today.AddHours(7.5)) + 9;
            string shown = null;
            Timer answer = new Timer { Interval = 50 };
            answer.Tick += (s, e) =>
            {
                Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Controls["cancel"] != null);
                if (dialog == null)
                    return;
                shown = dialog.Controls["subject"].Text + " " + ((DateTimePicker)dialog.Controls["end"]).Value.ToString("HH:mm");
                ((Button)dialog.Controls["cancel"]).PerformClick();
            };
            answer.Start();
            try
            {
                FrmMainTests.Mouse(dayView, "OnMouseDown", 58, bottom - 2);
                FrmMainTests.Mouse(dayView, "OnMouseUp", 58, bottom - 2);
                FrmMainTests.Mouse(dayView, "OnMouseDown", 58, bottom - 2);
                FrmMainTests.Mouse(dayView, "OnMouseMove", 58, bottom + 5);
                FrmMainTests.Mouse(dayView, "OnMouseDoubleClick", 58, bottom + 5);
                FrmMainTests.Mouse(dayView, "OnMouseUp", 58, bottom + 5);
            }
            finally
            {
                answer.Dispose();
            }

            Assert.Equal("Stand-up 07:45", shown);
        }
    }
}
