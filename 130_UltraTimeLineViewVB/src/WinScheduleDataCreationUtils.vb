' Lazily builds an in-memory DataSet of sample schedule data. It holds an Owners table with one
' visible row per name in Owners, and an Appointments table of 200 random appointments, each
' pointing at an owner by key. ScheduleData builds the set on first access, creating and filling
' each table before adding it. A single Random with a fixed seed drives both appointment
' generation and CreateHolidays, so the values each produces depend on which is called first.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Random
Imports Infragistics.Win.UltraWinSchedule

Public Module WinScheduleDataCreationUtils
	''' <summary>
	''' A fixed seed makes the random sequence repeat from run to run on the same runtime.
	''' </summary>
	Private Const initialAppointmentCount As Integer = 200
	Private Const randomSeed As Integer = 0

	Public Owners As String() = New String() {"Andrew", "Bob", "Chris", "Donna", "Edward", "Felicia", "Greg", "Harold", _
		"Iris", "Joe", "Kelly", "Laura", "Mike", "Nick", "Ophelia", _
		"Peter", "Quentin", "Robert", "Sarah", "Tara", "Uma", "Victor", "Wendy", _
		"Xavier", "Yale", "Zach"}

	Private m_scheduleData As DataSet = Nothing

	''' <summary>
	''' Built once on first read and then shared; later reads return the same DataSet, including any
	''' edits made to it.
	''' </summary>
	Public ReadOnly Property ScheduleData() As DataSet
		Get
			If m_scheduleData Is Nothing Then
				m_scheduleData = CreateScheduleData()
			End If
			Return m_scheduleData
		End Get
	End Property

	Private rnd As New Random(randomSeed)

    Private Function CreateAppointmentsDataTable() As DataTable
        Dim dt As New DataTable()

        dt.Columns.Add("Subject", GetType(String))
        dt.Columns("Subject").DefaultValue = My.Resources.NewAppointment
        dt.Columns.Add("StartDateTime", GetType(DateTime))
        ' Defaults are evaluated when the table is created, so new rows default to that moment,
        ' not to the time they are added.
        dt.Columns("StartDateTime").DefaultValue = DateTime.Now
        dt.Columns.Add("EndDateTime", GetType(DateTime))
        dt.Columns("EndDateTime").DefaultValue = DateTime.Now.AddHours(1)
        dt.Columns.Add("Description", GetType(String))
        dt.Columns.Add("AllDayEvent", GetType(Boolean))
        dt.Columns("AllDayEvent").DefaultValue = False
        dt.Columns.Add("ReminderEnabled", GetType(Boolean))
        dt.Columns("ReminderEnabled").DefaultValue = False
        dt.Columns.Add("ReminderInterval", GetType(Integer))
        dt.Columns.Add("ReminderUnits", GetType(Integer))
        dt.Columns.Add("OwnerKey", GetType(String))
        dt.Columns.Add("RecurrenceId", GetType(Guid))
        dt.Columns.Add("Recurrence", GetType(Byte()))
        dt.Columns.Add("OriginalStartDateTime", GetType(DateTime))
        dt.Columns.Add("DataKey", GetType(String))
        ' CustomProperty started with 99.2
        dt.Columns.Add("AllProperties", GetType(Byte()))

        Return dt
    End Function

	Private Function CreateOwnersDataTable() As DataTable
		Dim dt As New DataTable()
		dt.Columns.Add("Key", GetType(String))
		dt.Columns.Add("Name", GetType(String))
		dt.Columns.Add("EmailAddress", GetType(String))
		dt.Columns.Add("Visible", GetType(Boolean))
		' CustomProperty started with 99.2
		dt.Columns.Add("AllProperties", GetType(Byte()))

		Return dt
	End Function

	Private Function CreateScheduleData() As DataSet
		Dim ds As New DataSet()

		Dim dtOwners As DataTable = CreateOwnersDataTable()
		dtOwners.TableName = "Owners"
		CreateOwners(dtOwners)
		ds.Tables.Add(dtOwners)

		Dim dtAppointments As DataTable = CreateAppointmentsDataTable()
		dtAppointments.TableName = "Appointments"
		CreateAppointments(dtAppointments)
		ds.Tables.Add(dtAppointments)

		Return ds
	End Function

	Private Sub CreateOwners(ByVal ownerTable As DataTable)
		ownerTable.BeginInit()
		ownerTable.Rows.Clear()
		For Each owner As String In Owners
			' Values map by column order to Key, Name, EmailAddress and Visible. The name becomes
			' the key that appointments refer to, and AllProperties is left unset.
			ownerTable.Rows.Add(New Object() {owner, DBNull.Value, DBNull.Value, True})
		Next
		ownerTable.AcceptChanges()
		ownerTable.EndInit()
	End Sub

	Private Sub CreateAppointments(ByVal appointmentTable As DataTable)
		appointmentTable.BeginInit()
		appointmentTable.Rows.Clear()

		For i As Integer = 0 To initialAppointmentCount - 1
			Dim row As DataRow = appointmentTable.NewRow()
			row("Subject") = My.Resources.Appointment + i.ToString("000")
			Dim startTime As DateTime
			Dim endTime As DateTime

			Dim dt As DateTime = DateTime.Now
			' The day offset is -3 to 2 because the upper bound of Next is exclusive. The start
			' adds 5 to 179 minutes and the end adds another 5 to 179. For example, an offset of
			' -1 with draws of 30 and 60 gives a start 30 minutes past this time yesterday and an
			' end 60 minutes after that.
			dt = dt.AddDays(rnd.Next(-3, 3))
			startTime = dt.AddMinutes(rnd.Next(5, 180))
			row("StartDateTime") = startTime
			endTime = startTime.AddMinutes(rnd.Next(5, 180))
			row("StartDateTime") = startTime
			row("EndDateTime") = endTime
			Dim ownerIndex As Integer = rnd.Next(0, Owners.Length)
			row("OwnerKey") = Owners(ownerIndex)

			' Next(0, 2) returns 0 or 1, which enables reminders for about half the appointments.
			If rnd.Next(0, 2) > 0 Then
				row("ReminderEnabled") = True
			Else
				row("ReminderEnabled") = False
			End If
			row("ReminderInterval") = 15
			' The enum value is stored in the integer column.
			row("ReminderUnits") = DisplayIntervalUnits.Minutes

			appointmentTable.Rows.Add(row)
		Next

		' AcceptChanges marks the generated rows as unchanged, so they do not show as pending
		' additions; EndInit closes the bulk load begun above.
		appointmentTable.AcceptChanges()
		appointmentTable.EndInit()
	End Sub

	Public Sub CreateHolidays(ByVal calendarInfo As UltraCalendarInfo, _
							  ByVal count As Integer)
		Dim firstDOY As New DateTime(DateTime.Now.Year, 1, 1)
		Dim holidayList As List(Of Holiday) = New List(Of Holiday)()

		For i As Integer = 0 To count - 1
			' Picks a day from 0 to 365 after January 1. In a non-leap year, day 365 lands on
			' January 1 of the next year, and the same day can be drawn more than once.
			Dim day As Integer = rnd.Next(0, 366)
			calendarInfo.Holidays.Add(firstDOY.AddDays(day), My.Resources.Holiday & i.ToString())
		Next
	End Sub

End Module
