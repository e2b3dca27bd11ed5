Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars

Imports System.IO
Imports Infragistics.Win.UltraWinSchedule

Public Class CalendarInfoDialog

    ''' <summary>
    ''' Holds the pending BeginInvoke result for the deferred work-week rebuild, or Nothing when
    ''' none is queued.
    ''' </summary>
    Private delayedWorkWeekSelection As IAsyncResult

    Private Const DataRegisTryKey As String = "Infragistics.NET.Advantage\CurrentVersion\WinDataDir"

    ' These two variables will be used to determine which action the user requested
    ' on the PageSetupDialog.
    Private wasPreviewRequested As Boolean = False
    ''' <summary>
    ''' Set by the page setup dialog's events and read after it closes.
    ''' </summary>
    Private wasPrintDialogRequested As Boolean = False

#Region "General"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Load"
    Private Sub CalendarInfoDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Turn on recurring appointments in the Calendar Schedule Information.
        Me.ultraCalendarInfo1.AllowRecurringAppointments = True

        Dim outlookDataPath As String = Common.DataPath

        ' With no data folder, random data is generated and nothing is saved.
        If outlookDataPath Is Nothing OrElse Directory.Exists(outlookDataPath) = False Then
            ' Generate random data since no data folder is available.
            CalendarInfoDataGenerator.GenerateData(Me.ultraCalendarInfo1, _
                                                   1000, 100, _
                                                   Date.Today.AddMonths(-1), _
                                                   Date.Today.AddMonths(12), _
                                                   Infragistics.Win.DefaultableBoolean.Default, _
                                                   Infragistics.Win.DefaultableBoolean.Default, _
                                                   True, _
                                                   Infragistics.Win.DefaultableBoolean.True, _
                                                   300, _
                                                   20)
        Else
            Dim scheduleFileName As String = String.Format("{0}\WinScheduleData.uws", outlookDataPath)
            ' When the data folder exists but has no schedule file, random data is generated and
            ' saved there, so the next load reads the file instead.
            If File.Exists(scheduleFileName) = False Then
                CalendarInfoDataGenerator.GenerateData(Me.ultraCalendarInfo1, _
                                                       1000, 100, _
                                                       Date.Today.AddMonths(-1), _
                                                       Date.Today.AddMonths(12), _
                                                       Infragistics.Win.DefaultableBoolean.Default, _
                                                       Infragistics.Win.DefaultableBoolean.Default, _
                                                       True, _
                                                       Infragistics.Win.DefaultableBoolean.True, _
                                                       300, _
                                                       20)

                StreamHelper(False, scheduleFileName)
            Else
                StreamHelper(True, scheduleFileName)
            End If
        End If

        ' Make the control's borders consistent with the Office 2003 look.
        '
        Me.InitializeControlsUsingOutlookColors()

        Dim sortedDaysOfWeek As Infragistics.Win.UltraWinSchedule.DayOfWeek

        ' Add the days of the week to the tree and check the work days.
        For Each sortedDaysOfWeek In Me.ultraCalendarInfo1.DaysOfWeek
            ' The node key is the day name. The Tag set below is what treListWorkDays_AfterCheck
            ' compares against.
            Dim treeNode As UltraTreeNode = Me.treListWorkDays.Nodes.Add(sortedDaysOfWeek.DayOfTheWeek.ToString, _
                sortedDaysOfWeek.LongDescriptionResolved)

            ' Store the day of the week that this node represents.
            treeNode.Tag = sortedDaysOfWeek.DayOfTheWeek

            ' Set the checked state of the tree node based on whether the day is a work day.
            treeNode.CheckedState = CType(IIf(sortedDaysOfWeek.IsWorkDay, CheckState.Checked, CheckState.Unchecked), CheckState)
        Next

        ultraDayView1.AutoAppointmentCreate = True
        ultraDayView1.PreferredColumnWidth = 45

        ultraDayView1.ColumnScrolling = Infragistics.Win.UltraWinSchedule.DayViewColumnScrolling.TwoOrMoreGroupsPerPage

        ultraDayView1.PreferredInViewGroupCount = 3

        ultraMonthViewSingle1.MaximumOwnersInView = 3
        ultraWeekView1.MaximumOwnersInView = 3

        Me.lblWorkDays.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid

        Me.ultraMonthViewMulti1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid

        Me.treListWorkDays.ShowLines = False
        Me.treListWorkDays.ShowRootLines = False
        Me.treListWorkDays.FullRowSelect = True
        Me.treListWorkDays.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox

        ' The size of a 1 by 1 month layout sets the starting width of the right panel and the
        ' height of the month view.
        Dim monthViewMultiSize As Size = Me.ultraMonthViewMulti1.GetControlSize(1, 1)
        Me.pnlCalendarContentsRight.Width = monthViewMultiSize.Width
        Me.ultraMonthViewMulti1.Height = monthViewMultiSize.Height
    End Sub

    ''' <summary>
    ''' Replaces the preview's built-in page setup with UltraPageSetup. The preview is redrawn only
    ''' when the user accepts the changes.
    ''' </summary>
    Private Sub UltraPrintPreviewDialog1_PageSetupDialogDisplaying(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PageSetupDialogDisplayingEventArgs) Handles UltraPrintPreviewDialog1.PageSetupDialogDisplaying
        Dim pageSetupDialog As New UltraPageSetup(Me.ultraSchedulePrintDocument1)

        ' Show the dialog
        Dim result As DialogResult = pageSetupDialog.ShowDialog(Me)
        pageSetupDialog.Dispose()

        If result = DialogResult.OK Then
            Me.UltraPrintPreviewDialog1.InvalidatePreview()
        End If

        ' Cancel the display of the PageSetupDialog since an UltraPageSetup dialog was used instead.
        e.Cancel = True
    End Sub

#End Region

#Region "Form Methods"

    Private Sub InitializeTreeOwnerList()
        ' The MDI parent is this part's MainDialog or 403's C# one; both offer InitializeTreeOwnerList,
        ' called here late-bound.
        Dim dialog As Object = MdiParent
        ' Owners are refreshed only when this form is an MDI child of a MainDialog.
        If Not dialog Is Nothing Then
            dialog.InitializeTreeOwnerList(Me.ultraCalendarInfo1)
        End If
    End Sub
#End Region

#Region "Button Methods"
    Private Sub tbMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbMain.ToolClick
        ' These keys must match the tool keys defined in the designer file.
        Select Case DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
            Case "CalendarSingleDay"
                Me.tabCalendarControls.Tabs("DayView").Selected = True
                ' Without an active day, the selection is left unchanged.
                If Not Me.ultraCalendarInfo1.ActiveDay Is Nothing Then
                    Me.ultraCalendarInfo1.SelectedDateRanges.Clear()
                    Me.ultraCalendarInfo1.SelectedDateRanges.Add(Me.ultraCalendarInfo1.ActiveDay.Date)
                End If

            Case "CalendarWorkWeek"
                Me.tabCalendarControls.Tabs("DayView").Selected = True
                Me.DelayUpdateWorkWeekSelection()

            Case "CalendarWeek"
                Me.tabCalendarControls.Tabs("WeekView").Selected = True

            Case "CalendarMonth"
                Me.tabCalendarControls.Tabs("MonthViewSingle").Selected = True

            Case "ImportCalendarData"
                Me.ImportCalendarData()

            Case "ExportCalendarData"
                Me.ExportCalendarData(False)

            Case "ActionAddAppointment"
                Me.AddNewAppointment(Infragistics.Win.DefaultableBoolean.Default)

            Case "PageSetupDailyStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.Daily)

            Case "PageSetupWeeklyStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.Weekly)

            Case "PageSetupMonthlyStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.Monthly)

            Case "PageSetupYearlyStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.Yearly)

            Case "PageSetupTriFoldStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.TriFold)

            Case "PageSetupCalendarDetailsStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.CalendarDetails)

            Case "PageSetupMemoStyle"
                Me.ShowPageSetupDialog(SchedulePrintStyle.Memo)

            Case "CalendarPrintPreview"
                ' Only the preview path resets the print document before applying the view and
                ' saved settings.
                Me.ultraSchedulePrintDocument1.Reset(True)
                ' The first call picks the print style, so the saved settings are loaded for that
                ' style. The second call then reapplies the view-based layout and the
                ' non-working-day flag in case the saved settings overwrote them.
                Me.InitializePrintDocumentWithDisplay()
                Utilities.LoadSavedPrintStyleSettings(Me.ultraSchedulePrintDocument1, Me.ultraSchedulePrintDocument1.PrintStyle)
                Me.InitializePrintDocumentWithDisplay()
                Me.UltraPrintPreviewDialog1.ShowDialog(Me)

            Case "CalendarPrint"
                Me.InitializePrintDocumentWithDisplay()
                Utilities.LoadSavedPrintStyleSettings(Me.ultraSchedulePrintDocument1, Me.ultraSchedulePrintDocument1.PrintStyle)
                Me.InitializePrintDocumentWithDisplay()

                Me.printDialog1.ShowDialog(Me)

            Case "ActionAddAllDayEvent"
                ' The new appointment is an all-day event.
                Me.AddNewAppointment(Infragistics.Win.DefaultableBoolean.True)

            Case "ActionTimeSlot60Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.SixtyMinutes

            Case "ActionTimeSlot30Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.ThirtyMinutes

            Case "ActionTimeSlot20Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.TwentyMinutes

            Case "ActionTimeSlot15Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.FifteenMinutes

            Case "ActionTimeSlot12Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.TwelveMinutes

            Case "ActionTimeSlot10Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.TenMinutes

            Case "ActionTimeSlot6Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.SixMinutes

            Case "ActionTimeSlot5Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.FiveMinutes

            Case "ActionTimeSlot4Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.FourMinutes

            Case "ActionTimeSlot3Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.ThreeMinutes

            Case "ActionTimeSlot2Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.TwoMinutes

            Case "ActionTimeSlot1Minutes"
                Me.ultraDayView1.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.OneMinute

            Case "ActionAddNote"
                Me.AddNewNote()

            Case "ActionMergeOwnerData"
                Dim setBoolean As Boolean = Utilities.IsToolChecked(DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool)

                ' When checked, owners are merged. When unchecked, they are shown separately.
                Me.ultraDayView1.GroupingStyle = CType(IIf(setBoolean, DayViewGroupingStyle.DateWithinOwner, DayViewGroupingStyle.OwnerWithinDate), DayViewGroupingStyle)
                Me.ultraWeekView1.OwnerDisplayStyle = CType(IIf(setBoolean, OwnerDisplayStyle.Merged, OwnerDisplayStyle.Separate), OwnerDisplayStyle)
                Me.ultraMonthViewSingle1.OwnerDisplayStyle = CType(IIf(setBoolean, OwnerDisplayStyle.Merged, OwnerDisplayStyle.Separate), OwnerDisplayStyle)

            Case "GoToToday"
                Me.ultraCalendarInfo1.ActiveDay = Me.ultraCalendarInfo1.GetDay(Date.Today, True)
                Me.ultraCalendarInfo1.SelectedDateRanges.Clear()
                Me.ultraCalendarInfo1.ActiveDay.Selected = True

            Case "PageSetupDefinePrintStyles"
                ' Shows the DefinePrintStylesDialog to the users so they can pick a print style to edit.
                Me.ShowDefinedPrintStylesDialog()

            Case "ExportCalendarDataToICalendar"
                Me.ExportCalendarData(True)

            Case "ViewShowWeekNumbers"
                Me.ultraMonthViewMulti1.WeekNumbersVisible = Utilities.IsToolChecked(DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool)
        End Select
    End Sub
#End Region

#Region "Splitter Events"

    Private Sub splitterMonthViewMulti_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splitterMonthViewMulti.SplitterMoving
        ' Snaps the splitter so the month view shows whole months in height.
        e.SplitY = Utilities.GetNearestMonthViewMultiHeight(Me.ultraMonthViewMulti1, e.Y)
    End Sub

    Private Sub splitterCalendarContentsRight_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splitterCalendarContentsRight.SplitterMoving
        Dim splitter As Control = CType(sender, Control)
        Dim availableWidth As Integer = splitter.Parent.DisplayRectangle.Width
        ' The splitter sits on the left edge of the right panel, so the panel width is measured
        ' from the right edge. For example, with availableWidth 800 and e.X 600, the requested
        ' width is 200. If that is snapped to 190 and the splitter is 3 wide, SplitX becomes 800 -
        ' 193 = 607.
        Dim requestedWidth As Integer = availableWidth - e.X
        Dim newWidth As Integer = Utilities.GetNearestMonthViewMultiWidth(Me.ultraMonthViewMulti1, requestedWidth)
        newWidth = newWidth + splitter.Width
        e.SplitX = availableWidth - newWidth
    End Sub

#End Region

#Region "Colors"

    Private Sub InitializeControlsUsingOutlookColors()
        Utilities.InitializeOutlookSplitterColor(Me.Controls)
        Me.lblWorkDays.Appearance.BackColor = Infragistics.Win.Office2003Colors.TearawayStrip
        Me.lblWorkDays.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.lblWorkDays.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblWorkDays.Appearance.BorderColor = Infragistics.Win.Office2003Colors.ToolBorder
        Me.ultraMonthViewMulti1.Appearance.BorderColor = Infragistics.Win.Office2003Colors.ToolBorder
    End Sub

    Protected Overrides Sub OnSystemColorsChanged(ByVal e As EventArgs)
        MyBase.OnSystemColorsChanged(e)
        ' Reapplies the Office 2003 colors after a system color change.
        Me.InitializeControlsUsingOutlookColors()
    End Sub

#End Region

#Region "Methods to display appointment and note dialogs"

    Private Sub OnAfterLoadScheduleInfo()
        Me.InitializeTreeOwnerList()
    End Sub

    Private Sub ImportCalendarData()
        ' Show the dialog used to import the data to the users
        If Me.ofdCalendar.ShowDialog(Me) = DialogResult.OK Then
            ' Streamhelper will read the data stream into the calendar components.
            '
            Me.StreamHelper(True, Me.ofdCalendar.FileName)
            Me.OnAfterLoadScheduleInfo()
        End If
    End Sub

    ''' <summary>
    ''' Loads or saves the calendar info and look to fileName depending on load, and reports
    ''' failures in a message box.
    ''' </summary>
    Private Sub StreamHelper(ByVal load As Boolean, ByVal fileName As String)
        ' File containing the exported scheduling information does not exist
        '
        If load = True AndAlso File.Exists(fileName) = False Then
            Return
        End If

        Dim fileStream As Stream = Nothing
        Dim exMessage As String = Nothing
        Try
            If load Then
                ' Create a new FileStream for loading info from the schedule file
                fileStream = New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            Else
                ' Create a new FileStream for saving info to the data file
                fileStream = New FileStream(fileName, FileMode.Create, FileAccess.Write, FileShare.None)
            End If

            If load Then
                ' Calendar info and look are read from one stream in the same order Save writes
                ' them, so the two orders must stay matched.
                Me.ultraCalendarInfo1.Load(fileStream, CalendarInfoCategories.All)
                Me.ultraCalendarLook1.Load(fileStream, CalendarLookCategories.All)
            Else
                ' Save the scheduling information including all the appointments to the data file
                Me.ultraCalendarInfo1.Save(fileStream, CalendarInfoCategories.All)
                Me.ultraCalendarLook1.Save(fileStream, CalendarLookCategories.All)
            End If

        Catch ex As Exception
            ' Failed to load or save the information
            exMessage = ex.Message
        Finally
            ' The stream is closed before the message box is shown, so the file is not held open
            ' while the user reads the error.
            If Not (fileStream Is Nothing) Then
                fileStream.Flush()
                fileStream.Close()
            End If
        End Try

        If Not (exMessage Is Nothing) Then
            Dim messageBoxText As String = String.Format("An error occurred while {0} '{1}'." & ControlChars.CrLf & "{2}", _
                                                         IIf(load, "loading", "saving"), _
                                                         fileName, _
                                                         exMessage)

            Dim caption As String = CStr(IIf(load, "Import", "Export"))

            ' Display a messagebox which notifies the users of a failed operation
            MessageBox.Show(Me, _
                            messageBoxText, _
                            caption, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End If
    End Sub ' end StreamHelper

    Private Sub ExportCalendarData(ByVal iCalendar As Boolean)
        ' Export an iCalendar information
        If iCalendar Then
            If Me.sfdICalendarInfo.ShowDialog(Me) = DialogResult.OK Then
                Dim fs As New FileStream(Me.sfdICalendarInfo.FileName, FileMode.Create, FileAccess.Write, FileShare.None)
                Try
                    ' Exports every appointment. The stream is closed even if the export throws,
                    ' but the exception itself is not caught here.
                    Infragistics.Win.UltraWinSchedule.UltraCalendarInfo.ExportICalendar(CType(Me.ultraCalendarInfo1.Appointments.All, Appointment()), fs)
                Finally
                    fs.Close()
                End Try
            End If
        Else

            ' Show the dialog to the users so they can export data in the format of 'Ultra Calendar Serialization' 
            If Me.sfdCalendar.ShowDialog(Me) = DialogResult.OK Then
                ' Streamhelper will serialize the appointments
                '
                Me.StreamHelper(False, Me.sfdCalendar.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the appointment dialog for the current selection, falling back to the whole active
    ''' day.
    ''' </summary>
    Private Sub AddNewAppointment(ByVal allDayEvent As Infragistics.Win.DefaultableBoolean)
        Dim calInfo As UltraCalendarInfo = Me.ultraCalendarInfo1
        Dim sDate As DateTime = calInfo.ActiveDay.Date
        Dim eDate As DateTime = calInfo.ActiveDay.Date.AddDays(1)
        Dim allDay As Boolean = True
        Dim tabName As String = Me.tabCalendarControls.SelectedTab.Key

        Select Case tabName
            Case "DayView", "WorkWeek"
                Dim dayView As UltraDayView = Me.ultraDayView1

                ' Use the selected days if there are any
                If dayView.SelectedVisibleDays.Count > 0 Then
                    sDate = dayView.SelectedVisibleDays(0).Date.Date
                    ' The end date is the day after the last selected day, so the range is
                    ' end-exclusive. Selecting Monday to Wednesday gives Monday 00:00 to Thursday
                    ' 00:00.
                    eDate = dayView.SelectedVisibleDays(dayView.SelectedVisibleDays.Count - 1).Date.AddDays(1).Date
                    allDay = True
                Else
                    ' Here, we are in Time Slot mode, selecting a time slot range
                    sDate = dayView.SelectedTimeSlotRange.StartDateTime
                    eDate = dayView.SelectedTimeSlotRange.EndDateTime.AddMinutes(1)
                    allDay = False
                End If

            ' Only the first selected range is used, and allDay stays True.
            Case "WeekView", "MonthViewSingle"
                ' When the users decide to add appointments in WeekView or
                ' MonthViewSingle, make sure that the selection is taken into account
                ' and the appropriate start and end dates will be modified.
                If calInfo.SelectedDateRanges.Count > 0 Then
                    sDate = calInfo.SelectedDateRanges(0).StartDate
                    eDate = calInfo.SelectedDateRanges(0).EndDate
                End If
        End Select

        ' Enables the callers to override what's been determined thus far by the code above
        ' when adding new appointments
        Select Case allDayEvent
            Case Infragistics.Win.DefaultableBoolean.True
                allDay = True
            Case Infragistics.Win.DefaultableBoolean.False
                allDay = False
        End Select

        calInfo.DisplayAppointmentDialog(sDate, eDate, allDay)
    End Sub

    Private Sub AddNewNote()
        Dim calInfo As UltraCalendarInfo = Me.ultraCalendarInfo1
        Dim sDate As DateTime = calInfo.ActiveDay.Date

        calInfo.Notes.Add(sDate, My.Resources.NewNote)
    End Sub ' end AddNewNote
#End Region

#Region "Public Properties"

    Public ReadOnly Property CalendarInfo() As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
        Get
            Return Me.ultraCalendarInfo1
        End Get
    End Property
    Public ReadOnly Property HeaderLabel() As Infragistics.Win.Misc.UltraLabel
        Get
            Return Me.lblMainCalendarAreaHeader
        End Get
    End Property

#End Region

#Region "Print Document"

    ''' <summary>
    ''' Sets the print style of the print document based on what's being displayed
    ''' in the user interface.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializePrintDocumentWithDisplay()
        ' Determine which of the views is currently selected and sets the print style
        ' to a printable style for the view.
        Select Case Me.tabCalendarControls.SelectedTab.Key
            Case "DayView"
                ' Day view with the work-week tool checked prints as a weekly day-view layout
                ' without non-working days.
                If Utilities.IsToolChecked(Me.tbMain.Tools("CalendarWorkWeek")) Then
                    Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Weekly
                    Me.ultraSchedulePrintDocument1.WeeklyLayoutStyle = WeeklyLayoutStyle.DayView
                    Me.ultraSchedulePrintDocument1.ExcludeNonWorkingDays = True
                Else
                    Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Daily
                    ' Every branch sets ExcludeNonWorkingDays explicitly, so the work-week value
                    ' does not carry over to other views.
                    Me.ultraSchedulePrintDocument1.ExcludeNonWorkingDays = False
                End If

            Case "WeekView"
                Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Weekly
                Me.ultraSchedulePrintDocument1.WeeklyLayoutStyle = WeeklyLayoutStyle.WeekView
                Me.ultraSchedulePrintDocument1.ExcludeNonWorkingDays = False

            Case "MonthViewSingle"
                Me.ultraSchedulePrintDocument1.PrintStyle = SchedulePrintStyle.Monthly
                Me.ultraSchedulePrintDocument1.ExcludeNonWorkingDays = False
        End Select
    End Sub

