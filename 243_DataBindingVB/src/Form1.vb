Imports Infragistics.Win.UltraWinSchedule

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Seeded with the fixed randomSeed (0), so the generated sample appointments come out the same
	''' on every run.
	''' </summary>
	Private Shared rnd As New Random(randomSeed)
	
	Private Shared Owners() As String = { "Andrew", "Bob", "Chris", "Donna", "Edward", _
										  "Felicia", "Greg", "Harold", "Iris", "Joe", _
										  "Kelly", "Laura", "Mike", "Nick", "Ophelia", _
										  "Peter", "Quentin", "Robert", "Sarah", "Tara", _
										  "Uma", "Victor", "Wendy", "Xavier", "Yale", "Zach"}

	''' <summary>
	''' Windows Forms controls require the UI thread to run in a single-threaded apartment.
	''' </summary>
	<System.STAThread()> _
	Public Shared Sub Main()
		Application.Run(New Form1())
	End Sub 'Main

	Public Sub New()
		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()
	End Sub 'New

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim styleLib As New GetStyleLibrary
		Infragistics.Win.AppStyling.StyleManager.Load(styleLib.GetIsl)

		' The order matters: the data must exist before binding. Binding must come before
		' AddAppointmentRecurrances, which indexes ultraCalendarInfo1.Appointments and so needs
		' the bound appointments already loaded.
		scheduleData = CreateScheduleData()
		InitializeScheduleProperties()
		SetDataBindings()
		AddAppointmentRecurrances()

		' Bind the UltraGrid and UltraDropDown to the appointment and owner
		' data sources.
		AppointmentGrid.SetDataBinding(scheduleData, "Appointments")
		OwnersGrid.SetDataBinding(scheduleData, "Owners")
		' ValueMember must be "Key" so the OwnerKey cells store the owner's key, which is the
		' value the calendar binds through OwnerKeyMember.
		OwnersDropDown.ValueMember = "Key"
		OwnersDropDown.SetDataBinding(scheduleData, "Owners")
		' Auto-sizing uses visible rows, so it only makes sense after the grids are bound.
		AutoSizeGridColumns(AppointmentGrid)
		AutoSizeGridColumns(OwnersGrid)

	End Sub

	Private Function CreateAppointmentsDataTable() As DataTable
		' This function creates an appointment datatable and returns it to the
		' caller.  The datatable is created using the columns and default values
		' which are required by the UltraCalendarInfo control

		Dim dt As New DataTable

		' create the datatable schema, set up default values and add it to
		' the DataSet
		dt.Columns.Add("Subject", System.Type.GetType("System.String"))
		dt.Columns("Subject").DefaultValue = My.Resources.NewAppointment

		dt.Columns.Add("StartDateTime", System.Type.GetType("System.DateTime"))
		' DefaultValue is evaluated once, when the table is built, so every new row gets the
		' form-load time rather than the time it was added.
		dt.Columns("StartDateTime").DefaultValue = System.DateTime.Now

		dt.Columns.Add("EndDateTime", System.Type.GetType("System.DateTime"))
		' Ends one hour after the default start, so a row left at its defaults still has its end
		' after its start.
		dt.Columns("EndDateTime").DefaultValue = System.DateTime.Now.AddHours(1)

		dt.Columns.Add("Description", System.Type.GetType("System.String"))

		dt.Columns.Add("AllDayEvent", System.Type.GetType("System.Boolean"))
		dt.Columns("AllDayEvent").DefaultValue = False

		dt.Columns.Add("ReminderEnabled", System.Type.GetType("System.Boolean"))
		dt.Columns("ReminderEnabled").DefaultValue = False

		dt.Columns.Add("ReminderInterval", System.Type.GetType("System.Int32"))
		dt.Columns.Add("ReminderUnits", System.Type.GetType("System.Int32"))
		dt.Columns.Add("OwnerKey", System.Type.GetType("System.String"))
		dt.Columns.Add("RecurrenceId", System.Type.GetType("System.Guid"))
		' Filled by the calendar through RecurrenceMember; DBNull for a non-recurring appointment.
		dt.Columns.Add("Recurrence", System.Type.GetType("System.Byte[]"))
		dt.Columns.Add("OriginalStartDateTime", System.Type.GetType("System.DateTime"))
		dt.Columns.Add("DataKey", System.Type.GetType("System.String"))
		dt.Columns.Add("AllProperties", System.Type.GetType("System.Byte[]"))

		Return dt

	End Function

	Private Function CreateOwnersDataTable() As DataTable
		' This function creates an owner DataTable and returns it to the
		' caller.  The datatable is created using the columns and default values
		' which are required by the UltraCalendarInfo control

		Dim dt As New DataTable

		' create the datatable schema, set up default values and add it to
		' the DataSet
		dt.Columns.Add("Key", System.Type.GetType("System.String"))
		dt.Columns.Add("Name", System.Type.GetType("System.String"))
		dt.Columns.Add("EmailAddress", System.Type.GetType("System.String"))
		dt.Columns.Add("Visible", System.Type.GetType("System.Boolean"))
		dt.Columns.Add("AllProperties", System.Type.GetType("System.Byte[]"))

		Return dt

	End Function

	Private Function CreateScheduleData() As DataSet
		' This function creates an owner and an appointment datatable and adds
		' them to a dataset.  The function then returns the dataset to the
		' caller

		Dim ds As New DataSet

		Dim ownerTable As DataTable = CreateOwnersDataTable()
		' The table name is the data member string used by every binding on this form, so renaming
		' it means changing "Owners" everywhere.
		ownerTable.TableName = "Owners"
		' Call the CreateOwners subroutine to initialize the Owners datatable
		CreateOwners(ownerTable)
		ds.Tables.Add(ownerTable)

		Dim appointmentTable As DataTable = CreateAppointmentsDataTable()
		' Likewise, "Appointments" is the data member used by the grid, the calendar bindings and
		' the CurrencyManager lookup.
		appointmentTable.TableName = "Appointments"
		' Call the CreateAppointments subroutine to initialize the Appointments datatable
		CreateAppointments(appointmentTable)
		ds.Tables.Add(appointmentTable)

		Return ds

	End Function

	Private Sub CreateOwners(ByVal ownerTable As DataTable)
		' This subrotine populates the Owners DataTable with the contents of
		' the Owners array

		Dim owner As String
		ownerTable.BeginInit()
		ownerTable.Rows.Clear()

		' populate the owners datatable
		For Each owner In Owners
			' Values follow column order: Key, Name, EmailAddress, Visible. Name is left null, and
			' OwnerDataInitialized fills it from Key.
			ownerTable.Rows.Add(New Object() {owner, System.DBNull.Value, System.DBNull.Value, True})
			' commit the changes
			ownerTable.AcceptChanges()
			ownerTable.EndInit()
		Next owner

	End Sub


	Private Sub CreateAppointments(ByVal appointmentTable As DataTable)
		' This function adds rows to the appointment DataTable.  After all the rows have
		' been added, AcceptChanges() is called to commit the changes to the
		' DataTable

		appointmentTable.BeginInit()
		appointmentTable.Rows.Clear()

		' populate the appointments datatable
		Dim count As Integer
		For count = 0 To initialAppointmentCount - 1

			Dim row As System.Data.DataRow

			row = appointmentTable.NewRow
			row("Subject") = My.Resources.Appointment & count.ToString()

			' need to set the datetime, so that the appointments are generally
			' aligned before and after today with some randomly distributed minutes
			' in the future
			Dim dt As System.DateTime = System.DateTime.Now
			' Random.Next excludes its upper bound, so the day offset runs from -10 to 9.
			dt = dt.AddDays(rnd.Next(-10, +10))
			' The start falls 5 to 179 minutes into that day.
			Dim startDT As System.DateTime = dt.AddMinutes(rnd.Next(5, 180))
			row("StartDateTime") = startDT

			' The duration is 5 to 179 minutes, so a generated end is always after its start.
			Dim endDT As System.DateTime = startDT.AddMinutes(rnd.Next(5, 180))
			row("StartDateTime") = startDT
			row("EndDateTime") = endDT

			' The upper bound is exclusive, so the index runs from 0 to Owners.Length - 1.
			Dim ownerIndex As Integer = rnd.Next(0, Owners.Length)
			row("OwnerKey") = Owners(ownerIndex)

			appointmentTable.Rows.Add(row)
		Next count

		' commit the changes
		appointmentTable.AcceptChanges()
		appointmentTable.EndInit()

	End Sub

	Private Sub AddAppointmentRecurrances()
		' In an attempt to demonstrate appointment recurrance and occurance
		' we will make some of the appointments reoccur
		Dim count As Integer
		' Touches the first ten bound appointments, so initialAppointmentCount must be at least 10
		' or the indexer fails.
		For count = 0 To 9
			Dim appt As Appointment = ultraCalendarInfo1.Appointments(count)

			appt.Recurrence = New AppointmentRecurrence

			' set the recurrance frequency to daily
			appt.Recurrence.PatternFrequency = RecurrencePatternFrequency.Daily

			' set the recurrance range to have a fixed number of occurances
			appt.Recurrence.RangeLimit = RecurrenceRangeLimit.Count

			' set the number of occurances to 10
			appt.Recurrence.RangeMaxOccurrences = 10

			' set the color to green, so that this one stands out
			appt.BarColor = System.Drawing.Color.Green
		Next count
	End Sub

	Private Sub SetDataBindings()
		' This subroutine is called to associate the data binding properties
		' of the appointment and owner objects to their respective datatables

		SetAppointmentBindings()
		SetOwnerBindings()
	End Sub

	Private Sub SetAppointmentBindings()
		' set the DataBinding to the Schedule Data and map the appointment
		' properties to the columns of the Appointments datatable

		' now set up the data bindings for the appointment type(s)
		ultraCalendarInfo1.DataBindingsForAppointments.SetDataBinding(scheduleData, "Appointments")
		' Ties the calendar to the form's BindingContext, so it shares a CurrencyManager with the
		' grid. AfterSelectedAppointmentsChange relies on that shared manager to move the grid's
		' row.
		ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
		ultraCalendarInfo1.DataBindingsForAppointments.SubjectMember = "Subject"
		ultraCalendarInfo1.DataBindingsForAppointments.DescriptionMember = "Description"
		ultraCalendarInfo1.DataBindingsForAppointments.StartDateTimeMember = "StartDateTime"
		ultraCalendarInfo1.DataBindingsForAppointments.EndDateTimeMember = "EndDateTime"
		ultraCalendarInfo1.DataBindingsForAppointments.AllDayEventMember = "AllDayEvent"
		ultraCalendarInfo1.DataBindingsForAppointments.ReminderEnabledMember = "ReminderEnabled"
		ultraCalendarInfo1.DataBindingsForAppointments.ReminderIntervalMember = "ReminderInterval"
		ultraCalendarInfo1.DataBindingsForAppointments.ReminderUnitsMember = "ReminderUnits"
		ultraCalendarInfo1.DataBindingsForAppointments.OwnerKeyMember = "OwnerKey"
		ultraCalendarInfo1.DataBindingsForAppointments.RecurrenceIdMember = "RecurrenceId"
		ultraCalendarInfo1.DataBindingsForAppointments.RecurrenceMember = "Recurrence"
		ultraCalendarInfo1.DataBindingsForAppointments.OriginalStartDateTimeMember = "OriginalStartDateTime"
		ultraCalendarInfo1.DataBindingsForAppointments.AllPropertiesMember = "AllProperties"
		ultraCalendarInfo1.DataBindingsForAppointments.DataKeyMember = "DataKey"
	End Sub

	Private Sub SetOwnerBindings()
		' set the DataBinding to the Schedule Data and map the owner
		' properties to the columns of the Owners datatable

		ultraCalendarInfo1.DataBindingsForOwners.SetDataBinding(scheduleData, "Owners")
		ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
		ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "Key"
		ultraCalendarInfo1.DataBindingsForOwners.NameMember = "Name"
		ultraCalendarInfo1.DataBindingsForOwners.EmailAddressMember = "EmailAddress"
		ultraCalendarInfo1.DataBindingsForOwners.VisibleMember = "Visible"
		ultraCalendarInfo1.DataBindingsForOwners.AllPropertiesMember = "AllProperties"
    End Sub   'SetOwnerBindings 

	Private Sub InitializeScheduleProperties()
		ultraMonthViewMulti1.CalendarInfo = ultraCalendarInfo1
		ultraDayView1.CalendarInfo = ultraCalendarInfo1

		ultraCalendarInfo1.AllowRecurringAppointments = True
		' With grouping by owner and OnePage scrolling, six owner columns are shown at a time and
		' scrolling moves a page.
		ultraDayView1.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.ByOwner
		ultraDayView1.ColumnScrolling = Infragistics.Win.UltraWinSchedule.DayViewColumnScrolling.OnePage
		ultraDayView1.PreferredInViewColumnCount = 6
		ultraDayView1.CalendarLook.SelectedAppointmentAppearance.BackColor = System.Drawing.SystemColors.Highlight
	End Sub

	Private Sub AutoSizeGridColumns(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
		For Each band As Infragistics.Win.UltraWinGrid.UltraGridBand In grid.DisplayLayout.Bands
			For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In band.Columns
				' Chaptered columns hold child bands rather than cell text, so there is nothing to
				' size.
				If column.IsChaptered Then
					Continue For
				End If
				column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
			Next column
		Next band
	End Sub

	Private Sub InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles OwnersGrid.InitializeLayout, AppointmentGrid.InitializeLayout
		' The fixed add row on top is the template row that raises InitializeTemplateAddRow.
		e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
		e.Layout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate

		If sender Is AppointmentGrid Then
			e.Layout.Bands(0).Columns("Subject").DefaultCellValue = My.Resources.NewAppointment
			' Like the table defaults, these times are taken once, when the layout initializes.
			e.Layout.Bands(0).Columns("StartDateTime").DefaultCellValue = System.DateTime.Now
			e.Layout.Bands(0).Columns("EndDateTime").DefaultCellValue = System.DateTime.Now.AddHours(1)
			e.Layout.Bands(0).Columns("ReminderEnabled").DefaultCellValue = False
			e.Layout.Bands(0).Columns("AllDayEvent").DefaultCellValue = False

			With e.Layout.Bands(0).Columns("StartDateTime")
                .EditorControl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
				.Format = My.Resources.DateFormat
			End With

			With e.Layout.Bands(0).Columns("EndDateTime")
                .EditorControl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
				.Format = My.Resources.DateFormat
			End With

			' Set the OwnerKey column's ValueList to the OwnersDropDown and Style to DropDownList
			' so the user can select from the list of available owners		  
			e.Layout.Bands(0).Columns("OwnerKey").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
			' set the valuelist so that we can select from the available owners
			e.Layout.Bands(0).Columns("OwnerKey").ValueList = OwnersDropDown

		End If
	End Sub

	Private Sub OwnersGrid_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles OwnersGrid.InitializeTemplateAddRow
		' Set a default value for the new row's Key value; otherwise, it
		' will be difficult to retrieve the appointments for it.
		e.TemplateAddRow.Cells("Key").Value = My.Resources.Owner & lastOwner.ToString()
		lastOwner += 1
	End Sub

	Private Sub AppointmentGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles AppointmentGrid.AfterRowActivate
		ultraDayView1.BeginUpdate()
		' Turned off so selecting appointments below does not fire
		' AfterSelectedAppointmentsChange, which would move the grid's position back. It must be
		' re-enabled at the end, paired with EndUpdate.
		ultraCalendarInfo1.EventManager.SetEnabled(Infragistics.Win.UltraWinSchedule.CalendarInfoEventIds.AfterSelectedAppointmentsChange, False)

		' first get the start date of the appointment in the row
		Dim dt As System.DateTime = AppointmentGrid.ActiveRow.Cells("StartDateTime").Value

		' get the owner for that appointment, then scroll the dayview to that column
		' first we need to get the owner object from the plain string
		Dim ownerString As String = AppointmentGrid.ActiveRow.Cells("OwnerKey").Value.ToString()
		' A DBNull OwnerKey reads as an empty string, so the lookup falls back to the unassigned
		' owner.
		Dim owner As Infragistics.Win.UltraWinSchedule.Owner = ultraCalendarInfo1.Owners.UnassignedOwner

		If ownerString <> "" Then
			owner = ultraCalendarInfo1.Owners(ownerString)
		End If

		' Single and recurring rows alike move the views and select the row's appointment, or for a
		' recurring row its occurrence on that date.
		' set the DayView to scroll to the appropriate datetime
		ultraCalendarInfo1.SelectedDateRanges.Clear()
		ultraCalendarInfo1.SelectedDateRanges.Add(dt, dt)
		ultraDayView1.EnsureColumnInView(dt, owner, False)
		ultraDayView1.EnsureTimeSlotVisible(dt, True)

		' remove all selected appointments from the dayview and monthview.
		' this only needs to be called on the calendarinfo over which they
		' are syncronized, however if they are not syncronized then it must be
		' done on all the views
		ultraCalendarInfo1.SelectedAppointments.Clear()

		' we now need to check for the appointment or its parent if its
		' an occurence and add it to the ultraCalendarInfo1's selectedAppointment
		' collection flagging it as selected
		Dim appt As Infragistics.Win.UltraWinSchedule.Appointment
		' Both the row's own appointment and its occurrences are matched by binding list
		' index. An occurrence is matched through its recurring root, since only the root has
		' a row.
		For Each appt In ultraCalendarInfo1.GetAppointmentsInRange(dt, dt, owner)
			' if the listIndex of the appointment is the same as the listIndex
			' of the row which was just activated or if it was a recurring appointment 
			' and the listIndex of the root appointment is the same as the listIndex
			' of the row which was just activated, then flag the appoitnment as selected
			If (appt.BindingListIndex = AppointmentGrid.ActiveRow.ListIndex) OrElse (appt.RecurringAppointmentRoot IsNot Nothing AndAlso appt.RecurringAppointmentRoot.BindingListIndex = AppointmentGrid.ActiveRow.ListIndex) Then
				ultraCalendarInfo1.SelectedAppointments.Add(appt)
			End If
		Next appt

		ultraCalendarInfo1.EventManager.SetEnabled(Infragistics.Win.UltraWinSchedule.CalendarInfoEventIds.AfterSelectedAppointmentsChange, True)
		ultraDayView1.EndUpdate()
	End Sub

	Private Sub ultraCalendarInfo1_OwnerDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.OwnerDataErrorEventArgs) Handles ultraCalendarInfo1.OwnerDataError
		' Only duplicate-key errors get the custom message. Other errors keep the standard message
		' box.
		If e.PropertyId = OwnersDataBindingPropertyId.Key Then
			' Get the owner key from the error event args
			Dim ownerKey As String = e.BoundValue.ToString()
			' Check if an owner with this this matching key already exists
			If ultraCalendarInfo1.Owners.Exists(ownerKey) Then
				' Cancel the error event since we  will display a friendlier error
				' message
				e.ShowMessageBox = False
				' Store the error message in the string builder
				Dim messageText As System.Text.StringBuilder = New System.Text.StringBuilder
				' The format receives the key as {0} and a line break as {1}.
				messageText.AppendFormat(My.Resources.OwnerErrorMessage, ownerKey, System.Environment.NewLine)
				System.Windows.Forms.MessageBox.Show(Me, messageText.ToString, My.Resources.OwnerErrorTitle)
			End If
		End If
	End Sub

	Private Sub ultraCalendarInfo1_OwnerDataInitialized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.OwnerDataInitializedEventArgs) Handles ultraCalendarInfo1.OwnerDataInitialized
		'set the owner as visible
		e.Owner.Visible = True
		' Owners added without a name still get a visible label in the day view columns.
		If e.Owner.Name Is Nothing OrElse e.Owner.Name.Length = 0 Then
			e.Owner.Name = e.Owner.Key
		End If
	End Sub

	Private Sub ultraCalendarInfo1_AppointmentDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentDataErrorEventArgs) Handles ultraCalendarInfo1.AppointmentDataError
		' If data validation fails in the grid,
		' the failure occurs while UltraCalendarInfo is adding or updating an appointment data row.
		' Therefore, as an example, pop up a dialog allowing the user to generate valid data,
		' otherwise, the appointment will be bound to the last row it successfully validated
		' (failed validation will not update the PropertyChanged notification or the EndEdit call of
		' the BindingManager Current item recieves).

		' In this example, if the user adds a new appointment, a dialog will pop up on failure
		' of validation, which will allow the user to try again, or quit.  If the user chooses to
		' stop trying at adding the appointment, default data is placed in the appointment so that
		' failed data is not left in the grid.

		' we are going to handle this case, so suppress the standard error message
		e.ShowMessageBox = False
		Dim dr As System.Data.DataRow
		' Only a Yes answer patches the bad values. On No the appointment is left as it is.
		If System.Windows.Forms.MessageBox.Show(Me, My.Resources.AddFailed, My.Resources.ErrorTitle, System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
			' if you wanted to explicitly add the appointment data to the grid instead of
			' replacing error values with defaults, then you would do so here
			' this following section is not required at all if working with datasources,
			' it's only here for long explanation and completeness
			' the value which was neither valid for the database nor valid for the
			' appointment need to be updated here.
			dr = CType(e.Appointment.BindingListObject, System.Data.DataRowView).Row
			If dr("Subject") Is System.DBNull.Value Then
				e.Appointment.Subject = My.Resources.ErrorAppointment
			End If

			If dr("StartDateTime") Is System.DBNull.Value Then
				' This is set before the end check below, so a replaced start is the one the new
				' end is based on.
				e.Appointment.StartDateTime = System.DateTime.Now
			End If

			' A missing end, or one not after the start, becomes one hour after the start; for
			' example, a 09:00 start gives a 10:00 end.
			If dr("EndDateTime") Is System.DBNull.Value OrElse CType(dr("EndDateTime"), System.DateTime) <= CType(dr("StartDateTime"), System.DateTime) Then
				e.Appointment.EndDateTime = e.Appointment.StartDateTime.AddHours(1)
			End If
		End If
	End Sub

	''' <summary>
	''' Runs for every appointment built from a row, including rows added later from the grid.
	''' </summary>
	Private Sub ultraCalendarInfo1_AppointmentDataInitialized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentDataInitializedEventArgs) Handles ultraCalendarInfo1.AppointmentDataInitialized
		' now set the color of all the appointments to yellow, except of course the
		' first ten appointments which have already been set to green
		e.Appointment.BarColor = System.Drawing.Color.Yellow
	End Sub

	Private Sub ultraCalendarInfo1_AfterSelectedAppointmentsChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraCalendarInfo1.AfterSelectedAppointmentsChange
		' When the selection is cleared, the grid's active row is left where it is.
		If ultraCalendarInfo1.SelectedAppointments.Count > 0 Then
			' disable the gridActivate event
			AppointmentGrid.EventManager.SetEnabled(Infragistics.Win.UltraWinGrid.GridEventIds.AfterRowActivate, False)

			Dim position As Integer = -1
			' Get the listIndex from the appointment
			' if the appointment is a recurrence, then get the listIndex from the root
			' this can be done with the recurring root appointments property
			If ultraCalendarInfo1.SelectedAppointments(0).RecurringAppointmentRoot Is Nothing Then
				' With several appointments selected, only the first one decides the grid row.
				position = ultraCalendarInfo1.SelectedAppointments(0).BindingListIndex
			Else
				position = ultraCalendarInfo1.SelectedAppointments(0).RecurringAppointmentRoot.BindingListIndex
			End If

			' Setting the shared CurrencyManager's position activates the matching grid row. An
			' occurrence maps to its root's row.
			CType(Me.BindingContext.Item(scheduleData, "Appointments"), System.Windows.Forms.CurrencyManager).Position = position

			AppointmentGrid.EventManager.SetEnabled(Infragistics.Win.UltraWinGrid.GridEventIds.AfterRowActivate, True)
		End If
	End Sub

	Const randomSeed As Integer = 0
	Private scheduleData As New System.Data.DataSet
	''' <summary>
	''' Must stay at 10 or more for AddAppointmentRecurrances.
	''' </summary>
	Const initialAppointmentCount As Integer = 200
	''' <summary>
	''' The counter used to build default keys for owners added through the grid.
	''' </summary>
	Private lastOwner As Integer = 0
End Class 'Form1
