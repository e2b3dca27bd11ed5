' Configures a form of Infragistics scheduling controls with a touch toggle, a styled message box
' and an appointment reminder shown as a desktop alert. On load it applies a Metro style library,
' sets up the tab control, adds calendar owners, tunes the calendar views and registers three
' alert buttons. Clicking the alert button builds an appointment starting one minute ahead and
' arms a handler that cancels the built-in reminder dialog and shows the prepared desktop alert
' instead. The fields carry the last built alert and appointment from that click to the later
' events, and alert buttons are matched by key strings.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraMessageBox
Imports Infragistics.Win.UltraWinSchedule
Imports System.Drawing

Namespace TouchEnabledScheduleControls
Public Class Form1

#Region "Member Variables"
    ''' <summary>
    ''' Alert built by the most recent click; the reminder handler shows this one, whichever
    ''' appointment raised the reminder.
    ''' </summary>
    Private _windowInfo As UltraDesktopAlertShowWindowInfo
    Private _messageinfo As UltraMessageBoxInfo
    ''' <summary>
    ''' Last created appointment, used as the fallback when a clicked alert link carries no
    ''' appointment.
    ''' </summary>
    Private _appointment As Appointment
    ''' <summary>
    ''' GetFullPath resolves the dots, and the executable name counts as one level, so the folder is
    ''' three levels above the executable's folder: C:\p\src\bin\Debug\app.exe gives C:\p\Images\.
    ''' </summary>
    Private ReadOnly _imagePath As String = IO.Path.GetFullPath(Application.ExecutablePath & "/../../../../Images/")

    Private Const ImageSuffix As String = ".png"
#End Region

