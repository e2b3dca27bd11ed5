' Tests the appointment dialog sample. Loading frmTestApp adds one appointment today from 9:00 to
' 10:00, and opening it shows the ribbon-style AppointmentDialog2007 in place of the standard
' dialog. The remaining tests call the Utilities helpers that format and parse durations, count
' days and occurrences in a month and compare recurrences.
Imports System.Globalization
Imports System.Threading
Imports AppointmentDialog2007_VB
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class FrmTestAppTests

    <Fact>
    Public Sub Load_AddsTheSampleAppointment_AndDescribesTheSample()
        Dim app As New frmTestApp()
        Try
            app.Show()
            Dim calendar = app.ultraCalendarInfo1
            Dim appointment = calendar.Appointments(0)
            Assert.Equal("Double-click me", appointment.Subject)
            Assert.Equal(Date.Today.AddHours(9), appointment.StartDateTime)
            Assert.Equal(Date.Today.AddHours(10), appointment.EndDateTime)
            Assert.True(calendar.AllowRecurringAppointments)
            Assert.Contains(Environment.NewLine & Environment.NewLine, app.lblDescription.Text)
            ' The splitter takes its colour from the default Outlook 2007 scheme's selected time
            ' slot colour.
            Assert.Equal(app.ultraCalendarLook1.Outlook2007ColorSchemes.DefaultScheme.SelectedTimeSlotBackColor, app.Splitter1.BackColor)
        Finally
            app.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OpeningAnAppointment_ShowsTheRibbonDialogInsteadOfTheStandardOne()
        Dim app As New frmTestApp()
        Try
            app.Show()
            app.ultraCalendarInfo1.DisplayAppointmentDialog(app.ultraCalendarInfo1.Appointments(0))
            ' The dialog is found among the open forms, so DisplayAppointmentDialog must have
            ' shown it without blocking, and Single fails if no such form or more than one is
            ' open.
            Dim dialog = Application.OpenForms.OfType(Of AppointmentDialog2007_CS.AppointmentDialog2007)().Single()
            Assert.Equal("Double-click me - Appointment", dialog.Text)
            ' Disposed here so the dialog does not stay in Application.OpenForms and break a later
            ' test's Single lookup.
            dialog.Dispose()
        Finally
            app.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TypingAnEndTimeBeforeTheStart_MovesTheEndDateOneDay()
        Dim app As New frmTestApp()
        Try
            app.Show()
            app.ultraCalendarInfo1.DisplayAppointmentDialog(app.ultraCalendarInfo1.Appointments(0))
            Dim dialog = Application.OpenForms.OfType(Of AppointmentDialog2007_CS.AppointmentDialog2007)().Single()
            Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            ' cboEndTime and dtpEndTime are private fields of the dialog, read through reflection.
            Dim endTime = DirectCast(GetType(AppointmentDialog2007_CS.AppointmentDialog2007).GetField("cboEndTime", flags).GetValue(dialog), Control)
            Dim endDate = DirectCast(GetType(AppointmentDialog2007_CS.AppointmentDialog2007).GetField("dtpEndTime", flags).GetValue(dialog), UltraCalendarCombo)
            ' "8:00" typed key by key over the 10:00 end of the 09:00 appointment.
            For Each typed In {"8", "8:", "8:0", "8:00"}
                endTime.Text = typed
            Next
            ' An end time of 8:00 falls before the 9:00 start, so the end date moves to tomorrow.
            Assert.Equal(Date.Today.AddDays(1), CDate(endDate.Value).Date)
            dialog.Dispose()
        Finally
            app.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FormatTimeSpan_UsesTheLargestWholeUnit()
        Dim culture = Thread.CurrentThread.CurrentCulture
        ' The formatted and parsed texts depend on the current culture. The invariant culture
        ' fixes the decimal point, and Finally restores the thread's culture for other tests.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Try
            Assert.Equal("0 minutes", Utilities.FormatTimeSpan(TimeSpan.Zero, False))
            Assert.Equal("1 minute", Utilities.FormatTimeSpan(TimeSpan.FromMinutes(1), False))
            Assert.Equal("45 minutes", Utilities.FormatTimeSpan(TimeSpan.FromMinutes(45), False))
            ' 90 minutes is not a whole hour but is shown as 1.5 hours, and True wraps the text in
            ' parentheses, as in "(1 day)".
            Assert.Equal("1.5 hours", Utilities.FormatTimeSpan(TimeSpan.FromMinutes(90), False))
            Assert.Equal("(1 day)", Utilities.FormatTimeSpan(TimeSpan.FromDays(1), True))
            Assert.Equal("2 weeks", Utilities.FormatTimeSpan(TimeSpan.FromDays(14), False))
            Assert.Equal("2 months", Utilities.FormatTimeSpan(TimeSpan.FromDays(60), False))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub ParseTimeSpan_ReadsANumberAndAUnit_AndRefusesOtherText()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Try
            Dim result As TimeSpan
            Assert.True(Utilities.ParseTimeSpan("2 hours", result))
            Assert.Equal(TimeSpan.FromHours(2), result)
            Assert.True(Utilities.ParseTimeSpan("30 minutes", result))
            Assert.Equal(TimeSpan.FromMinutes(30), result)
            ' Text without a number and a unit, and Nothing, both return False rather than
            ' throwing.
            Assert.False(Utilities.ParseTimeSpan("soon", result))
            Assert.False(Utilities.ParseTimeSpan(Nothing, result))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub CalendarHelpers_CountDaysAndOccurrences()
        ' February of a leap year gives 29.
        Assert.Equal(29, Utilities.GetTotalNumberOfDaysInMonth(New Date(2024, 2, 10)))
        ' These are the first, a fifth and a fourth Monday of their months. A fourth Monday that
        ' is also the month's last is reported as Fourth, and Last is expected only for the fifth.
        Assert.Equal(RecurrencePatternOccurrenceOfDayInMonth.First, Utilities.GetOccurrenceOfDayInMonth(New Date(2024, 5, 6)))
        Assert.Equal(RecurrencePatternOccurrenceOfDayInMonth.Last, Utilities.GetOccurrenceOfDayInMonth(New Date(2024, 4, 29)))
        Assert.Equal(RecurrencePatternOccurrenceOfDayInMonth.Fourth, Utilities.GetOccurrenceOfDayInMonth(New Date(2024, 5, 27)))
        Assert.Equal(RecurrencePatternDaysOfWeek.Monday, Utilities.GetRecurrencePatternDaysOfWeekFromDayOfWeek(System.DayOfWeek.Monday))
        ' Monday, Wednesday and Saturday are 2, 3 and 2 days apart, counting Saturday round to
        ' Monday, so the shortest gap is 2 days.
        Assert.Equal(TimeSpan.FromDays(2), Utilities.GetShortestDurationFromDaysOfWeek(RecurrencePatternDaysOfWeek.Monday Or RecurrencePatternDaysOfWeek.Wednesday Or RecurrencePatternDaysOfWeek.Saturday))
    End Sub

    <Fact>
    Public Sub AreRecurrencesEqual_ComparesThePatternAndTheRange()
        Dim first As New AppointmentRecurrence() With {.PatternFrequency = RecurrencePatternFrequency.Weekly, .PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Friday, .RangeStartDate = Date.Today}
        Dim second As New AppointmentRecurrence() With {.PatternFrequency = RecurrencePatternFrequency.Weekly, .PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Friday, .RangeStartDate = Date.Today}
        ' The same weekly Friday pattern from the same start date compares equal, and changing
        ' only the interval to 2 makes the two differ.
        Assert.True(Utilities.AreRecurrencesEqual(first, second))
        second.PatternInterval = 2
        Assert.False(Utilities.AreRecurrencesEqual(first, second))
    End Sub

End Class
