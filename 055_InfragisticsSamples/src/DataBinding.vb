' Builds an in-memory DataSet of owners and appointments and binds the same two tables to a
' calendar info component, which drives a day view and a month view, and also to two grids and an
' owner drop-down. The form load handler fixes the order of setup: theme, form chrome, data, view
' wiring, binding members, recurrences, then grid binding. Activating an appointment grid row
' scrolls the day view and selects the matching appointment. Selecting an appointment in the
' scheduler moves the Appointments list position back to its row. The owner grid's Visible
' checkbox shows and hides owners in the scheduler, and duplicate owner keys get a custom message.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing
Imports System.Text

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports System.IO

Public Class DataBinding

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Me.AppointmentGrid.InitializeLayout, AddressOf Me.AppointmentGrid_InitializeLayout
        AddHandler Me.AppointmentGrid.AfterRowActivate, AddressOf Me.AppointmentGrid_AfterRowActivate

        AddHandler Me.OwnersGrid.InitializeLayout, AddressOf Me.OwnersGrid_InitializeLayout
        AddHandler Me.OwnersGrid.InitializeTemplateAddRow, AddressOf Me.OwnersGrid_InitializeTemplateAddRow
        AddHandler Me.OwnersGrid.CellChange, AddressOf Me.OwnersGrid_CellChange

        ' Add the ultraCalendarInfo1 event handlers.
        AddHandler Me.ultraCalendarInfo1.OwnerDataError, AddressOf Me.ultraCalendarInfo1_OwnerDataError
        AddHandler Me.ultraCalendarInfo1.OwnerDataInitialized, AddressOf Me.ultraCalendarInfo1_OwnerDataInitialized
        AddHandler Me.ultraCalendarInfo1.AppointmentDataInitialized, AddressOf Me.ultraCalendarInfo1_AppointmentDataInitialized
        AddHandler Me.ultraCalendarInfo1.AfterSelectedAppointmentsChange, AddressOf Me.ultraCalendarInfo1_AfterSelectedAppointmentsChange

    End Sub

   Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs)

      ' Initialize the stylemanager object
      Using isl As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

         ' When the theme stream comes back as Nothing, loading is skipped and the default styling
         ' stays.
         If Not isl Is Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(isl)
         End If
      End Using

      Me.InitializeForm()

      ' The DataSet must exist before SetDataBindings, which binds the calendar info to this
      ' field. It replaces the empty DataSet from the field initializer.
      _scheduleData = Me.CreateScheduleData()

      Me.InitializeScheduleProperties()

      Me.SetDataBindings()

      ' This must follow SetDataBindings, because it reads appointments by index from the calendar
      ' info's Appointments collection, and that collection is filled from the bound Appointments
      ' table.
      Me.AddAppointmentRecurrances()

      ' Add the dropdown's datasource.
      Me.AppointmentGrid.SetDataBinding(_scheduleData, "Appointments")
      Me.OwnersGrid.SetDataBinding(_scheduleData, "Owners")
      ' With Key as the value member, choosing an owner in an OwnerKey cell stores that owner's
      ' key, which is what OwnerKeyMember expects.
      Me.OwnersDropDown.ValueMember = "Key"
      Me.OwnersDropDown.SetDataBinding(_scheduleData, "Owners")

      ' Sizing runs after binding so that the widths are measured from the loaded rows.
      Me.AutoSizeGridColumns(Me.AppointmentGrid)
      Me.AutoSizeGridColumns(Me.OwnersGrid)
   End Sub

