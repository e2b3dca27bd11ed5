/*
 * Checks the scheduling sample. frmMain lays out one DoctorPanel per doctor inside its
 * FlowLayoutPanel, and each panel fills an UltraDayView with that doctor's appointments for the
 * form's current date. Changing the DateTimePicker moves both the data and the views to the new
 * day. The remaining tests check the doctors and appointments that MedicalData generates, and the
 * formatted markup a panel builds for its name label.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.Misc.Samples;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

public class DoctorPanelTests
{
    /// <summary>
    /// Takes the first match rather than Single, so a duplicated name inside a panel goes
    /// unnoticed.
    /// </summary>
    static T Find<T>(Control parent, string name) where T : Control
    {
        return (T)parent.Controls.Find(name, true)[0];
    }

    [Fact]
    public void MainForm_ShowsAPanelPerDoctorWithTheDoctorsAppointments()
    {
        using (var form = new frmMain())
        {
            form.Show();
            var doctors = form.Data.Doctors;
            // OfType over Controls looks only at direct children, so the panels must sit in the
            // one FlowLayoutPanel placed directly on the form.
            var panels = form.Controls.OfType<FlowLayoutPanel>().Single().Controls.OfType<DoctorPanel>().ToList();
            Assert.Equal(doctors.Count, panels.Count);
            var dayView = Find<UltraDayView>(panels[0], "dvSchedule");
            var booked = doctors[0].MedicalAppointments;
            Assert.True(booked.Count > 0);
            Assert.Equal(booked.Count, dayView.CalendarInfo.Appointments.Count);
            var first = dayView.CalendarInfo.Appointments[0];
            Assert.Equal(booked[0].Patient.ToString(), first.Subject);
            // Every appointment shown is expected to be locked; LockedTests checks what locking
            // blocks.
            Assert.True(first.Locked);
            Assert.Equal(form.Data.CurrentDate.Date, dayView.CalendarInfo.ActiveDay.Date);
            string label = (string)Find<UltraFormattedLinkLabel>(panels[0], "lblName").Value;
            // The label's Value is markup, so the specialty is matched together with its
            // surrounding angle brackets, as text standing between tags.
            Assert.Contains(">General Practice<", label);
            Assert.Contains(doctors[0].HospitalAffiliation, label);
            Assert.NotNull(Find<PictureBox>(panels[0], "picPhoto").Image);
        }
    }

    [Fact]
    public void DoctorPanel_ShowsTheDoctorsNameAsItsTitle()
    {
        var doctor = new MedicalData().Doctors[0];
        using (var panel = new DoctorPanel(doctor, new Outlook2007ColorScheme()))
        {
            string label = (string)Find<UltraFormattedLinkLabel>(panel, "lblName").Value;
            Assert.Contains(">Dr. Carter<br/>", label);
        }
    }

    [Fact]
    public void PickingADate_BooksThatDayAndShowsIt()
    {
        using (var form = new frmMain())
        {
            form.Show();
            var picker = form.Controls.OfType<DateTimePicker>().Single();
            var nextDay = form.Data.CurrentDate.AddDays(1);
            // Setting Value raises the picker's change handling synchronously, so the data and the
            // views are already updated when the asserts run.
            picker.Value = nextDay;
            Assert.Equal(nextDay, form.Data.CurrentDate);
            var panel = form.Controls.OfType<FlowLayoutPanel>().Single().Controls.OfType<DoctorPanel>().First();
            var dayView = Find<UltraDayView>(panel, "dvSchedule");
            Assert.Equal(nextDay, dayView.CalendarInfo.ActiveDay.Date);
            Assert.Equal(nextDay, dayView.VisibleDays.Cast<VisibleDay>().Single().Date);
            Assert.Equal(form.Data.Doctors[0].MedicalAppointments.Count, dayView.CalendarInfo.Appointments.Count);
            // The first appointment starts at WorkDayStart on the new day, which shows the
            // appointments are rebuilt for the picked date rather than left on the old one.
            Assert.Equal(nextDay.Add(Doctor.WorkDayStart), dayView.CalendarInfo.Appointments[0].StartDateTime);
        }
    }

    [Fact]
    public void EveryDoctorGetsAppointments()
    {
        var data = new MedicalData();
        Assert.NotEmpty(data.MedicalAppointments);
        Assert.All(data.Doctors, d => Assert.NotEmpty(d.MedicalAppointments));
    }

    [Fact]
    public void People_HaveTheirTitleInTheirNameAndASilhouette()
    {
        var data = new MedicalData();
        var doctor = data.Doctors[0];
        Assert.StartsWith("Dr. ", doctor.ToString());
        // First throws when no doctor of that gender exists, so this also requires the data to
        // hold at least one doctor of each gender.
        Assert.NotNull(data.Doctors.First(d => d.Gender == Gender.Female).Image);
        Assert.NotNull(data.Doctors.First(d => d.Gender == Gender.Male).Image);
    }
}
