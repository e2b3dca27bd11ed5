/*
 * Checks that the weekly print preview groups appointments under week headings that begin on the
 * first day of week chosen in the main window. The test picks Thursday in the main form's combo,
 * adds a Friday and a Wednesday appointment, switches the child to week view and opens the print
 * preview. The preview is modal, so a timer ticking inside its loop closes it. The test then reads
 * the lines the print document recorded and finds the heading above each appointment.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace WinSchedulePrintDemo.Tests
{
    public class WeeklyPrintTests
    {
        // With Thursday as the first day of week, the Weekly print preview heads each week from its Thursday.
        [Fact]
        public void WeeklyPreview_WithThursday_HeadsEachWeekFromItsThursday()
        {
            MainDialogTests.Run((main, child) =>
            {
                const BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
                ((UltraComboEditor)typeof(MainDialog).GetField("cboFirstDayOfWeek", flags).GetValue(main)).Value = FirstDayOfWeek.Thursday;
                // With weeks starting on Thursday, the Friday appointment falls in the week that
                // began the day before, and the Wednesday one in the week that began six days
                // earlier.
                DateTime friday = new DateTime(2026, 11, 20, 9, 0, 0), wednesday = new DateTime(2026, 12, 23, 9, 0, 0);
                child.CalendarInfo.Appointments.Add(new Appointment(friday, friday.AddHours(1)) { Subject = "FridayItem" });
                child.CalendarInfo.Appointments.Add(new Appointment(wednesday, wednesday.AddHours(1)) { Subject = "WednesdayItem" });
                Type type = typeof(WinSchedule_Print_Demo_VB.CalendarInfoDialog);
                UltraToolbarsManager manager = (UltraToolbarsManager)type.GetProperty("tbMain", flags).GetValue(child);
                MethodInfo click = type.GetMethod("tbMain_ToolClick", flags);
                // Week view is selected before previewing, so the preview prints in the weekly
                // style.
                click.Invoke(child, new object[] { manager, new ToolClickEventArgs(manager.Tools["CalendarWeek"]) });
                // The preview opens modal: it is closed once it shows.
                using (Timer timer = new Timer { Interval = 200 })
                {
                    // This Forms timer ticks on the UI thread inside the preview's modal loop; it
                    // closes the last modal form found and stops, so it closes only one form.
                    timer.Tick += (s, e) =>
                    {
                        Form preview = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal);
                        if (preview != null)
                        {
                            timer.Stop();
                            preview.Close();
                        }
                    };
                    timer.Start();
                    // Blocks until the timer closes the preview.
                    click.Invoke(child, new object[] { manager, new ToolClickEventArgs(manager.Tools["CalendarPrintPreview"]) });
                }
                UltraSchedulePrintDocument document = (UltraSchedulePrintDocument)type.GetProperty("ultraSchedulePrintDocument1", flags).GetValue(child);
                List<string> lines = (List<string>)typeof(UltraSchedulePrintDocument).GetField("lines", flags).GetValue(document);
                // Finds the first line ending with the subject, then the last "Week of " line
                // before it; a missing subject gives index -1, Take yields nothing, and Last
                // throws.
                Func<string, string> headingOf = subject => lines.Take(lines.FindIndex(l => l.EndsWith(subject))).Last(l => l.StartsWith("Week of "));
                // One day before the Friday appointment, so the heading names its week's Thursday.
                Assert.Equal("Week of " + new DateTime(2026, 11, 19).ToShortDateString(), headingOf("FridayItem"));
                // Six days before the Wednesday appointment, so the heading names the Thursday
                // that began its week.
                Assert.Equal("Week of " + new DateTime(2026, 12, 17).ToShortDateString(), headingOf("WednesdayItem"));
            });
        }
    }
}
