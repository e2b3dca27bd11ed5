Imports Infragistics.Win.UltraWinSchedule

Namespace TouchEnabledTimeLine
Public Class Form1

    ''' <summary>
    ''' Time slots are set up before the data is bound, and column sizing is set after both.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load the Metro theme.
        Dim libraryMetro As GetStyleLibraryMetro = New GetStyleLibraryMetro
        Infragistics.Win.AppStyling.StyleManager.Load(libraryMetro.GetIsl())

        'Set PrimaryInterval To 15 minutes
        'Set Additional intervals to Days and Months
        'Set Additional interval Labels to Days and Months
        DisplayTimeSlots()

        'Create unbound data source that contains and binds appointments and owners.
        DataBinding()

        'Change column width to 120 instead of a default
        'Change ColumnSizing to ExpandToFit to make columns split the available space
        'Set OwnerSizing to ShrinkToFit so that empty space in row isn't filled with whitespace.
        UltraTimelineView1.ColumnWidth = 120
        ' This width of 120 replaces the 35 set in the designer.
        UltraTimelineView1.ColumnSizing = TimelineViewColumnSizing.ExpandToFit
        UltraTimelineView1.OwnerSizing = TimelineViewOwnerSizing.ShrinkToFit

        'Display the owner header text horizontally.
        UltraTimelineView1.OwnerHeaderTextOrientation = Infragistics.Win.TextOrientationInfo.Horizontal

    End Sub

#Region "Enable Touch"

    Private Sub btnEnableTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableTouch.Click
        ' Each click flips the current state, and the caption then names the action the next click
        ' will take.
        UltraTouchProvider1.Enabled = Not UltraTouchProvider1.Enabled
        btnEnableTouch.Text = If(UltraTouchProvider1.Enabled, My.Resources.Resources.Button_Disable_Touch, My.Resources.Resources.Button_Enable_Touch)
    End Sub

#End Region

