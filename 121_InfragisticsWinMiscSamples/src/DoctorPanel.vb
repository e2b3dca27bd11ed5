' Shows one doctor's schedule in a day view beside a header label and photo. The constructor
' creates the controls, then InitializeUI stores the doctor, limits the calendar to the doctor's
' working hours, applies the colors of the supplied color scheme, fills the view through
' Reinitialize and formats the header. Reinitialize can be called again later to rebuild the
' appointments from the doctor's current list and reactivate the shared data's current date.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class DoctorPanel
    Inherits UserControl

#Region "Constants"

    ''' <summary>
    ''' Applied as the control's MinimumSize so the schedule and header keep a usable area.
    ''' </summary>
    Public Shared ReadOnly MinSize As Size = New Size(300, 220)

#End Region ' Constants

#Region "Data Members"

    ''' <summary>
    ''' Set once by InitializeUI; Reinitialize and the header both read it, so it must be assigned
    ''' before either runs.
    ''' </summary>
    Private _doctor As Doctor = Nothing

#End Region ' Data Members

#Region "Ctor"

    Public Sub New(doctor As Doctor, colorScheme As Outlook2007ColorScheme)
        InitializeComponent()
        ' Runs after InitializeComponent because it configures dvSchedule, lblName and picPhoto,
        ' which must already exist.
        InitializeUI(doctor, colorScheme)
    End Sub

#End Region ' Ctor

#Region "Initialization"

    Private Sub InitializeUI(panelDoctor As Doctor, colorScheme As Outlook2007ColorScheme)
        MinimumSize = MinSize

        _doctor = panelDoctor

        ' Schedule Initialization
        dvSchedule.CalendarInfo.AllowAllDayEvents = False
        ' The logical day begins at the work-day start and lasts until the work-day end; for
        ' example a start of 8:00 and an end of 17:00 give a 9-hour day.
        dvSchedule.CalendarInfo.LogicalDayOffset = Doctor.WorkDayStart
        dvSchedule.CalendarInfo.LogicalDayDuration = Doctor.WorkDayEnd.Subtract(Doctor.WorkDayStart)
        Dim calendarLook As UltraCalendarLook = dvSchedule.CalendarLook
        calendarLook.ViewStyle = UltraWinSchedule.ViewStyle.Office2007
        calendarLook.AppointmentAppearance.BackColor = colorScheme.AppointmentBackColor
        calendarLook.AppointmentAppearance.BackColor2 = colorScheme.AppointmentBackColor2
        calendarLook.AppointmentAppearance.BorderColor = colorScheme.AppointmentBorderColor
        calendarLook.DayHeaderAppearance.BackColor = colorScheme.AppointmentBackColor
        calendarLook.DayHeaderAppearance.BackColor2 = colorScheme.AppointmentBackColor2
        dvSchedule.TimeSlotDescriptorAppearance.BackColor = colorScheme.ControlBackColor
        dvSchedule.TimeSlotDescriptorAppearance.ForeColor = colorScheme.ControlForeColor
        dvSchedule.TimeSlotDescriptorAppearance.BorderColor = colorScheme.ControlBorderColor
        dvSchedule.WorkingHourTimeSlotAppearance.BackColor = colorScheme.WorkingHourTimeSlotBackColor
        dvSchedule.WorkingHourTimeSlotAppearance.BorderColor = colorScheme.ControlBorderColor
        dvSchedule.NonWorkingHourTimeSlotAppearance.BackColor = colorScheme.NonWorkingHourTimeSlotBackColor
        dvSchedule.NonWorkingHourTimeSlotAppearance.BorderColor = colorScheme.ControlBorderColor
        dvSchedule.SelectedTimeSlotAppearance.BackColor = colorScheme.SelectedTimeSlotBackColor

        ' Load the doctor's appointments
        Reinitialize()

        ' Scrolls the view so the first visible slot is the work-day start; today's date only
        ' supplies a day on which to look up that time.
        dvSchedule.FirstVisibleTimeSlot = dvSchedule.GetTimeSlotFromTime(Date.Today.Add(Doctor.WorkDayStart))


        ' Header Initialization
        Dim rm As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoctorPanel))
        ' The resource string takes {0} as the doctor's formal name (the bold title), {1} as the
        ' specialty and {2} as the hospital. Any higher placeholder index makes String.Format throw.
        Dim format As String = rm.GetString("lblName_Format")

        lblName.Value = String.Format(format, _doctor.FormalName, _doctor.Specialty, _doctor.HospitalAffiliation)
        picPhoto.Image = _doctor.Image
    End Sub


    Public Sub Reinitialize()
        ' Clearing first lets this be called repeatedly without duplicating appointments in the
        ' view.
        dvSchedule.CalendarInfo.Appointments.Clear()
        Dim medicalAppointments As List(Of MedicalAppointment) = _doctor.MedicalAppointments
        For Each medAppointment As MedicalAppointment In medicalAppointments
            Dim scheduleAppointment As Appointment = New Appointment(medAppointment.Start, medAppointment._End)
            scheduleAppointment.Subject = medAppointment.Patient.ToString()
            scheduleAppointment.Location = medAppointment.Start.ToShortTimeString()
            ' Locked keeps the user from moving or editing the generated appointment in the view.
            scheduleAppointment.Locked = True
            dvSchedule.CalendarInfo.Appointments.Add(scheduleAppointment)
        Next medAppointment
        ' Activates the day held by the doctor's shared data, so the view shows that date rather
        ' than its default.
        dvSchedule.CalendarInfo.ActivateDay(_doctor.Data.CurrentDate)
    End Sub

#End Region ' Initialization

End Class
