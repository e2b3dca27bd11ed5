' Main window that lets the user change an UltraCalendarInfo's logical day offset and duration
' through four combo boxes, and switch among day, week, month and timeline views. The constructor
' fills the combos, shows the day view, starts the clock, hooks the handlers and applies the
' Visual Studio 2005 style. Load then sets the default offset and duration and writes them back
' into the combos. Editing a combo parses its hours/minutes pair into the calendar property and
' refreshes the status bar. When an appointment is validated, its start and end are tested against
' logical-day windows and handled according to four option fields that the Options dialog reads
' and writes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule

Public Class frmMain
#Region " Data Members "

    ''' <summary>
    ''' Thickness in pixels given to the three splitters in InitializeUI: width for the vertical
    ''' main splitter, height for the two horizontal ones.
    ''' </summary>
    Private Shared ReadOnly SPLITTER_SIZE As Integer = 3
    ''' <summary>
    ''' Logical day starts 9:00 AM after midnight of each calendar date; together with the 8 hour
    ''' duration below the default window is 9:00 AM to 5:00 PM.
    ''' </summary>
    Private Shared ReadOnly defaultLogicalDayOffset As New TimeSpan(9, 0, 0)
    Private Shared ReadOnly defaultLogicalDayDuration As New TimeSpan(8, 0, 0)

    ''' <summary>
    ''' When True, the validation handler moves an out-of-window start or end to the logical day
    ''' boundary; when False it leaves the times alone and may force a save instead.
    ''' </summary>
    Private adjustAppointmentTimes As Boolean = True
    ''' <summary>
    ''' When True, a non-empty message replaces the validation event's message; when False the event
    ''' message is cleared.
    ''' </summary>
    Private displayMessage As Boolean = True
    ''' <summary>
    ''' When True, the validation handler asks Yes/No/Cancel about saving, and the forced save in
    ''' the non-adjusting branch is skipped.
    ''' </summary>
    Private promptSaveChanges As Boolean = False
    ''' <summary>
    ''' Custom text shown by the validation event; an empty value leaves the event's own message in
    ''' place even when displayMessage is True.
    ''' </summary>
    Private message As String = String.Empty

#End Region ' Data Members