#Region "Form Load and Events"

    ''' <summary>
    ''' Order matters: InitializeCalendarViews runs after AddCalendarOwners, so its Owner grouping
    ''' for the day view replaces the TimeSlot grouping set there.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim styleLib As New GetStyleLibraryMetro()
        StyleManager.Load(styleLib.GetIsl())
        InitializeTabControl()
        AddCalendarOwners()
        InitializeCalendarViews()
        AddADesktoplertButtons()
    End Sub

    Private Sub btnEnableTouch_Click(sender As Object, e As EventArgs) Handles btnEnableTouch.Click
        ' Flips the touch provider, then labels the button with the action the next click will
        ' take.
        UltraTouchProvider1.Enabled = Not UltraTouchProvider1.Enabled
        btnEnableTouch.Text = If(UltraTouchProvider1.Enabled, My.Resources.Button_Disable_Touch, My.Resources.Button_Enable_Touch)
    End Sub

    Private Sub BtnShowDesktopAlertClick(sender As Object, e As EventArgs) Handles btnShowDesktopAlert.Click
        _windowInfo = New UltraDesktopAlertShowWindowInfo()
        ' Starts one minute from now and lasts five minutes, so a click at 10:00 gives 10:01 to
        ' 10:06.
        _appointment = New Appointment(DateTime.Now.AddMinutes(1), DateTime.Now.AddMinutes(6))
        With _appointment
            .CalendarInfo = UltraCalendarInfo1
            .Subject = My.Resources.Appointment_Subject
            .Description = My.Resources.Appointment_Description
            .Location = My.Resources.Appointment_Location
        End With
        _appointment.Reminder.Enabled = True

        _windowInfo.Data = _appointment
        _windowInfo.Caption = _appointment.Subject
        _windowInfo.ScreenPosition = ScreenPosition.BottomRight
        _windowInfo.PinButtonVisible = True
        ' Joins the long date and short time of the start, a line feed, then the location, so the
        ' alert shows two lines.
        _windowInfo.Text = My.Resources.WindowInfo_StartTime & _appointment.StartDateTime.ToLongDateString() & " " & _appointment.StartDateTime.ToShortTimeString() & ControlChars.Lf & My.Resources.WindowInfo_Location & _appointment.Location

        ' Removing before adding keeps exactly one subscription; without it each click would add
        ' another handler and a single reminder would show the alert once per click.
        RemoveHandler UltraCalendarInfo1.BeforeDisplayReminderDialog, AddressOf UltraCalendarInfo1BeforeDisplayReminderDialog
        AddHandler UltraCalendarInfo1.BeforeDisplayReminderDialog, AddressOf UltraCalendarInfo1BeforeDisplayReminderDialog

    End Sub

    Private Sub BtnShowMessageBoxClick(sender As Object, e As EventArgs) Handles btnShowMessageBox.Click

        ' Button1 of OKCancel is OK, so OK is the default button.
        _messageinfo = New UltraMessageBoxInfo() With {
                            .Style = MessageBoxStyle.Default,
                            .Buttons = MessageBoxButtons.OKCancel,
                            .Icon = MessageBoxIcon.Error,
                            .DefaultButton = MessageBoxDefaultButton.Button1
                    }

        _messageinfo.ButtonAppearance.FontData.Bold = DefaultableBoolean.True

        _messageinfo.Caption = My.Resources.MessageInfo_Caption
        _messageinfo.Header = My.Resources.MessageInfo_Header
        _messageinfo.TextFormatted = My.Resources.MessageInfo_Content
        ' The footer icon is read from the same image folder as the alert button images.
        _messageinfo.FooterAppearance.Image = New Bitmap(_imagePath & "IGIcon.ico")
        _messageinfo.FooterFormatted = My.Resources.MessageInfo_Footer

        _messageinfo.ShowHelpButton = DefaultableBoolean.True
        Dim helpInfo As New HelpInfo(My.Resources.MessageInfo_Help_Button, HelpNavigator.Index)

        _messageinfo.HelpInfo = helpInfo

        ' Alignment is set on the manager, so it applies to this and later boxes it shows.
        UltraMessageBoxManager1.ButtonAlignment = HAlign.Right
        UltraMessageBoxManager1.ShowMessageBox(_messageinfo)

    End Sub

    Private Sub UltraCalendarInfo1BeforeDisplayReminderDialog(sender As Object, e As CancelableAppointmentEventArgs)
        ' Cancelling suppresses the calendar's own reminder dialog so only the desktop alert
        ' appears.
        e.Cancel = True

        UltraDesktopAlert1.Show(_windowInfo)

    End Sub

    Private Sub UltraDesktopAlertButtonClicked(sender As Object, e As AlertButtonClickedEventArgs)
        'get the appointment object stored in the Data property of the windowinfo object
        Dim appointment As Appointment = TryCast(e.WindowInfo.Data, Appointment)

        ' TryCast yields Nothing when Data is not an Appointment, and then the click does nothing.
        If appointment IsNot Nothing Then

            ' Keys must match those assigned in AddADesktoplertButtons; any other key falls
            ' through with no action.
            Select Case e.Button.Key
                Case "OpenButton"
                    'open the appointment dialog
                    UltraCalendarInfo1.DisplayAppointmentDialog(appointment)
                Case "SnoozeButton"
                    'snooze for 15 minutes
                    appointment.Reminder.Snooze(SnoozeIntervalUnits.Minutes, 15)
                    MessageBox.Show(My.Resources.Alert_Snooze_Message)
                Case "DismissButton"
                    'Dismissing - just disable the reminder so that the alert is not displayed again
                    appointment.Reminder.Enabled = False
                    MessageBox.Show(My.Resources.Alert_Dismiss_Message)
            End Select
        End If
    End Sub

    Private Sub UltraDesktopAlert1DesktopAlertLinkClicked(sender As Object, e As DesktopAlertLinkClickedEventArgs)
        ' If Data is not an Appointment, the dialog opens for the last appointment created by the
        ' alert button.
        UltraCalendarInfo1.DisplayAppointmentDialog(If(TryCast(e.WindowInfo.Data, Appointment), _appointment))
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Tabs run down the left with horizontal text; a size of 0 by 200 gives each tab a fixed 200
    ''' height and leaves the other dimension to the control.
    ''' </summary>
    Public Sub InitializeTabControl()

        UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTopVertical
        UltraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010Backstage
        UltraTabControl1.CloseButtonLocation = Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Tabs
        UltraTabControl1.TabSize = New System.Drawing.Size(0, 200)
        UltraTabControl1.UseHotTracking = DefaultableBoolean.True
        UltraTabControl1.UseOsThemes = DefaultableBoolean.False
        UltraTabControl1.Dock = DockStyle.Fill
        UltraTabControl1.TabHeaderAreaAppearance.BackColor = SystemColors.Control
        UltraTabControl1.HotTrackAppearance.BackColor = Color.DeepSkyBlue

    End Sub

    ''' <summary>
    ''' Grouping the day view by owner lets each owner added in AddCalendarOwners get its own
    ''' column.
    ''' </summary>
    Public Sub InitializeCalendarViews()

        UltraDayView1.GroupingStyle = DayViewGroupingStyle.Owner
        UltraDayView1.AllDayEventAreaScrolling = AllDayEventAreaScrolling.VerticalAndHorizontal
        UltraWeekView1.ShowOwnerHeader = DefaultableBoolean.True
        UltraWeekView1.OwnerDisplayStyle = OwnerDisplayStyle.Text
        UltraWeekView1.OwnerNavigationStyle = OwnerNavigationStyle.PrevNext
        UltraMonthViewSingle1.WeekHeaderDisplayStyle = WeekHeaderDisplayStyle.MonthAndWeekNumber

        UltraMonthViewMulti1.WeekNumbersVisible = True
        UltraMonthViewMulti1.YearScrollButtonsVisible = DefaultableBoolean.True

        UltraCalendarCombo1.WeekNumbersVisible = True
        UltraCalendarCombo1.YearScrollButtonsVisible = DefaultableBoolean.True

    End Sub

    ''' <summary>
    ''' Hiding the unassigned owner leaves only the three keyed owners; the day view is also bound
    ''' to the calendar info here, so owners exist before the views are tuned.
    ''' </summary>
    Public Sub AddCalendarOwners()

        UltraCalendarInfo1.Owners.UnassignedOwner.Visible = False

        UltraCalendarInfo1.Owners.Add("OwnerKey1", My.Resources.Appointment_Owner_1)
        UltraCalendarInfo1.Owners.Add("OwnerKey2", My.Resources.Appointment_Owner_2)
        UltraCalendarInfo1.Owners.Add("OwnerKey3", My.Resources.Appointment_Owner_3)
        UltraDayView1.GroupingStyle = DayViewGroupingStyle.TimeSlot
        UltraDayView1.TimeSlotInterval = TimeSlotInterval.ThirtyMinutes
        UltraDayView1.CalendarInfo = UltraCalendarInfo1

        UltraWeekView1.CalendarLook = UltraCalendarLook1

    End Sub

    ''' <summary>
    ''' Images are loaded as Open.png, Snooze.png and Dismiss.png from the image folder. Handlers
    ''' are attached here rather than with Handles, so a second call would add duplicate buttons and
    ''' fire each handler twice.
    ''' </summary>
    Public Sub AddADesktoplertButtons()

        Dim openButton As New UltraDesktopAlertButton()
        Dim snoozeButton As New UltraDesktopAlertButton()
        Dim dismissButton As New UltraDesktopAlertButton()

        openButton.Key = "OpenButton"
        snoozeButton.Key = "SnoozeButton"
        dismissButton.Key = "DismissButton"

        openButton.Appearance.Image = New Bitmap(_imagePath & "Open" & ImageSuffix)
        snoozeButton.Appearance.Image = New Bitmap(_imagePath & "Snooze" & ImageSuffix)
        dismissButton.Appearance.Image = New Bitmap(_imagePath & "Dismiss" & ImageSuffix)

        openButton.ToolTipText = My.Resources.Alert_OpenButton_Tooltip
        snoozeButton.ToolTipText = My.Resources.Alert_SnoozeButton_Tooltip
        dismissButton.ToolTipText = My.Resources.Alert_DismissButton_Tooltip

        UltraDesktopAlert1.AlertButtons.AddRange(New UltraDesktopAlertButton() {openButton, snoozeButton, dismissButton})

        AddHandler UltraDesktopAlert1.AlertButtonClicked, AddressOf UltraDesktopAlertButtonClicked
        AddHandler UltraDesktopAlert1.DesktopAlertLinkClicked, AddressOf UltraDesktopAlert1DesktopAlertLinkClicked
    End Sub

#End Region

End Class
End Namespace
