using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace Validator_CS.Tests
{
    public class Issue95CalendarComboTests
    {
        [Fact]
        public void ADayPickedAfterBackspaceEmptiedTheDate_ShowsAgain_AlsoTheDateItHeldBefore()
        {
            frmUltraWinValidator form = new frmUltraWinValidator();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraCalendarCombo date = (UltraCalendarCombo)form.GetType().GetField("uccDate", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                date.Focus();
                typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(date, new object[] { new KeyEventArgs(Keys.Back) });
                Assert.Null(date.Value);

                // The user picks 15 April, the date the picker held before it was emptied.
                MonthCalendar calendar = (MonthCalendar)typeof(DateTimePicker).GetField("month_calendar", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(date);
                DateTime picked = new DateTime(2008, 4, 15);
                typeof(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(calendar, new object[] { new DateRangeEventArgs(picked, picked) });
                Assert.Equal(picked, date.Value);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