#Region "Form Layout"

   ''' <summary>
   ''' Set up as the layout handler of the appointment grid. When the sender is the owner grid, only
   ''' the column fitting is applied. Otherwise the appointment band gets defaults for the template
   ''' add-row, calendar editors, an owner drop-down and null rules.
   ''' </summary>
   Private Sub AppointmentGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
      e.Layout.CaptionVisible = DefaultableBoolean.True
      e.Layout.CaptionAppearance.FontData.SizeInPoints = 10
      e.Layout.Override.AllowAddNew = AllowAddNew.TemplateOnTop
      e.Layout.ScrollStyle = ScrollStyle.Immediate
      e.Layout.ViewStyleBand = ViewStyleBand.Vertical

      If sender Is Me.OwnersGrid Then
         e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
      Else
         e.Layout.Bands(0).Columns("Subject").DefaultCellValue = My.Resources.NewAppointment
         ' DateTime.Now is evaluated once, when the layout is set up. Every new row therefore
         ' defaults to that moment and its end to one hour later, not to the time the row is
         ' added.
         e.Layout.Bands(0).Columns("StartDateTime").DefaultCellValue = DateTime.Now
         e.Layout.Bands(0).Columns("EndDateTime").DefaultCellValue = DateTime.Now.AddHours(1)

         e.Layout.Bands(0).Columns("ReminderEnabled").DefaultCellValue = False
         e.Layout.Bands(0).Columns("AllDayEvent").DefaultCellValue = False

         Dim startDateTimeColumn As UltraGridColumn = e.Layout.Bands(0).Columns("StartDateTime")

         ' A calendar combo as the editor gives the date cells a drop-down calendar, and Format
         ' sets how the value is displayed.
         startDateTimeColumn.EditorComponent = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
         startDateTimeColumn.Format = My.Resources.DateFormat

         Dim endDateTimeColumn As UltraGridColumn = e.Layout.Bands(0).Columns("EndDateTime")

         endDateTimeColumn.EditorComponent = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
         endDateTimeColumn.Format = My.Resources.DateFormat

         ' A drop-down list restricts OwnerKey to entries of the owners drop-down, which are keyed
         ' by Key.
         e.Layout.Bands(0).Columns("OwnerKey").Style = ColumnStyle.DropDownList
         e.Layout.Bands(0).Columns("OwnerKey").ValueList = Me.OwnersDropDown


         ' Prevent empty appointments from being added.
         e.Layout.Bands(0).Columns("Subject").Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
         ' Disallow means the start and end cells cannot be left empty. An empty subject is stored
         ' as an empty string rather than a null.
         e.Layout.Bands(0).Columns("StartDateTime").Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
         e.Layout.Bands(0).Columns("EndDateTime").Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
      End If
   End Sub

   ''' <summary>
   ''' Scrolls the day view to the active row's date and owner, then selects the row's appointment.
   ''' BeginUpdate must be matched by EndUpdate on every exit, including the early return for a
   ''' hidden owner.
   ''' </summary>
   Private Sub AppointmentGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.ultraDayView1.BeginUpdate()

      'turn off the disabled event notifications so that we don't get prompted to save if our selected appointment
      'is recurring and we open a new instance
      Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.BeforeAppointmentActivated, False)

      Dim startDate As Date = CType(Me.AppointmentGrid.ActiveRow.Cells("StartDateTime").Value, Date)
      ' An empty OwnerKey cell holds DBNull, whose ToString is an empty string. The appointment
      ' then falls to the unassigned owner below.
      Dim key As String = Me.AppointmentGrid.ActiveRow.Cells("OwnerKey").Value.ToString()
      Dim owner As Owner = Me.ultraCalendarInfo1.Owners.UnassignedOwner

      If key <> "" Then
         owner = ultraCalendarInfo1.Owners(key)
      End If

      ' Make sure the owner is visible.
      If Not owner.Visible Then

         'turn on notifications
         Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.BeforeAppointmentActivated, True)

         Me.ultraDayView1.EndUpdate()

         Return
      End If

      ' One-off and recurring rows alike move the date and select the row's appointment, or for a
      ' recurring row its occurrence on that date.
      ' Select the date in the scheduler.
      Me.ultraCalendarInfo1.SelectedDateRanges.Clear()
      ' Start and end are the same date, so exactly one day is selected.
      Me.ultraCalendarInfo1.SelectedDateRanges.Add(startDate, startDate)
      Me.ultraDayView1.EnsureColumnInView(startDate, owner, False)
      Me.ultraDayView1.EnsureTimeSlotVisible(startDate, True)

      ' Select the appointment in this date.
      Me.ultraCalendarInfo1.SelectedAppointments.Clear()
      ' Looks only at appointments of this owner on this date. The grid row is matched by binding
      ' list index.
      Dim itr As AppointmentSubsetEnumerator = Me.ultraCalendarInfo1.GetAppointmentsInRange(startDate, startDate, owner).GetEnumerator

      While itr.MoveNext()
         Dim appointment As Appointment = itr.Current()

         ' A one-off appointment matches when its own index equals the row's ListIndex. An
         ' occurrence matches through its recurring root. For example, if row 4 holds a daily
         ' series, the occurrence on the row's start date has a root with index 4 and is selected.
         If appointment.BindingListIndex = Me.AppointmentGrid.ActiveRow.ListIndex OrElse (Not appointment.RecurringAppointmentRoot Is Nothing AndAlso appointment.RecurringAppointmentRoot.BindingListIndex = Me.AppointmentGrid.ActiveRow.ListIndex) Then
            Me.ultraCalendarInfo1.SelectedAppointments.Add(appointment)
         End If
      End While

      'turn on notifications
      Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.BeforeAppointmentActivated, True)
      Me.ultraDayView1.EndUpdate()
   End Sub

   ''' <summary>
   ''' Key is what OwnerKey cells store and what Owners(key) looks up, so the cell is made
   ''' read-only. AllProperties is a byte array column bound as AllPropertiesMember.
   ''' </summary>
   Private Sub OwnersGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
      ' Don't let the user change the key.
      e.Layout.Bands(0).Columns("Key").CellActivation = Activation.Disabled

      ' Don't show the serialized data.
      e.Layout.Bands(0).Columns("AllProperties").Hidden = True
   End Sub

   ''' <summary>
   ''' Each time the template add-row is initialized, it gets the resource prefix plus the counter,
   ''' and the counter then advances. If a template row is never committed, its number is skipped.
   ''' The counter starts at 0.
   ''' </summary>
   Private Sub OwnersGrid_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs)
      ' Use the owner prefix and a running number as the default value for the 'Key' cell in the template add-row.
      e.TemplateAddRow.Cells("Key").Value = My.Resources.Owner & _lastOwner
      _lastOwner += 1
   End Sub

   ''' <summary>
   ''' CellChange fires while the cell is still being edited, so the new state is read from the
   ''' cell's text ("True" or "False") rather than its value. The owner is found through the active
   ''' row's key.
   ''' </summary>
   Private Sub OwnersGrid_CellChange(ByVal sender As System.Object, ByVal e As CellEventArgs)
      ' Show/Hide the owner.
      If e.Cell.Column.Key = "Visible" Then
         Dim owner As Owner = Me.ultraCalendarInfo1.Owners(Me.OwnersGrid.ActiveRow.Cells("Key").Value.ToString())
         Dim visible As Boolean = Boolean.Parse(e.Cell.Text)
         owner.Visible = visible
      End If
   End Sub

