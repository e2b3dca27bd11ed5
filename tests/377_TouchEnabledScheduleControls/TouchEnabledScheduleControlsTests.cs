/*
 * Exercises the schedule sample form: its load code, the touch toggle, swipes on the day and month
 * views, the desktop alert built for an appointment with a reminder, the alert's pin and dismiss
 * buttons, the multi-month view's header buttons and the styled message box. Private fields and
 * handlers are reached by reflection through Member and Call. Mouse input comes from invoking
 * Control's protected OnMouse methods. Modal boxes the form opens would block a test, so
 * ClosingWindows lets a timer close them while an action runs. Each test gets a fresh form, shown
 * in the constructor and closed by Dispose.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraMessageBox;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledScheduleControls.Tests
{
    public class TouchEnabledScheduleControlsTests : IDisposable
    {
        /// <summary>
        /// Public is included so that Member and Call also find public members. The same flags read
        /// the alert's openWindows field further down.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        private readonly TouchEnabledScheduleControls form = new TouchEnabledScheduleControls();

        public TouchEnabledScheduleControlsTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            return (T)typeof(TouchEnabledScheduleControls).GetField(name, Instance).GetValue(this.form);
        }

        /// <summary>Clicks the button on its tab (a button on a hidden tab page takes no click).</summary>
        private void Click(int tab, string button)
        {
            // The tab is selected and messages pumped before the click, so that the button's page
            // is the one shown.
            Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = this.Member<Infragistics.Win.UltraWinTabControl.UltraTabControl>("ultraTabControl1");
            tabs.SelectedTab = tabs.Tabs[tab];
            Application.DoEvents();
            this.Member<UltraButton>(button).PerformClick();
        }

        /// <summary>
        /// Invokes an instance method of the form by name with the given arguments, so event
        /// handlers can run with hand-built event args. The return value is dropped.
        /// </summary>
        private void Call(string method, params object[] args)
        {
            typeof(TouchEnabledScheduleControls).GetMethod(method, Instance).Invoke(this.form, args);
        }

        /// <summary>Runs the action while a timer closes every other window the form's code opens (modal boxes); returns their titles.</summary>
        private List<string> ClosingWindows(Action action)
        {
            // The WinForms timer ticks on the UI thread, so it fires only while the action pumps
            // messages, as a modal box's own loop does. Each tick records the title of every open
            // form other than the test's form and closes it.
            List<string> titles = new List<string>();
            Timer closer = new Timer { Interval = 200 };
            closer.Tick += (s, e) =>
            {
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != this.form).ToList())
                {
                    titles.Add(open.Text);
                    open.Close();
                }
            };
            try
            {
                closer.Start();
                action();
            }
            finally
            {
                // The timer is stopped in finally, so an action that throws does not leave it
                // closing windows afterwards.
                closer.Stop();
            }
            return titles;
        }

        [Fact]
        public void Load_AddsTheOwnersAndTheAlertButtons()
        {
            UltraCalendarInfo calendar = this.Member<UltraCalendarInfo>("ultraCalendarInfo1");
            Assert.Equal("Owner 2", calendar.Owners["OwnerKey2"].Name);
            DesktopAlertButtonsCollection buttons = this.Member<UltraDesktopAlert>("ultraDesktopAlert1").AlertButtons;
            Assert.Equal(new[] { "OpenButton", "SnoozeButton", "DismissButton" }, buttons.Select(b => b.Key).ToArray());
            Assert.Equal("Snooze", buttons["SnoozeButton"].ToolTipText);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableTouch");
            bool enabled = this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled;
            button.PerformClick();
            Assert.Equal(!enabled, this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal(enabled ? "Enable Touch" : "Disable Touch", button.Text);
        }

        /// <summary>Presses the left button at the first point, moves to the second and lets go (a swipe).</summary>
        private static void Drag(Control control, int x, int fromY, int toY)
        {
            // The three steps run in this order: down at fromY, move to toY, then up at toY, all
            // with the left button at the same x. The control therefore sees one drag with no
            // points in between.
            foreach (KeyValuePair<string, int> step in new[] { new KeyValuePair<string, int>("OnMouseDown", fromY), new KeyValuePair<string, int>("OnMouseMove", toY), new KeyValuePair<string, int>("OnMouseUp", toY) })
                typeof(Control).GetMethod(step.Key, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, 1, x, step.Value, 0) });
        }

        [Fact]
        public void ASwipeOnTheDayView_ScrollsItsSlotsUnderTouch_AndSelectsThemWithoutTouch()
        {
            UltraDayView day = this.Member<UltraDayView>("ultraDayView1");
            DateTime top = day.TimeSlots.First().StartTime;
            // With touch on, dragging up 300 pixels, from y=400 to y=100, must scroll the slots.
            // The first visible slot must then start more than 7 hours after the first slot of the
            // day.
            Drag(day, 200, 400, 100);
            Assert.NotNull(day.FirstVisibleTimeSlot);
            Assert.True(day.FirstVisibleTimeSlot.StartTime > top.AddHours(7));
            top = day.FirstVisibleTimeSlot.StartTime;
            // Once the button has turned touch off, a drag selects instead of scrolling. The first
            // visible slot must stay put and the selected range must span more than an hour.
            this.Member<UltraButton>("btnEnableTouch").PerformClick();
            Drag(day, 200, 100, 200);
            Assert.Equal(top, day.FirstVisibleTimeSlot.StartTime);
            Assert.True(day.SelectedTimeSlotRange.EndDateTime - day.SelectedTimeSlotRange.StartDateTime > TimeSpan.FromHours(1));
        }

        [Fact]
        public void ASwipeUpOnTheMonthView_ScrollsItsWeeksUnderTouch()
        {
            UltraMonthViewSingle month = this.Member<UltraMonthViewSingle>("ultraMonthViewSingle1");
            Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = this.Member<Infragistics.Win.UltraWinTabControl.UltraTabControl>("ultraTabControl1");
            tabs.SelectedTab = tabs.Tabs[2];
            Application.DoEvents();
            DateTime first = month.FirstVisibleDay.Date;
            // Tab 2 holds the month view. The swipe runs from 10 pixels above its bottom up to
            // y=20 and must move the first visible day on by at least two weeks.
            Drag(month, 100, month.Height - 10, 20);
            Assert.True(month.FirstVisibleDay.Date >= first.AddDays(14));
        }

        [Fact]
        public void DesktopAlertButton_PreparesTheAlertOfAnAppointmentWithAReminder()
        {
            // Tab 5 holds the alert button. Clicking it fills the appointment and windowInfo
            // fields read below.
            this.Click(5, "btnShowDesktopAlert");
            Appointment appointment = this.Member<Appointment>("appointment");
            UltraDesktopAlertShowWindowInfo info = this.Member<UltraDesktopAlertShowWindowInfo>("windowInfo");
            Assert.True(appointment.Reminder.Enabled);
            Assert.Equal("Team meeting", info.Caption);
            Assert.Same(appointment, info.Data);
            Assert.Contains("Meeting room 1", info.Text);
        }

        [Fact]
        public void ReminderOfTheAppointment_ShowsTheDesktopAlertInsteadOfTheDialog()
        {
            this.Click(5, "btnShowDesktopAlert");
            CancelableAppointmentEventArgs e = new CancelableAppointmentEventArgs(this.Member<Appointment>("appointment"));
            // The reminder handler is called directly with built args. It must cancel the dialog
            // and open the alert instead, so the alert's private openWindows collection must hold
            // exactly one window, carrying the appointment and its caption.
            this.Call("UltraCalendarInfo1BeforeDisplayReminderDialog", this.Member<UltraCalendarInfo>("ultraCalendarInfo1"), e);
            Assert.True(e.Cancel);
            UltraDesktopAlert alert = this.Member<UltraDesktopAlert>("ultraDesktopAlert1");
            IEnumerable<UltraDesktopAlertWindowInfo> open = (IEnumerable<UltraDesktopAlertWindowInfo>)typeof(UltraDesktopAlert).GetField("openWindows", Instance).GetValue(alert);
            Assert.Same(this.Member<Appointment>("appointment"), open.Single().Data);
            Assert.Equal("Team meeting", open.Single().Caption);
        }

        [Fact]
        public void ADueReminder_ShowsTheDesktopAlertOnItsOwn()
        {
            this.Click(5, "btnShowDesktopAlert");
            Appointment appointment = this.Member<Appointment>("appointment");
            // The minute to its start has passed.
            appointment.StartDateTime = DateTime.Now;
            UltraDesktopAlert alert = this.Member<UltraDesktopAlert>("ultraDesktopAlert1");
            IEnumerable<UltraDesktopAlertWindowInfo> open = (IEnumerable<UltraDesktopAlertWindowInfo>)typeof(UltraDesktopAlert).GetField("openWindows", Instance).GetValue(alert);
            // Messages are pumped every 50 ms for at most 3 seconds so the reminder can fire and
            // open a window. Single then fails if none, or more than one, is open.
            DateTime until = DateTime.Now.AddSeconds(3);
            while (!open.Any() && DateTime.Now < until)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(50);
            }
            Assert.Same(appointment, open.Single().Data);
        }

        [Fact]
        public void AlertDismissButton_SwitchesTheReminderOffAndSaysSo()
        {
            this.Click(5, "btnShowDesktopAlert");
            Appointment appointment = this.Member<Appointment>("appointment");
            UltraDesktopAlert alert = this.Member<UltraDesktopAlert>("ultraDesktopAlert1");
            // The alert is shown from the prepared windowInfo, so the Dismiss click has a real
            // window to act on.
            UltraDesktopAlertWindowInfo window = alert.Show(this.Member<UltraDesktopAlertShowWindowInfo>("windowInfo"));
            // Dismiss is expected to open a message box, which ClosingWindows closes and records.
            // NotEmpty checks that at least one appeared.
            List<string> boxes = this.ClosingWindows(() =>
                this.Call("UltraDesktopAlertButtonClicked", alert, new AlertButtonClickedEventArgs(window, alert.AlertButtons["DismissButton"])));
            Assert.False(appointment.Reminder.Enabled);
            Assert.NotEmpty(boxes);
        }

        /// <summary>
        /// Renders the control into a bitmap and returns every pixel as an ARGB value, column by
        /// column, so two renderings can be compared as arrays. The bitmap is disposed afterwards.
        /// </summary>
        private static int[] Pixels(Control control)
        {
            using (Bitmap bitmap = new Bitmap(control.Width, control.Height))
            {
                control.DrawToBitmap(bitmap, new Rectangle(Point.Empty, control.Size));
                List<int> pixels = new List<int>();
                for (int x = 0; x < bitmap.Width; x++)
                    for (int y = 0; y < bitmap.Height; y++)
                        pixels.Add(bitmap.GetPixel(x, y).ToArgb());
                return pixels.ToArray();
            }
        }

        // The alert shows the pin button the sample asks for.
        [Fact]
        public void TheAlertShowsAPinButton_WhoseClickPinsTheWindow()
        {
            this.Click(5, "btnShowDesktopAlert");
            UltraDesktopAlert alert = this.Member<UltraDesktopAlert>("ultraDesktopAlert1");
            UltraDesktopAlertWindowInfo window = alert.Show(this.Member<UltraDesktopAlertShowWindowInfo>("windowInfo"));
            Application.DoEvents();
            // The pin button is the caption's button before the close button ("X").
            Control[] buttons = window.DesktopAlertWindow.Controls.OfType<Label>().Where(l => l.BorderStyle == BorderStyle.FixedSingle).OrderBy(l => l.Left).ToArray();
            Assert.Equal(new[] { "", "X" }, buttons.Select(b => b.Text).ToArray());
            // Pinning is detected only by a change in what the button draws, so its pixels are
            // captured before the click. The window must still be open afterwards, and it is
            // closed at the end.
            int[] unpinned = Pixels(buttons[0]);
            typeof(Control).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(buttons[0], new object[] { EventArgs.Empty });

            Assert.NotEqual(unpinned, Pixels(buttons[0]));
            Assert.True(alert.IsOpen(window));
            alert.Close(window);
        }

        private static DateTime FirstShown(UltraMonthViewMulti view)
        {
            // Only the year and month of the first visible month are used. Day 1 makes the dates
            // compare whole months.
            Month month = view.VisibleMonths[0].Month;
            return new DateTime(month.Year.YearNumber, month.MonthNumber, 1);
        }

        // The year scroll buttons the sample turns on show and scroll a year.
        [Fact]
        public void TheOuterButtonOfTheFirstMonthHeader_ScrollsBackAYear_AndItsInnerOneAMonth()
        {
            Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = this.Member<Infragistics.Win.UltraWinTabControl.UltraTabControl>("ultraTabControl1");
            tabs.SelectedTab = tabs.Tabs[3];
            Application.DoEvents();
            UltraMonthViewMulti view = this.Member<UltraMonthViewMulti>("ultraMonthViewMulti1");
            DateTime first = FirstShown(view);
            // The first text element inside the view's first child element is taken as the first
            // month's header. Click points are measured from its left edge.
            Rectangle header = view.UIElement.ChildElements[0].ChildElements.OfType<TextUIElement>().First().Rect;
            MethodInfo down = typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic);

            // x+10 should hit the outer button and move back a year; x+32 should hit the inner one
            // and move back a further month. So month M of year Y first becomes M of Y-1, then M-1
            // of Y-1.
            down.Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.X + 10, header.Y + header.Height / 2, 0) });
            Assert.Equal(first.AddYears(-1), FirstShown(view));
            down.Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.X + 32, header.Y + header.Height / 2, 0) });
            Assert.Equal(first.AddYears(-1).AddMonths(-1), FirstShown(view));
        }

        [Fact]
        public void MessageBoxButton_ShowsTheStyledMessageBox()
        {
            // Tab 6 holds the message box button. The box is modal, so it is opened inside
            // ClosingWindows, which closes it and records its caption.
            List<string> boxes = this.ClosingWindows(() => this.Click(6, "btnShowMessageBox"));
            UltraMessageBoxInfo info = this.Member<UltraMessageBoxInfo>("messageinfo");
            Assert.Equal("Touch Enabled Message Box", info.Caption);
            Assert.Equal(MessageBoxButtons.OKCancel, info.Buttons);
            Assert.Equal(DefaultableBoolean.True, info.ShowHelpButton);
            Assert.Contains("Touch Enabled Message Box", boxes);
        }
    }
}
