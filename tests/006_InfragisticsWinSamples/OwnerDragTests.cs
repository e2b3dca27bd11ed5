/*
 * Checks that dragging an appointment from Bill's column into Ted's column hands it to Ted. The
 * test opens the sample's main form and reaches its day view through reflection. It then pins
 * Bill's appointment to 10:00–10:30 and replays a left-button drag by calling the control's
 * protected mouse handlers directly. Those calls need no real cursor or window messages. The form
 * is closed in a finally block, so it is closed whether or not the assertion passes.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Samples;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace InfragisticsWinSamples006.Tests
{
    /// <summary>An appointment dragged into another owner's column moves to that owner.</summary>
    public class OwnerDragTests
    {
        /// <summary>
        /// Binding flags for non-public instance members: the form's designer field, the protected
        /// mouse handlers and the view's AppointmentBounds method.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic;

        /// <summary>
        /// Calls the named protected Control handler, such as OnMouseDown, with a one-click
        /// MouseEventArgs at the given point and a wheel delta of zero, as if the view had received
        /// that mouse event.
        /// </summary>
        private static void Mouse(Control view, string method, Point point, MouseButtons button)
        {
            typeof(Control).GetMethod(method, Instance).Invoke(view, new object[] { new MouseEventArgs(button, 1, point.X, point.Y, 0) });
        }

        [Fact]
        public void DraggingBillsAppointmentIntoTedsColumn_GivesItToTed()
        {
            var form = new frmMain();
            try
            {
                form.Show();
                var view = (UltraDayView)typeof(frmMain).GetField("ultraDayView1", Instance).GetValue(form);
                // Single throws unless exactly one appointment has the owner key "Bill".
                Appointment appointment = view.CalendarInfo.Appointments.Cast<Appointment>().Single(a => a.OwnerKey == "Bill");
                // Its times follow the clock, so it is set to 10:00, where the view shows it at any hour.
                appointment.StartDateTime = appointment.StartDateTime.Date.AddHours(10);
                appointment.EndDateTime = appointment.StartDateTime.AddMinutes(30);
                // AppointmentBounds gives the appointment's rectangle in the view's coordinates,
                // so the press below lands inside the drawn appointment.
                var bounds = (Rectangle)typeof(ControlWithActivityBase).GetMethod("AppointmentBounds", Instance).Invoke(view, new object[] { appointment });
                // The press is 10 px right of and 2 px below the box's top-left corner; the drop
                // keeps that y and moves half the client width right, e.g. 400 px in an
                // 800-px-wide view, which is where the test expects Ted's column.
                Point from = new Point(bounds.X + 10, bounds.Y + 2), to = new Point(from.X + view.ClientSize.Width / 2, from.Y);
                // Down, move with the left button held, then up: the same order a real drag raises
                // them in.
                Mouse(view, "OnMouseDown", from, MouseButtons.Left);
                Mouse(view, "OnMouseMove", to, MouseButtons.Left);
                Mouse(view, "OnMouseUp", to, MouseButtons.Left);

                Assert.Equal("Ted", appointment.OwnerKey);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