#End Region ' Form Layout

#Region "ultraCalendarInfo Event Handlers"

   ''' <summary>
   ''' Handles only key errors that are caused by an existing key. For those, the built-in message
   ''' box is suppressed and a formatted message naming the key is shown. Any other error keeps the
   ''' default box.
   ''' </summary>
   Private Sub ultraCalendarInfo1_OwnerDataError(ByVal sender As Object, ByVal e As OwnerDataErrorEventArgs)
      ' Catch attempts to create duplicate owners.
      If e.PropertyId = OwnersDataBindingPropertyId.Key Then
         Dim key As String = e.BoundValue.ToString

         If Me.ultraCalendarInfo1.Owners.Exists(key) Then
            e.ShowMessageBox = False

            Dim messageBuilder As StringBuilder = New StringBuilder()
            messageBuilder.AppendFormat(My.Resources.OwnerErrorMessage, key)

            MessageBox.Show(Me, messageBuilder.ToString(), My.Resources.OwnerErrorTitle)
         End If
      End If
   End Sub

   Private Sub ultraCalendarInfo1_OwnerDataInitialized(ByVal sender As Object, ByVal e As OwnerDataInitializedEventArgs)
      ' If there's no owner name, use the key property.
      If (String.IsNullOrEmpty(e.Owner.Name)) Then
         e.Owner.Name = e.Owner.Key
      End If
   End Sub

   ''' <summary>
   ''' Every appointment created from a data row starts yellow. AddAppointmentRecurrances later
   ''' paints the first ten green.
   ''' </summary>
   Private Sub ultraCalendarInfo1_AppointmentDataInitialized(ByVal sender As Object, ByVal e As AppointmentDataInitializedEventArgs)
      ' Set a default bar color.
      e.Appointment.BarColor = Color.Yellow
   End Sub

#End Region 'ultraCalendarInfo1 Event Handlers

#Region "Schedule Initialization"

   ''' <summary>
   ''' A running number for the default keys of new owners, advanced in
   ''' OwnersGrid_InitializeTemplateAddRow.
   ''' </summary>
   Private _lastOwner As Integer
   ''' <summary>
   ''' Maps the first selected appointment back to its data row and sets that index as the
   ''' Appointments list position. For an occurrence, the root's index is used, because occurrences
   ''' share the root's row. The grid's AfterRowActivate is switched off while this runs, so moving
   ''' the row does not trigger the day view selection again. An empty selection changes nothing.
   ''' </summary>
   Private Sub ultraCalendarInfo1_AfterSelectedAppointmentsChange(ByVal sender As Object, ByVal e As System.EventArgs)
      If ultraCalendarInfo1.SelectedAppointments.Count > 0 Then
         AppointmentGrid.EventManager.SetEnabled(GridEventIds.AfterRowActivate, False)
         Dim appointmentIndex As Integer = -1

         If ultraCalendarInfo1.SelectedAppointments.Item(0).RecurringAppointmentRoot Is Nothing Then
            appointmentIndex = ultraCalendarInfo1.SelectedAppointments.Item(0).BindingListIndex
         Else
            appointmentIndex = ultraCalendarInfo1.SelectedAppointments.Item(0).RecurringAppointmentRoot.BindingListIndex
         End If

         CType(Me.BindingContext.Item(_scheduleData, "Appointments"), CurrencyManager).Position = appointmentIndex
         AppointmentGrid.EventManager.SetEnabled(GridEventIds.AfterRowActivate, True)
      End If
   End Sub


   ''' <summary>
   ''' Seeded with 0, so owner picks and day and minute offsets repeat on every run. Dates still
   ''' shift, because they are taken relative to DateTime.Now.
   ''' </summary>
   Private Shared ReadOnly Rnd As New Random(RandomSeed)
   Private Const InitialAppointmentCount As Integer = 200, RandomSeed As Integer = 0
   Private _scheduleData As DataSet = New DataSet()

   ''' <summary>
   ''' 26 names. Each becomes an owner key, and appointments pick their owners from this same list.
   ''' </summary>
   Private Shared ReadOnly Owners() As String = {"Andrew", "Bob", "Chris", "Donna", "Edward", _
      "Felicia", "Greg", "Harold", "Iris", "Joe", "Kelly", "Laura", "Mike", "Nick", _
      "Ophelia", "Peter", "Quentin", "Robert", "Sarah", "Tara", "Uma", "Victor", "Wendy", _
      "Xavier", "Yale", "Zach"}

   ''' <summary>
   ''' Sets the caption, the splitter images and the sample browser description and code paths from
   ''' resources.
   ''' </summary>
   Public Sub InitializeForm()
      ' Initialize the form icon.
      Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
      FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

      ' Initialize the sample info.
      Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
      Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
      Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
      Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
   End Sub

   Private Sub SetDataBindings()
      ' Initialize the appointments.
      Me.SetAppointmentBindings()

      ' Initialize the owners.
      Me.SetOwnerBindings()
   End Sub

   ''' <summary>
   ''' Each member names a column created by CreateAppointmentsDataTable, and the names must match
   ''' exactly. BindingContextControl makes the calendar info use the form's BindingContext. That is
   ''' the same context whose Appointments position AfterSelectedAppointmentsChange sets.
   ''' </summary>
   Private Sub SetAppointmentBindings()
      ' Initialize the data-source.
      Me.ultraCalendarInfo1.DataBindingsForAppointments.SetDataBinding(_scheduleData, "Appointments")
      Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me

      Me.ultraCalendarInfo1.DataBindingsForAppointments.SubjectMember = "Subject"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.DescriptionMember = "Description"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.StartDateTimeMember = "StartDateTime"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.EndDateTimeMember = "EndDateTime"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.AllDayEventMember = "AllDayEvent"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.ReminderEnabledMember = "ReminderEnabled"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.ReminderIntervalMember = "ReminderInterval"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.ReminderUnitsMember = "ReminderUnits"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.OwnerKeyMember = "OwnerKey"

      ' These columns let recurrence data be stored in rows, along with the serialized properties
      ' and the data key. The recurrences set in AddAppointmentRecurrances have somewhere to live
      ' there.
      Me.ultraCalendarInfo1.DataBindingsForAppointments.RecurrenceIdMember = "RecurrenceId"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.RecurrenceMember = "Recurrence"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.OriginalStartDateTimeMember = "OriginalStartDateTime"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.AllPropertiesMember = "AllProperties"
      Me.ultraCalendarInfo1.DataBindingsForAppointments.DataKeyMember = "DataKey"
   End Sub

   ''' <summary>
   ''' These members match the five columns built by CreateOwnersDataTable.
   ''' </summary>
   Private Sub SetOwnerBindings()
      ' Initialize the data-source.
      Me.ultraCalendarInfo1.DataBindingsForOwners.SetDataBinding(_scheduleData, "Owners")
      Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me

      Me.ultraCalendarInfo1.DataBindingsForOwners.KeyMember = "Key"
      Me.ultraCalendarInfo1.DataBindingsForOwners.NameMember = "Name"
      Me.ultraCalendarInfo1.DataBindingsForOwners.EmailAddressMember = "EmailAddress"
      Me.ultraCalendarInfo1.DataBindingsForOwners.VisibleMember = "Visible"
      Me.ultraCalendarInfo1.DataBindingsForOwners.AllPropertiesMember = "AllProperties"
   End Sub

   Private Sub InitializeScheduleProperties()
      ' Both views share one calendar info, so appointments and selections are the same in each.
      Me.ultraMonthViewMulti1.CalendarInfo = Me.ultraCalendarInfo1
      Me.ultraDayView1.CalendarInfo = Me.ultraCalendarInfo1

      ' This is set here, ahead of AddAppointmentRecurrances, which assigns recurrences in the
      ' load sequence.
      Me.ultraCalendarInfo1.AllowRecurringAppointments = True

      Me.ultraDayView1.GroupingStyle = DayViewGroupingStyle.[Date]
      Me.ultraDayView1.ColumnScrolling = DayViewColumnScrolling.DisplayPhysicalColumn
      Me.ultraDayView1.PreferredInViewColumnCount = 6

      Me.ultraDayView1.CalendarLook.SelectedAppointmentAppearance.BackColor = SystemColors.Highlight
   End Sub

