' Checks the doctor scheduling sample. The main form shows one DoctorPanel per doctor in a flow
' layout, each with a day view holding that doctor's appointments for the current date. Picking a
' date in the form's picker rebooks and moves every panel to that day. The last test calls
' Doctor.MakeAppointment directly to check back-to-back booking within the workday.
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.Misc.Samples
Imports Infragistics.Win.UltraWinSchedule
Imports System.ComponentModel
Imports Xunit

Public Class DoctorPanelTests

    Private Shared Function Find(Of T As Control)(parent As Control, name As String) As T
        ' Takes the first control with the name, so a duplicate name does not fail here, unlike a
        ' lookup with Single.
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub MainForm_ShowsAPanelPerDoctorWithTheDoctorsAppointments()
        Using form As New frmMain()
            form.Show()
            Dim doctors = form.Data.Doctors
            ' The panels are the DoctorPanel children of the form's only FlowLayoutPanel, and
            ' their count must match the doctor count.
            Dim panels = form.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of DoctorPanel)().ToList()
            Assert.Equal(doctors.Count, panels.Count)
            Dim dayView = Find(Of UltraDayView)(panels(0), "dvSchedule")
            Dim booked = doctors(0).MedicalAppointments
            ' The first panel's day view holds exactly the first doctor's appointments, each shown
            ' with the patient as its subject and locked.
            Assert.Equal(booked.Count, dayView.CalendarInfo.Appointments.Count)
            Assert.True(form.Data.MedicalAppointments.Count > 0)
            Dim first = dayView.CalendarInfo.Appointments(0)
            Assert.Equal(booked(0).Patient.ToString(), first.Subject)
            Assert.True(first.Locked)
            Assert.Equal(form.Data.CurrentDate.Date, dayView.CalendarInfo.ActiveDay.Date)
            ' The name label shows three lines joined with Environment.NewLine.
            Assert.Equal(String.Join(Environment.NewLine, "Dr. Carter", "General Practice", "Johns Hopkins Hospital"), Find(Of UltraFormattedLinkLabel)(panels(0), "lblName").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickingADate_BooksThatDayAndShowsIt()
        Using form As New frmMain()
            form.Show()
            Dim picker = form.Controls.OfType(Of DateTimePicker)().Single()
            Dim nextDay = form.Data.CurrentDate.AddDays(1)
            ' Changing the picker updates Data.CurrentDate and moves each panel's active day and
            ' single visible day to the new date.
            picker.Value = nextDay
            Assert.Equal(nextDay, form.Data.CurrentDate)
            Dim panel = form.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.OfType(Of DoctorPanel)().First()
            Dim dayView = Find(Of UltraDayView)(panel, "dvSchedule")
            Assert.Equal(nextDay, dayView.CalendarInfo.ActiveDay.Date)
            Assert.Equal(nextDay, dayView.VisibleDays.Cast(Of VisibleDay)().Single().Date)
            Assert.Equal(form.Data.Doctors(0).MedicalAppointments.Count, dayView.CalendarInfo.Appointments.Count)
            ' The first booking on the new day starts at Doctor.WorkDayStart.
            Assert.Equal(nextDay.Add(Doctor.WorkDayStart), dayView.CalendarInfo.Appointments(0).StartDateTime)
        End Using
    End Sub

    <Fact>
    Public Sub MakeAppointment_BooksBackToBack_AndRefusesPastTheWorkday()
        Dim data As New MedicalData()
        Dim doc = data.Doctors(0)
        Dim list As New BindingList(Of MedicalAppointment)()
        Dim day = New Date(2020, 5, 4)
        ' Two 4-hour bookings run back to back. The second starts at 12:00, so the day starts at
        ' 8:00 and is full at 16:00, where a 30-minute booking would run to 16:30.
        Assert.True(doc.MakeAppointment(list, data.Patients(0), day, TimeSpan.FromHours(4)))
        Assert.True(doc.MakeAppointment(list, data.Patients(1), day, TimeSpan.FromHours(4)))
        Assert.Equal(day.AddHours(12), list(1).Start)
        ' The day ends at 16:00: nothing more fits.
        Assert.False(doc.MakeAppointment(list, data.Patients(2), day, TimeSpan.FromMinutes(30)))
        Assert.Equal(2, list.Count)
    End Sub

End Class