#Region "Display Time Slots"

    ''' <summary>
    ''' Set time slots for all time periods with different intervals
    ''' </summary>
    Private Sub DisplayTimeSlots()

        'Create two DateIntervals to display numbers of days and months.
        Dim timeInterval1 As TimeInterval = New TimeInterval(15, TimeIntervalUnits.Minutes)
        ' Each added interval gets its own band above the 15-minute slots, one for days and one
        ' for months.
        Dim dateInterval1 As DateInterval = New DateInterval(1, DateIntervalUnits.Days)
        Dim dateInterval2 As DateInterval = New DateInterval(1, DateIntervalUnits.Months)

        'Set PrimaryInterval To 15 minutes
        UltraTimelineView1.PrimaryInterval = timeInterval1
        timeInterval1.LabelText = My.Resources.Resources.Time_Minutes

        'Add the AdditionalIntervals
        UltraTimelineView1.AdditionalIntervals.Add(dateInterval1)
        dateInterval1.LabelText = My.Resources.Resources.Time_Days
        UltraTimelineView1.AdditionalIntervals.Add(dateInterval2)
        dateInterval2.LabelText = My.Resources.Resources.Time_Months
    End Sub

#End Region

#Region "DataBinding"

    ''' <summary>
    ''' Generate sample data with Owners and Appointments
    ''' </summary>
    Private Sub DataBinding()

        'Generate sample data with Owners and Appointments
        Dim SampleData As DataSet = GetSampleData()

        'Hide the UnAssignedOwner.
        UltraCalendarInfo1.Owners.UnassignedOwner.Visible = False

        'Provide this as data source to the control
        UltraCalendarInfo1.DataBindingsForAppointments.DataSource = SampleData.Tables("Appointments")
        ' These member names must match the column names in GetSampleData exactly, so renaming a
        ' column there means changing its string here.
        UltraCalendarInfo1.DataBindingsForOwners.DataSource = SampleData.Tables("Owners")
        UltraCalendarInfo1.DataBindingsForAppointments.StartDateTimeMember = "StartTime"
        UltraCalendarInfo1.DataBindingsForAppointments.EndDateTimeMember = "EndTime"
        UltraCalendarInfo1.DataBindingsForAppointments.SubjectMember = "Subject"
        UltraCalendarInfo1.DataBindingsForAppointments.OwnerKeyMember = "OwnerKey"
        UltraCalendarInfo1.DataBindingsForAppointments.AllDayEventMember = "AllDayEvent"
        UltraCalendarInfo1.DataBindingsForOwners.KeyMember = "OwnerKey"
        UltraCalendarInfo1.DataBindingsForOwners.NameMember = "Name"

        'Connect the calendar info to the control
        UltraTimelineView1.CalendarInfo = UltraCalendarInfo1

        'Use the standard view style
        UltraCalendarLook1.ViewStyle = ViewStyle.Standard
        UltraTimelineView1.CalendarLook = UltraCalendarLook1
    End Sub

    ''' <summary>
    ''' Get Sample Data with Owners and Appointments
    ''' Return sample data 
    ''' </summary>
    Private Function GetSampleData() As DataSet

        ' Initialize data source
        Dim SampleData As New DataSet

        'Fill in appointment data
        Dim dtAppointments As DataTable = SampleData.Tables.Add("Appointments")
        ' The IDs are passed as strings and converted by the Integer column type, so a non-numeric
        ' string would make Rows.Add throw.
        dtAppointments.Columns.Add("AppointmentID", GetType(Integer))
        dtAppointments.Columns.Add("StartTime", GetType(DateTime))
        dtAppointments.Columns.Add("EndTime", GetType(DateTime))
        dtAppointments.Columns.Add("Subject", GetType(String))
        ' Each OwnerKey value must match one of the owner keys added below, Owner1 to Owner4, or
        ' the appointment has no owner row to join.
        dtAppointments.Columns.Add("OwnerKey", GetType(String))
        dtAppointments.Columns.Add("AllDayEvent", GetType(Boolean))

        ' Each Date.Now call reads the clock again, so start and end are offsets from load time
        ' rather than one fixed instant. For example, row 4 runs from 25 to 45 minutes after load,
        ' which is 20 minutes.
        dtAppointments.Rows.Add("1", Date.Now.AddMinutes(0), Date.Now.AddMinutes(30), My.Resources.Resources.Appointment_1_Text, "Owner1", True)
        dtAppointments.Rows.Add("2", Date.Now.AddMinutes(15), Date.Now.AddMinutes(30), My.Resources.Resources.Appointment_2_Text, "Owner2", False)
        ' Row 3 starts and ends at the same 15-minute offset, so its length is only the few ticks
        ' between the two clock reads.
        dtAppointments.Rows.Add("3", Date.Now.AddMinutes(15), Date.Now.AddMinutes(15), My.Resources.Resources.Appointment_3_Text, "Owner3", False)
        dtAppointments.Rows.Add("4", Date.Now.AddMinutes(25), Date.Now.AddMinutes(45), My.Resources.Resources.Appointment_4_Text, "Owner4", False)

        'Add some owners
        Dim dtOwners As DataTable = SampleData.Tables.Add("Owners")
        dtOwners.Columns.Add("OwnerID", GetType(Integer))
        dtOwners.Columns.Add("Name", GetType(String))
        dtOwners.Columns.Add("OwnerKey", GetType(String))
        dtOwners.Rows.Add("1", My.Resources.Resources.Owner_1, "Owner1")
        dtOwners.Rows.Add("2", My.Resources.Resources.Owner_2, "Owner2")
        dtOwners.Rows.Add("3", My.Resources.Resources.Owner_3, "Owner3")
        dtOwners.Rows.Add("4", My.Resources.Resources.Owner_4, "Owner4")

        Return SampleData
    End Function

#End Region

End Class
End Namespace