#End Region 'Schedule Initialization

#Region "Create Schedule Data"

   ''' <summary>
   ''' Column defaults apply to rows made by NewRow. The DateTime.Now defaults are fixed at the
   ''' moment the table is built.
   ''' </summary>
   Private Function CreateAppointmentsDataTable() As DataTable
      Dim appointmentTable As New DataTable()
      appointmentTable.Columns.Add("Subject", GetType(String))
      appointmentTable.Columns("Subject").DefaultValue = My.Resources.NewAppointment

      appointmentTable.Columns.Add("StartDateTime", GetType(DateTime))
      appointmentTable.Columns("StartDateTime").DefaultValue = DateTime.Now

      appointmentTable.Columns.Add("EndDateTime", GetType(DateTime))
      appointmentTable.Columns("EndDateTime").DefaultValue = DateTime.Now.AddHours(1)

      appointmentTable.Columns.Add("Description", GetType(String))

      appointmentTable.Columns.Add("AllDayEvent", GetType(Boolean))
      appointmentTable.Columns("AllDayEvent").DefaultValue = False

      appointmentTable.Columns.Add("ReminderEnabled", GetType(Boolean))
      appointmentTable.Columns("ReminderEnabled").DefaultValue = False

      appointmentTable.Columns.Add("ReminderInterval", GetType(Integer))
      appointmentTable.Columns.Add("ReminderUnits", GetType(Integer))
      appointmentTable.Columns.Add("OwnerKey", GetType(String))
      appointmentTable.Columns.Add("RecurrenceId", GetType(Guid))
      ' Byte array columns hold serialized recurrence and property data that is not shown as plain
      ' values.
      appointmentTable.Columns.Add("Recurrence", GetType(Byte()))
      appointmentTable.Columns.Add("OriginalStartDateTime", GetType(DateTime))
      appointmentTable.Columns.Add("DataKey", GetType(String))
      appointmentTable.Columns.Add("AllProperties", GetType(Byte()))

      Return appointmentTable
   End Function

   Private Function CreateOwnersDataTable() As DataTable
      Dim ownerTable As New DataTable()
      ownerTable.Columns.Add("Key", GetType(String))
      ownerTable.Columns.Add("Name", GetType(String))
      ownerTable.Columns.Add("EmailAddress", GetType(String))
      ownerTable.Columns.Add("Visible", GetType(Boolean))
      ownerTable.Columns.Add("AllProperties", GetType(Byte()))

      Return ownerTable
   End Function

   ''' <summary>
   ''' The table names must be "Owners" and "Appointments", because every binding refers to those
   ''' data members. Each table is filled before it is added to the DataSet.
   ''' </summary>
   Private Function CreateScheduleData() As DataSet
      ' Add owners and appointments data.
      Dim ds As New DataSet()

      Dim ownerTable As DataTable = Me.CreateOwnersDataTable()
      ownerTable.TableName = "Owners"
      Me.CreateOwners(ownerTable)
      ds.Tables.Add(ownerTable)

      Dim appointmentTable As DataTable = Me.CreateAppointmentsDataTable()
      appointmentTable.TableName = "Appointments"
      Me.CreateAppointments(appointmentTable)
      ds.Tables.Add(appointmentTable)

      Return ds
   End Function

   ''' <summary>
   ''' Each name becomes a visible owner whose key is the name. Name and EmailAddress are DBNull,
   ''' and AllProperties is left empty because the row array has four values for five columns.
   ''' AcceptChanges marks the seeded rows as unchanged rather than added.
   ''' </summary>
   Private Sub CreateOwners(ByVal ownerTable As DataTable)
      ownerTable.BeginInit()
      ownerTable.Rows.Clear()

      For Each name As String In Owners
         ownerTable.Rows.Add(New Object() {name, DBNull.Value, DBNull.Value, True})
      Next

      ownerTable.AcceptChanges()
      ownerTable.EndInit()
   End Sub

   ''' <summary>
   ''' Adds 200 rows, for i from 0 to 199. Rnd.Next excludes its upper bound, so the day offset is
   ''' -10 to 9 and each minute offset is 5 to 179. For example, draws of -3, 60 and 30 give a start
   ''' three days ago plus 60 minutes and an end 30 minutes after that.
   ''' </summary>
   Private Sub CreateAppointments(ByVal appointmentTable As DataTable)
      appointmentTable.BeginInit()
      appointmentTable.Rows.Clear()

      Dim i As Integer = 0
      Dim j As Integer = 0

      Do While (i <= 199)
         Dim appointment As DataRow = appointmentTable.NewRow()

         appointment("Subject") = My.Resources.Appointment & i.ToString

         Dim newStart As Date = DateTime.Now
         newStart = newStart.AddDays(Rnd.Next(-10, 10))

         newStart = newStart.AddMinutes(Rnd.Next(5, 180))

         appointment("StartDateTime") = newStart

         Dim newEnd As Date = newStart.AddMinutes(Rnd.Next(5, 180))

         appointment("StartDateTime") = newStart
         appointment("EndDateTime") = newEnd

         ' An index from 0 to 25 into the 26 owner names.
         j = Rnd.Next(0, Owners.Length)
         appointment("OwnerKey") = Owners(j)

         appointmentTable.Rows.Add(appointment)
         i += 1
      Loop


      appointmentTable.AcceptChanges()
      appointmentTable.EndInit()
   End Sub