#End Region

#Region "Ultra Calendar Info Events"

    Private Sub ultraCalendarInfo1_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles ultraCalendarInfo1.AfterActiveDayChanged
        Me.DelayUpdateWorkWeekSelection()
    End Sub ' end ultraCalendarInfo1_AfterActiveDayChanged

#End Region ' Ultra Calendar Info Events

#Region "Convenience Methods"

    ''' <summary>
    ''' Does nothing unless the work-week tool is checked.
    ''' </summary>
    Private Sub DelayUpdateWorkWeekSelection()
        If Utilities.IsToolChecked(Me.tbMain.Tools("CalendarWorkWeek")) Then

            ' At most one rebuild is queued at a time. Nothing or a completed result means none is
            ' pending. This keeps exactly one BeginUpdate pair outstanding for each queued
            ' UpdateWorkWeekSelection.
            If Me.delayedWorkWeekSelection Is Nothing OrElse Me.delayedWorkWeekSelection.IsCompleted Then
                Me.ultraDayView1.BeginUpdate()
                Me.ultraMonthViewMulti1.BeginUpdate()

                ' BeginInvoke defers the rebuild until the current selection or active day change
                ' has been applied, so the work-week selection is laid over the new state. The two
                ' BeginUpdate calls above are balanced by the EndUpdate calls at the end of
                ' UpdateWorkWeekSelection.
                Me.delayedWorkWeekSelection = Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf Me.UpdateWorkWeekSelection))
            End If

        End If
    End Sub ' end DelayUpdateWorkWeekSelection

    ''' <summary>
    ''' Runs from the message queue after the event that requested it has finished. Both calendar
    ''' events are turned off while the selection and active day change, because their handlers
    ''' would otherwise queue this method again and loop. They are turned back on in reverse order
    ''' at the end.
    ''' </summary>
    Private Sub UpdateWorkWeekSelection()
        ' Suspend the event notifications from the CalendarInfo
        ' because we shall be performing multiple operations
        Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterActiveDayChanged, False)
        Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.BeforeSelectedDateRangeChange, False)

        Me.ultraCalendarInfo1.SelectedDateRanges.Clear()

        Dim activeDate As Date = Me.ultraCalendarInfo1.ActiveDay.Date
        Dim firstDayOfWeek As Date = Me.ultraCalendarInfo1.GetDateForFirstDayOfWeek(activeDate)

        ' The range covers seven days. If firstDayOfWeek is a Monday, it runs from that Monday to
        ' the following Sunday, since AddDays(6) adds six days.
        Me.ultraCalendarInfo1.SelectedDateRanges.Add(firstDayOfWeek, firstDayOfWeek.AddDays(6))

        ' Non-work days are removed one at a time, so the selection can end up split into several
        ' ranges.
        For i As Integer = 0 To 6
            Dim testDay As Date = firstDayOfWeek.AddDays(i)
            ' Remove any non-working days from the selection
            If Not Me.ultraCalendarInfo1.DaysOfWeek.Item(testDay.DayOfWeek).IsWorkDay Then
                Me.ultraCalendarInfo1.SelectedDateRanges.Remove(testDay)
            End If
        Next

        ' If the active day is already selected, don't change the active day. 
        ' This preserves the selection.
        If Not Me.ultraCalendarInfo1.ActiveDay.Selected Then
            ' Move the active day to a work day of the week.
            For i As Integer = 0 To 6
                Dim testDay As Date = firstDayOfWeek.AddDays(i)
                If Me.ultraCalendarInfo1.DaysOfWeek.Item(testDay.DayOfWeek).IsWorkDay Then
                    Me.ultraCalendarInfo1.ActiveDay = Me.ultraCalendarInfo1.GetDay(testDay, True)
                    Exit For
                End If
            Next
        End If

        Me.ultraDayView1.EndUpdate()
        Me.ultraMonthViewMulti1.EndUpdate()

        ' Resume the notifications.
        Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.BeforeSelectedDateRangeChange, True)
        Me.ultraCalendarInfo1.EventManager.SetEnabled(CalendarInfoEventIds.AfterActiveDayChanged, True)

        ' Clearing the handle lets the next DelayUpdateWorkWeekSelection queue a new rebuild.
        Me.delayedWorkWeekSelection = Nothing
    End Sub

#End Region

#Region "Resolve ultraCalendarInfo1_BeforeSelectedDateRangeChange"
    ''' <summary>
    ''' This event fires before the change, so the rebuild is deferred until after the change has
    ''' been applied.
    ''' </summary>
    Private Sub ultraCalendarInfo1_BeforeSelectedDateRangeChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles ultraCalendarInfo1.BeforeSelectedDateRangeChange
        Me.DelayUpdateWorkWeekSelection()
    End Sub
#End Region ' Resolve ultraCalendarInfo1_BeforeSelectedDateRangeChange

#Region "Modify the work week selection in Calendar Info"

    Private Sub ShowPageSetupDialog(ByVal printStyle As SchedulePrintStyle)
        ' The style's saved settings (the print style with them) are loaded on the document before the setup dialog is built for that style.
        Utilities.LoadSavedPrintStyleSettings(Me.ultraSchedulePrintDocument1, printStyle)
        Dim pageSetupDialog As New UltraPageSetup(Me.ultraSchedulePrintDocument1, printStyle)

        ' Initialize the two variables to keep track of which operation was requested by
        ' the user from the PageSetupDialog.
        Me.wasPreviewRequested = False
        Me.wasPrintDialogRequested = False

        ' Hook into the PrintDialogRequested and PrintPreviewRequested events so we can determine whether the user
        ' clicked the print or preview button when the Page Setup Dialog was shown.
        AddHandler pageSetupDialog.PrintDialogRequested, New EventHandler(AddressOf OnPrintDialogRequested)
        AddHandler pageSetupDialog.PrintPreviewRequested, New EventHandler(AddressOf OnPrintPreviewRequested)
        ' OK, Print and Print Preview close the dialog with OK: the style's settings are saved.
        If pageSetupDialog.ShowDialog(Me) = DialogResult.OK Then
            Utilities.SavePrintStyleSettings(Me.ultraSchedulePrintDocument1, printStyle)
        End If
        RemoveHandler pageSetupDialog.PrintDialogRequested, New EventHandler(AddressOf OnPrintDialogRequested)
        RemoveHandler pageSetupDialog.PrintPreviewRequested, New EventHandler(AddressOf OnPrintPreviewRequested)

        pageSetupDialog.Dispose()

        ' If both were requested, preview wins.
        If Me.wasPreviewRequested Then
            ' Show the print preview dialog if the user clicked the Print Preview Button on the UltraPageSetup Dialog
            Me.UltraPrintPreviewDialog1.ShowDialog(Me)
        ElseIf Me.wasPrintDialogRequested Then
            ' Show the print dialog if the user clicked the Print Button on the UltraPageSetup Dialog
            Me.printDialog1.ShowDialog(Me)
        End If
    End Sub

    Private Sub OnPrintDialogRequested(ByVal sender As Object, ByVal e As EventArgs)
        Me.wasPrintDialogRequested = True
    End Sub

    Private Sub OnPrintPreviewRequested(ByVal sender As Object, ByVal e As EventArgs)
        Me.wasPreviewRequested = True
    End Sub

    Private Sub treListWorkDays_AfterCheck(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treListWorkDays.AfterCheck

        Dim sortedDaysOfWeek As Infragistics.Win.UltraWinSchedule.DayOfWeek

        For Each sortedDaysOfWeek In Me.ultraCalendarInfo1.DaysOfWeek
            ' Nodes are matched by the DayOfWeekEnum stored in Tag, not by key or text.
            If sortedDaysOfWeek.DayOfTheWeek = CType(e.TreeNode.Tag, DayOfWeekEnum) Then
                sortedDaysOfWeek.IsWorkDay = (e.TreeNode.CheckedState = CheckState.Checked)

                ' A change to the work days rebuilds the work-week selection if that view is
                ' active.
                Me.DelayUpdateWorkWeekSelection()
            End If
        Next
    End Sub
#End Region

    Private Sub ShowDefinedPrintStylesDialog()
        Dim definePrintStylesDialog As New DefinePrintStylesDialog(Me.ultraSchedulePrintDocument1)

        definePrintStylesDialog.ShowDialog(Me)
        ' The dialog's results are read before it is disposed.
        Dim requested As Boolean = definePrintStylesDialog.WasEditRequested
        Dim style As SchedulePrintStyle = definePrintStylesDialog.SelectedPrintStyle
        definePrintStylesDialog.Dispose()

        If requested Then
            Me.ShowPageSetupDialog(style)
        End If
    End Sub
End Class 'CalendarInfoDialog