#Region " Methods "

    ''' <summary>
    ''' Single-threaded apartment is required by Windows Forms for dialogs and clipboard access on
    ''' the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmMain())
    End Sub 'Main

    ''' <summary>
    ''' InitializeUI must follow InitializeComponent because it reads and wires the designer-created
    ''' controls.
    ''' </summary>
    Public Sub New()
        ' Windows Form Designer required method...
        InitializeComponent()

        ' Initialize the UI.
        Me.InitializeUI()
    End Sub 'New

#Region "Event Handling Methods"

    ''' <summary>
    ''' Shared Click handler for every view-style menu item and the four view menu items. View-style
    ''' items behave like radio buttons: all siblings are unchecked, the clicked one is checked, and
    ''' the look's style is then derived from those check marks. InitializeUI also calls it directly
    ''' with e set to Nothing, which is harmless because e is never read.
    ''' </summary>
    Private Sub OnMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim clickedItem As MenuItem = DirectCast(sender, MenuItem)

        If clickedItem.Parent Is Me.mnuViewStyle_Main Then
            ' VB For loops include their upper bound, so the last index is Count - 1.
            Dim count As Integer = Me.mnuViewStyle_Main.MenuItems.Count - 1

            For index As Integer = 0 To count
                Me.mnuViewStyle_Main.MenuItems(index).Checked = False
            Next

            clickedItem.Checked = True

            ' The ViewStyle property reads the menu check marks, so this must run after the
            ' clicked item has been checked.
            Me.ultraCalendarLook1.ViewStyle = Me.ViewStyle

            Me.RefreshAppearance()
        End If

        ' If user hit view menu item, show appropriate schedule control.
        If clickedItem Is Me.mnuDay Then
            Me.ShowScheduleControl(ScheduleControl.DayView)
        End If
        If clickedItem Is Me.mnuWeek Then
            Me.ShowScheduleControl(ScheduleControl.WeekView)
        End If
        If clickedItem Is Me.mnuMonth Then
            Me.ShowScheduleControl(ScheduleControl.MonthViewSingle)
        End If
        If clickedItem Is Me.mnuTimeline Then
            Me.ShowScheduleControl(ScheduleControl.Timeline)
        End If
    End Sub 'OnMenuClick

    ''' <summary>
    ''' Shared TextChanged handler for all four combos. It parses both combos of the edited pair,
    ''' not only the sender. So when its partner is empty or non-numeric, parsing throws and the
    ''' handler returns without touching the calendar. Example: hours "9" and minutes "30" give 570
    ''' minutes, an offset of 9:30.
    ''' </summary>
    Private Sub OnComboBoxTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim changedComboBox As ComboBox = DirectCast(sender, ComboBox)

        ' Empty text occurs while the user is clearing the box; the Validating handler later fills
        ' it with "0".
        If changedComboBox.Text.Length = 0 Then
            Return
        End If

        Dim propertyValueHasBeenSet As Boolean = False

        If changedComboBox Is Me.cboLogicalDayOffset_Hours _
            Or changedComboBox Is Me.cboLogicalDayOffset_Minutes Then

            Dim offset As TimeSpan = TimeSpan.Zero

            Try
                Dim hours As Integer = Integer.Parse(Me.cboLogicalDayOffset_Hours.Text)
                Dim minutes As Integer = Integer.Parse(Me.cboLogicalDayOffset_Minutes.Text)
                ' Minutes are added to the signed hours, so hours "-2" and minutes "30" give -90
                ' minutes (-1:30), not -2:30.
                offset = TimeSpan.FromMinutes((hours * 60) + minutes)
            Catch
                Return
            End Try

            Try
                ' Any exception thrown by the property setter is shown to the user. The property
                ' then keeps its old value and the status bar is not refreshed.
                Me.ultraCalendarInfo1.LogicalDayOffset = offset
                propertyValueHasBeenSet = True
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Resources.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        ElseIf changedComboBox Is Me.cboLogicalDayDuration_Hours _
            Or changedComboBox Is Me.cboLogicalDayDuration_Minutes Then

            Dim duration As TimeSpan = TimeSpan.Zero

            Try
                Dim hours As Integer = Integer.Parse(Me.cboLogicalDayDuration_Hours.Text)
                Dim minutes As Integer = Integer.Parse(Me.cboLogicalDayDuration_Minutes.Text)
                duration = TimeSpan.FromMinutes((hours * 60) + minutes)
            Catch
                Return
            End Try

            Try
                Me.ultraCalendarInfo1.LogicalDayDuration = duration
                propertyValueHasBeenSet = True
            Catch ex As Exception
                MessageBox.Show(ex.Message, My.Resources.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        ' Only refreshed after a successful set, so a rejected value leaves the previous
        ' description visible.
        If propertyValueHasBeenSet Then
            ' If the property value was set, update the status bar description.
            Me.sbPanelLogicalDay.Text = Me.LogicalDayDescription
        End If
    End Sub 'OnComboBoxTextChanged

    ''' <summary>
    ''' Runs when a combo loses focus. Empty text becomes "0", which raises TextChanged and
    ''' reapplies the pair with zero. Non-numeric text is replaced by the matching component of the
    ''' current property value. The event is never cancelled, so focus always moves on.
    ''' </summary>
    Private Sub OnComboBoxValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim rawComboBox As Object = sender
        Dim validatedComboBox As ComboBox = DirectCast(rawComboBox, ComboBox)

        ' If user hasn't entered anything (or the text doesn't parse to an Integer),
        ' then set original value into control.
        If validatedComboBox.Text.Length = 0 Then
            validatedComboBox.Text = "0"
            Return
        End If

        Try
            ' The parsed value is discarded; the call only tests whether the text is an integer.
            Integer.Parse(validatedComboBox.Text)
        Catch
            ' Reset original value.
            If validatedComboBox Is Me.cboLogicalDayOffset_Hours Then
                ' Restores from the TimeSpan components; for an offset of 9:30 the hours combo
                ' gets "9" and the minutes combo "30". Setting Text raises TextChanged, which
                ' reapplies the same value.
                validatedComboBox.Text = Me.ultraCalendarInfo1.LogicalDayOffset.Hours.ToString()
            End If
            If validatedComboBox Is Me.cboLogicalDayOffset_Minutes Then
                validatedComboBox.Text = Me.ultraCalendarInfo1.LogicalDayOffset.Minutes.ToString()
            End If
            If validatedComboBox Is Me.cboLogicalDayDuration_Hours Then
                validatedComboBox.Text = Me.ultraCalendarInfo1.LogicalDayDuration.Hours.ToString()
            End If
            If validatedComboBox Is Me.cboLogicalDayDuration_Minutes Then
                validatedComboBox.Text = Me.ultraCalendarInfo1.LogicalDayDuration.Minutes.ToString()
            End If

            Return
        End Try
    End Sub 'OnComboBoxValidating

    ' Display settings.
    Private Sub cmdOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOptions.Click
        ' Show Options dialog, passing in the current settings.
        Dim options As New frmOptions()
        If options.LaunchDialog(Me.adjustAppointmentTimes, Me.displayMessage, Me.message, Me.promptSaveChanges) = DialogResult.OK Then
            ' If user hit "OK", update the settings.
            Me.adjustAppointmentTimes = options.AdjustAppointmentTimes
            Me.displayMessage = CBool(options.DisplayMessage)
            Me.promptSaveChanges = options.PromptSaveChanges
            Me.message = options.Message
        End If
    End Sub 'cmdOptions_Click

    ''' <summary>
    ''' Raised when an appointment is validated. Start and end are tested separately against the
    ''' logical-day windows, and nothing on the event is changed when both fall inside one.
    ''' Otherwise the times are snapped or a save is forced, the message is set or cleared, and the
    ''' user may be prompted, in that order.
    ''' </summary>
    Private Sub ultraCalendarInfo1_ValidateAppointment(ByVal sender As Object, ByVal e As ValidateAppointmentEventArgs) Handles ultraCalendarInfo1.ValidateAppointment
        Dim startDateTime As DateTime = e.Appointment.StartDateTime
        Dim endDateTime As DateTime = e.Appointment.EndDateTime

        Dim startDateNotInLogicalDay As Boolean = Not Me.DoesDateIntersectWithAnyLogicalDay(startDateTime)
        Dim endDateNotInLogicalDay As Boolean = Not Me.DoesDateIntersectWithAnyLogicalDay(endDateTime)

        If startDateNotInLogicalDay Or endDateNotInLogicalDay Then
            Dim logicalDayOffset As TimeSpan = Me.ultraCalendarInfo1.LogicalDayOffset
            Dim logicalDayDuration As TimeSpan = Me.ultraCalendarInfo1.LogicalDayDuration

            If Me.adjustAppointmentTimes Then
                If startDateNotInLogicalDay Then
                    ' Only the time of day is taken from the logical day start; the date stays the
                    ' appointment's own. With offset 9:00 a 7:00 start becomes 9:00 that day. With
                    ' offset -2:00 it becomes 22:00 of the same date, not the previous evening.
                    Dim dateWithoutTime As DateTime = startDateTime.Date
                    Dim offsetStartTime As DateTime = dateWithoutTime.Add(logicalDayOffset)
                    Dim offsetEndTime As DateTime = offsetStartTime.Add(logicalDayDuration)

                    e.Appointment.StartDateTime = New DateTime(startDateTime.Year, startDateTime.Month, startDateTime.Day, offsetStartTime.Hour, offsetStartTime.Minute, 0)
                End If

                ' The end moves to the logical day end time on its own date. With offset 9:00 and
                ' duration 8:00, an end of 19:00 becomes 17:00 that day.
                If endDateNotInLogicalDay Then
                    Dim dateWithoutTime As DateTime = endDateTime.Date
                    Dim offsetStartTime As DateTime = dateWithoutTime.Add(logicalDayOffset)
                    Dim offsetEndTime As DateTime = offsetStartTime.Add(logicalDayDuration)

                    e.Appointment.EndDateTime = New DateTime(endDateTime.Year, endDateTime.Month, endDateTime.Day, offsetEndTime.Hour, offsetEndTime.Minute, 0)
                End If
            Else
                If (Not Me.promptSaveChanges) Then
                    e.SaveChanges = True
                    e.CloseDialog = True
                End If
            End If

            ' Message handling runs whether or not the times were adjusted.
            If Me.displayMessage Then
                If Me.message.Length > 0 Then
                    e.Message = Me.message
                End If
            Else
                e.Message = String.Empty
            End If

            ' Yes saves and closes, No discards and closes, and Cancel discards while keeping the
            ' dialog open. When adjusting is on, this prompt follows the snapping, so Yes saves
            ' the snapped times.
            If Me.promptSaveChanges Then
                Dim result As DialogResult = MessageBox.Show(My.Resources.SaveChanges, My.Resources.AppTitle, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                If result = DialogResult.Yes Then
                    e.SaveChanges = True
                End If

                If result = DialogResult.No Or result = DialogResult.Cancel Then
                    e.SaveChanges = False
                End If

                If result <> DialogResult.Cancel Then
                    e.CloseDialog = True
                End If
            End If

        End If
    End Sub 'ultraCalendarInfo1_ValidateAppointment

    ''' <summary>
    ''' Format "t" is the current culture's short time pattern; the sender check ignores any other
    ''' timer wired to this handler.
    ''' </summary>
    Private Sub OnTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        If sender Is Me.tmrCurrentTime Then
            ' Update the current date/time status bar panel
            Me.sbPanelCurrentDate.Text = DateTime.Now.ToString("t")
        End If
    End Sub 'OnTimerTick

    Private Sub OnThemeChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Refresh the application's appearance.
        Me.RefreshAppearance()

        ' Forces the form to redraw itself. This is important on some operating
        ' systems where themes don't automatically change control appearance.
        Me.Refresh()
    End Sub 'OnThemeChanged

    ''' <summary>
    ''' The style library is loaded before the calendar defaults are applied. The defaults are set
    ''' after InitializeUI has run, so the status bar text written there is refreshed only through
    ''' the combo updates at the end.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load our Infragistics style manager library file.
        Dim store As New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(store.GetIsl())

        ' Set the logical day offset.
        Me.ultraCalendarInfo1.LogicalDayOffset = defaultLogicalDayOffset

        ' Set the logical day duration.
        Me.ultraCalendarInfo1.LogicalDayDuration = defaultLogicalDayDuration

        ' Scrolls the day view so the first time slot of the day is at the top.
        Me.ultraDayView1.FirstVisibleTimeSlot = Me.ultraDayView1.TimeSlots(0)

        ' Changing the combo text raises TextChanged for each combo whose text changes. That
        ' reapplies the values and refreshes the status bar description. Example: 9:00 and 8:00
        ' become "9"/"0" and "8"/"0".
        Me.UpdateComboBoxesWithPropertyValues()
    End Sub 'frmMain_Load

#End Region ' Event Handling Methods

#Region "User Interface Handling Methods"

    ''' <summary>
    ''' Copies a style-dependent color onto the plain WinForms splitters, then onto the other two.
    ''' ViewStyle only yields the three listed styles, so one case always matches.
    ''' </summary>
    Private Sub RefreshAppearance()
        ' Update the colors of the controls that are not automatically updated
        ' when the UltraCalendarLook themes change. These controls are simply
        ' standard .NET WinForms Controls.

        Select Case Me.ViewStyle
            Case Infragistics.Win.UltraWinSchedule.ViewStyle.Office2000
                Me.splitterMain.BackColor = SystemColors.Control
                Exit Select
            Case Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003

                Me.splitterMain.BackColor = Office2003Colors.OutlookNavPaneLabelItemGradientLight
                Exit Select
            Case Infragistics.Win.UltraWinSchedule.ViewStyle.VisualStudio2005
                Me.splitterMain.BackColor = VisualStudio2005ColorTable.Colors.ToolbarGradientDark
                Exit Select
        End Select

        Me.splitterHorz.BackColor = Me.splitterMain.BackColor
        Me.splitterTop.BackColor = Me.splitterMain.BackColor
    End Sub 'RefreshAppearance


    ''' <summary>
    ''' Order matters: the combos are filled before the handlers are hooked. The status bar shows
    ''' the calendar's values as they stand before Load applies the defaults.
    ''' </summary>
    Private Sub InitializeUI()
        ' Set the form's caption.
        Me.Text = My.Resources.AppTitle

        ' Populate the combo boxes with numbers.
        PopulateComboBoxes()

        ' Show the day view.
        ShowScheduleControl(ScheduleControl.DayView)

        ' Start the clock.
        Me.tmrCurrentTime.Enabled = True

        ' Update the status bar text.
        Me.sbPanelLogicalDay.Text = Me.LogicalDayDescription

        ' Hook into events.
        Me.HookEvents(True)

        ' Set the default view style.
        Me.mnuViewStyle_VisualStudio2005.Checked = True
        ' Called directly rather than through Click, so the look's style and the splitter colors
        ' are set without a user click.
        Me.OnMenuClick(Me.mnuViewStyle_VisualStudio2005, Nothing)

        Me.RefreshAppearance()

        ' these controls are not to be styled by the look, so
        ' we'll set their size directly
        Me.splitterHorz.Height = SPLITTER_SIZE
        Me.splitterMain.Width = SPLITTER_SIZE
        Me.splitterTop.Height = SPLITTER_SIZE
    End Sub 'InitializeUI


    ''' <summary>
    ''' True adds and False removes the same set of handlers. RemoveHandler with a new delegate for
    ''' the same method and instance removes the earlier one, because delegates compare by target
    ''' and method.
    ''' </summary>
    Private Sub HookEvents(ByVal hook As Boolean)
        If (hook) Then
            Dim count As Integer = Me.mnuViewStyle_Main.MenuItems.Count - 1
            For index As Integer = 0 To count
                AddHandler Me.mnuViewStyle_Main.MenuItems(index).Click, New EventHandler(AddressOf Me.OnMenuClick)
            Next

            AddHandler Me.mnuDay.Click, New EventHandler(AddressOf Me.OnMenuClick)
            AddHandler Me.mnuWeek.Click, New EventHandler(AddressOf Me.OnMenuClick)
            AddHandler Me.mnuMonth.Click, New EventHandler(AddressOf Me.OnMenuClick)
            AddHandler Me.mnuTimeline.Click, New EventHandler(AddressOf Me.OnMenuClick)

            AddHandler Me.cboLogicalDayOffset_Hours.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)
            AddHandler Me.cboLogicalDayOffset_Minutes.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)
            AddHandler Me.cboLogicalDayDuration_Hours.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)
            AddHandler Me.cboLogicalDayDuration_Minutes.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)

            AddHandler Me.cboLogicalDayOffset_Hours.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)
            AddHandler Me.cboLogicalDayOffset_Minutes.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)
            AddHandler Me.cboLogicalDayDuration_Hours.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)
            AddHandler Me.cboLogicalDayDuration_Minutes.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)

            AddHandler Me.tmrCurrentTime.Tick, New EventHandler(AddressOf Me.OnTimerTick)

            ' ThemeChanged is a shared event, so this handler keeps the form reachable until the
            ' False branch removes it.
            AddHandler Infragistics.Win.XPThemes.ThemeChanged, New EventHandler(AddressOf Me.OnThemeChanged)
        Else
            Dim count As Integer = Me.mnuViewStyle_Main.MenuItems.Count - 1
            For index As Integer = 0 To count
                RemoveHandler Me.mnuViewStyle_Main.MenuItems(index).Click, New EventHandler(AddressOf Me.OnMenuClick)
            Next

            RemoveHandler Me.mnuDay.Click, New EventHandler(AddressOf Me.OnMenuClick)
            RemoveHandler Me.mnuWeek.Click, New EventHandler(AddressOf Me.OnMenuClick)
            RemoveHandler Me.mnuMonth.Click, New EventHandler(AddressOf Me.OnMenuClick)
            RemoveHandler Me.mnuTimeline.Click, New EventHandler(AddressOf Me.OnMenuClick)

            RemoveHandler Me.cboLogicalDayOffset_Hours.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)
            RemoveHandler Me.cboLogicalDayOffset_Minutes.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)
            RemoveHandler Me.cboLogicalDayDuration_Hours.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)
            RemoveHandler Me.cboLogicalDayDuration_Minutes.TextChanged, New EventHandler(AddressOf Me.OnComboBoxTextChanged)

            RemoveHandler Me.cboLogicalDayOffset_Hours.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)
            RemoveHandler Me.cboLogicalDayOffset_Minutes.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)
            RemoveHandler Me.cboLogicalDayDuration_Hours.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)
            RemoveHandler Me.cboLogicalDayDuration_Minutes.Validating, New System.ComponentModel.CancelEventHandler(AddressOf Me.OnComboBoxValidating)

            RemoveHandler Me.tmrCurrentTime.Tick, New EventHandler(AddressOf Me.OnTimerTick)

            RemoveHandler Infragistics.Win.XPThemes.ThemeChanged, New EventHandler(AddressOf Me.OnThemeChanged)
        End If
    End Sub 'HookEvents


    ''' <summary>
    ''' Hides every view other than the requested one, then docks that one to fill its container and
    ''' shows it. MonthViewMulti matches no shown view, so all four end up hidden.
    ''' </summary>
    Private Sub ShowScheduleControl(ByVal controlToShow As ScheduleControl)
        ' NOTE: we don't set the DataSource here, as each schedule control is
        ' tied to an UltraCalendarInfo object that the data is actually bound to.

        'Hide all the schedule views.
        If Not (controlToShow = ScheduleControl.DayView) Then
            ' Hide Day View.
            Me.ultraDayView1.Visible = False
        End If

        If Not (controlToShow = ScheduleControl.WeekView) Then
            ' Hide Week View.
            Me.ultraWeekView1.Visible = False
        End If

        If Not (controlToShow = ScheduleControl.MonthViewSingle) Then
            ' Hide Month View (Single).
            Me.ultraMonthViewSingle1.Visible = False
        End If

        If Not (controlToShow = ScheduleControl.Timeline) Then
            ' Hide Timeline View.
            Me.ultraTimelineView1.Visible = False
        End If

        Select Case controlToShow
            Case ScheduleControl.DayView
                Me.ultraDayView1.Dock = DockStyle.Fill
                Me.ultraDayView1.Visible = True
                Return

            Case ScheduleControl.WeekView
                Me.ultraWeekView1.Dock = DockStyle.Fill
                Me.ultraWeekView1.Visible = True
                Return

            Case ScheduleControl.MonthViewSingle
                Me.ultraMonthViewSingle1.Dock = DockStyle.Fill
                Me.ultraMonthViewSingle1.Visible = True
                Return

            Case ScheduleControl.Timeline
                Me.ultraTimelineView1.Dock = DockStyle.Fill
                Me.ultraTimelineView1.Visible = True
                Return

            Case ScheduleControl.MonthViewMulti
                Return
        End Select
    End Sub 'ShowScheduleControl


    ''' <summary>
    ''' Lists are cleared first so repeated calls do not duplicate items. Offset hours run -23 to
    ''' 23, duration hours 1 to 24, and both minute lists 0 to 59. Items are Integers, and users can
    ''' still type values outside these lists.
    ''' </summary>
    Private Sub PopulateComboBoxes()
        ' Clear combo box lists.
        Me.cboLogicalDayOffset_Hours.Items.Clear()
        Me.cboLogicalDayOffset_Minutes.Items.Clear()
        Me.cboLogicalDayDuration_Hours.Items.Clear()
        Me.cboLogicalDayDuration_Minutes.Items.Clear()

        ' Add hours.
        Dim index As Integer = -23

        Do While index <= 23
            Me.cboLogicalDayOffset_Hours.Items.Add(index)
            index = index + 1
        Loop

        ' Add minutes.
        index = 0

        Do While index <= 59
            Me.cboLogicalDayOffset_Minutes.Items.Add(index)
            index = index + 1
        Loop

        ' Add hours.
        index = 1

        Do While index <= 24
            Me.cboLogicalDayDuration_Hours.Items.Add(index)
            index = index + 1
        Loop

        ' Add minutes.
        index = 0

        Do While index <= 59
            Me.cboLogicalDayDuration_Minutes.Items.Add(index)
            index = index + 1
        Loop
    End Sub 'PopulateComboBoxes


    ''' <summary>
    ''' Splits each TimeSpan's total minutes into hours and remaining minutes. Because "/" is
    ''' floating-point division and CType rounds to the nearest even integer, 9:30 gives 570 / 60 =
    ''' 9.5, rounded to 10, leaving -30 minutes. The combos then show "10" and "-30", which the
    ''' TextChanged handler adds back to 570 minutes.
    ''' </summary>
    Private Sub UpdateComboBoxesWithPropertyValues()
        ' Update offset combo boxes.
        Dim offset As TimeSpan = Me.ultraCalendarInfo1.LogicalDayOffset
        Dim duration As TimeSpan = Me.ultraCalendarInfo1.LogicalDayDuration
        Dim totalMinutes As Integer = CType(offset.TotalMinutes, Integer)
        Dim hours As Integer = CType((totalMinutes / 60), Integer)
        totalMinutes = totalMinutes - (hours * 60)

        Me.cboLogicalDayOffset_Hours.Text = hours.ToString()
        Me.cboLogicalDayOffset_Minutes.Text = totalMinutes.ToString()

        ' Update duration combo boxes.
        totalMinutes = CType(duration.TotalMinutes, Integer)
        hours = CType((totalMinutes / 60), Integer)
        totalMinutes -= hours * 60

        Me.cboLogicalDayDuration_Hours.Text = hours.ToString()
        Me.cboLogicalDayDuration_Minutes.Text = totalMinutes.ToString()
    End Sub 'UpdateComboBoxesWithPropertyValues


#End Region ' User Interface Handling Methods

#Region "Business Logic Handling Methods"

    ''' <summary>
    ''' Builds the logical-day window on the tested date's calendar date, then the same window
    ''' shifted one day back and one day forward. Ends are inclusive. Checking the neighbors is what
    ''' catches windows that cross midnight. Example: offset 20:00 and duration 8:00, tested at
    ''' 02:00 on day D, misses D 20:00 to D+1 04:00 but hits D-1 20:00 to D 04:00.
    ''' </summary>
    Private Function DoesDateIntersectWithAnyLogicalDay(ByVal dateToTest As DateTime) As Boolean
        Dim logicalDayOffset As TimeSpan = Me.ultraCalendarInfo1.LogicalDayOffset
        Dim logicalDayDuration As TimeSpan = Me.ultraCalendarInfo1.LogicalDayDuration

        ' A duration of exactly one day makes the windows tile every moment, so any time is
        ' inside. A duration like 24:30 does not equal one day and goes through the window checks.
        If logicalDayDuration.TotalDays = 1 Then
            Return True
        End If

        ' Construct a yesterday/today/tomorrow.
        Dim dateWithoutTimeComponent As DateTime = dateToTest.Date

        Dim logicalDateStart As DateTime = dateWithoutTimeComponent.Add(logicalDayOffset)
        Dim logicalDateEnd As DateTime = logicalDateStart.Add(logicalDayDuration)

        ' Example: offset 9:00 and duration 8:00 accept 12:00. At 20:00 all three windows fail, so
        ' the result is False.
        If (dateToTest >= logicalDateStart) AndAlso (dateToTest <= logicalDateEnd) Then
            Return True
        End If

        ' Check yesterday's logical date.
        Dim yesterdaysLogicalDateStart As DateTime = logicalDateStart.AddDays(-1)
        Dim yesterdaysLogicalDateEnd As DateTime = logicalDateEnd.AddDays(-1)

        If (dateToTest >= yesterdaysLogicalDateStart) AndAlso (dateToTest <= yesterdaysLogicalDateEnd) Then
            Return True
        End If

        ' Check tomorrow's logical date.
        Dim tomorrowsLogicalDateStart As DateTime = logicalDateStart.AddDays(1)
        Dim tomorrowsLogicalDateEnd As DateTime = logicalDateEnd.AddDays(1)

        If (dateToTest >= tomorrowsLogicalDateStart) AndAlso (dateToTest <= tomorrowsLogicalDateEnd) Then
            Return True
        End If

        Return False
    End Function 'DoesDateIntersectWithAnyLogicalDay

    ''' <summary>
    ''' Derived from the menu check marks, with Office2003 taking precedence over VisualStudio2005.
    ''' Office2000 is returned whenever neither of those two is checked.
    ''' </summary>
    Private ReadOnly Property ViewStyle() As Infragistics.Win.UltraWinSchedule.ViewStyle
        Get
            If Me.mnuViewStyle_Office2003.Checked Then
                Return Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003
            End If
            If Me.mnuViewStyle_VisualStudio2005.Checked Then
                Return Infragistics.Win.UltraWinSchedule.ViewStyle.VisualStudio2005
            End If

            Return Infragistics.Win.UltraWinSchedule.ViewStyle.Office2000
        End Get
    End Property 'ViewStyle

    ''' <summary>
    ''' Anchors the window on today's date and labels its start and end as previous, current or
    ''' following day relative to today. The four format arguments are start time, start label, end
    ''' time and end label.
    ''' </summary>
    Private ReadOnly Property LogicalDayDescription() As String
        ' Returns: Logical day is 12:00 AM (previous) to 11:59 PM (previous).
        Get
            Dim logicalDayOffset As TimeSpan = Me.ultraCalendarInfo1.LogicalDayOffset
            Dim logicalDayDuration As TimeSpan = Me.ultraCalendarInfo1.LogicalDayDuration

            Dim logicalDayStartDateTime As DateTime = DateTime.Today.Add(logicalDayOffset)
            Dim logicalDayEndDateTime As DateTime = logicalDayStartDateTime.Add(logicalDayDuration)

            Dim startDayDescription As String = String.Empty

            ' Example: offset -1:00 puts the start at 23:00 yesterday, so the start label is
            ' Previous.
            If logicalDayStartDateTime.Date < DateTime.Today Then
                startDayDescription = My.Resources.Previous
            Else
                If logicalDayStartDateTime.Date > DateTime.Today Then
                    startDayDescription = My.Resources.Following
                Else
                    startDayDescription = My.Resources.Current
                End If
            End If

            Dim endDayDescription As String = String.Empty

            ' Example: offset 20:00 and duration 8:00 end at 04:00 tomorrow, so the end label is
            ' Following.
            If logicalDayEndDateTime.Date < DateTime.Today Then
                endDayDescription = My.Resources.Previous
            Else
                If logicalDayEndDateTime.Date > DateTime.Today Then
                    endDayDescription = My.Resources.Following
                Else
                    endDayDescription = My.Resources.Current
                End If
            End If

            Dim startTime As String = logicalDayStartDateTime.ToString("t")
            Dim endTime As String = logicalDayEndDateTime.ToString("t")

            Return String.Format(My.Resources.LogicalDayMessage, startTime, startDayDescription, endTime, endDayDescription)
        End Get
    End Property 'LogicalDayDescription

#End Region ' Business Logic Handling Methods

#End Region ' Methods

End Class ' frmMain