#End Region 'Create Schedule Data

#Region "Create Recurring Appointments"

   ''' <summary>
   ''' Turns the first ten bound appointments, indices 0 to 9, into daily series that end after 10
   ''' occurrences and have green bars. An appointment starting on day D thus repeats on D through
   ''' D+9. This relies on at least ten appointments being loaded, and 200 are generated.
   ''' </summary>
   Private Sub AddAppointmentRecurrances()
        Dim i As Integer = 0

        Do While (i <= 9)
            Dim appointment As Appointment
            appointment = ultraCalendarInfo1.Appointments.Item(i)
            appointment.Recurrence = New AppointmentRecurrence() With { _
                .PatternFrequency = RecurrencePatternFrequency.Daily, _
                .RangeLimit = RecurrenceRangeLimit.LimitByNumberOfOccurrences, _
                .RangeMaxOccurrences = 10}
            appointment.BarColor = Color.Green
            i += 1
        Loop
   End Sub

#End Region 'Create Recurring Appointments

#Region "Utility Methods"

   ''' <summary>
   ''' Chaptered columns, which link to child bands, are skipped. Widths are measured from the
   ''' visible rows only, so rows scrolled out of view do not widen a column.
   ''' </summary>
   Private Sub AutoSizeGridColumns(ByVal grid As UltraGrid)
      ' Resize columns.
        For Each band As UltraGridBand In grid.DisplayLayout.Bands
           For Each col As UltraGridColumn In band.Columns
              If Not col.IsChaptered Then
                 col.PerformAutoResize(PerformAutoSizeType.VisibleRows)
              End If
           Next col
        Next band
   End Sub

#End Region 'Utility Methods

End Class
