Imports Infragistics.Win.UltraWinSchedule

Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Member Variables"

       Private calendarInfo As UltraCalendarInfo = Nothing
       Private calendarLook As UltraCalendarLook = Nothing

       Private timeSlotSettingsForm As frmOwnerTimeSlotSettings = Nothing

#End Region ' Member Variables

#Region "Constructor and Initialization Code"
       Public Sub New()
           InitializeComponent()
           Me.InitializeUI()
       End Sub

       Private Sub InitializeUI()
           Dim sl As New GetStyleLibrary()
           Infragistics.Win.AppStyling.StyleManager.Load(sl.GetIsl())

           ' Passing the components container means these objects are disposed along with the
           ' form.
           If Me.components Is Nothing Then
               Me.components = New System.ComponentModel.Container()
           End If
           Me.calendarInfo = New UltraCalendarInfo(Me.components)
           Me.calendarLook = New UltraCalendarLook(Me.components)

           ' All three views share one UltraCalendarInfo, so owners and appointments stay the
           ' same across views.
           Me.dayView.CalendarInfo = Me.calendarInfo
           Me.monthViewMulti.CalendarInfo = Me.calendarInfo
           Me.timelineView.CalendarInfo = Me.calendarInfo

           Me.dayView.CalendarLook = Me.calendarLook
           Me.monthViewMulti.CalendarLook = Me.calendarLook
           Me.timelineView.CalendarLook = Me.calendarLook

           'Set the visual style
           Me.calendarLook.ViewStyle = CType(4, Infragistics.Win.UltraWinSchedule.ViewStyle)

           ' Set the inner grouping style to owner for day view.
           ' In this case when a date is selected, we'll show both owners.
           Me.dayView.GroupingStyle = CType(2, DayViewGroupingStyle)

           ' The direction of the FirstOwner/NextOwner/PriorOwner has changed in order to make it natural for RTL.
           ' For the TimelineView the FirstOwner/NextOwner/PriorOwner comes from the OwnerGroupingStyle, so we'll
           ' set it explicitly here.
           '
           ' Day view does not play with the RTL changes, don't need to change the day view.
           Me.timelineView.OwnerGroupingStyle = CType(1, TimelineViewOwnerGroupingStyle)

           'Add some owners
           Me.calendarInfo.Owners.Add("OneCalendar", My.Resources.OneCalendar)
           Me.calendarInfo.Owners.Add("AnotherCalendar", My.Resources.AnotherCalendar)

           Me.calendarInfo.Owners.UnassignedOwner.Visible = False

           ' Setup the context menu for the day view to change the time slot interval
           Me.SetupContextMenu()

           ' Disable the click to add option
           Me.dayView.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.False

           ' Add another interval to the timeline view
           Dim di As New DateInterval(1, CType(1440, Infragistics.Win.UltraWinSchedule.DateIntervalUnits))
           di.HeaderTextFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern

           Me.timelineView.AdditionalIntervals.Add(di)

           ' Scroll to 8 AM today
           Me.timelineView.EnsureDateTimeVisible(System.DateTime.Today.AddHours(8))

           AddHandler Me.calendarInfo.BeforeDisplayAppointmentDialog, AddressOf calendarInfo_BeforeDisplayAppointmentDialog
       End Sub

#End Region ' Constructor and Initialization Code

#Region "Event Handlers"

       ''' <summary>
       ''' Stops the built-in appointment dialog and opens the working-hours dialog for the owner
       ''' and time slot under the mouse pointer.
       ''' </summary>
       Private Sub calendarInfo_BeforeDisplayAppointmentDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs)
           ' Cancel the settings display of the appointment
           e.Cancel = True

           ' The timeline view is used only when it has focus; every other case is resolved
           ' against the day view.
           Dim view As ControlWithActivityBase = IIf((Me.timelineView.Focused), CType(Me.timelineView, ControlWithActivityBase), CType(Me.dayView, ControlWithActivityBase))

           ' MousePosition is the pointer's screen position when the event runs, so it is
           ' converted to the chosen view's client coordinates.
           Dim pt As System.Drawing.Point = view.PointToClient(System.Windows.Forms.Control.MousePosition)
           Dim slotOwner As Owner = view.OwnerFromPoint(pt)
           Dim slotDateTime As System.Nullable(Of DateTime) = view.DateTimeFromPoint(pt)

           ' Nothing opens when the pointer is not over both an owner and a date/time, such as
           ' over a header.
           If slotOwner IsNot Nothing AndAlso slotDateTime.HasValue Then

               ' One settings form is created on first use and reused for later double-clicks.
               If Me.timeSlotSettingsForm Is Nothing Then
                   Me.timeSlotSettingsForm = New frmOwnerTimeSlotSettings()
               End If

               Me.timeSlotSettingsForm.ShowMe(slotOwner, slotDateTime.Value, DialogMode.WorkingHours, Me.dayView)
           End If
       End Sub

       Private Sub SetupContextMenu()
           Me.dayView.ContextMenu = frmOwnerTimeSlotSettings.CreateTimeSlotIntervalContextMenu(Me.dayView, AddressOf OnMenuItemClick)
       End Sub

       Private Sub OnMenuItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
           Dim selectedMenuItem As MenuItem = CType(sender, MenuItem)
           ' Each menu item's Tag must hold a TimeSlotInterval, or CType throws.
           Dim slotInterval As TimeSlotInterval = CType(selectedMenuItem.Tag, TimeSlotInterval)

           Me.dayView.TimeSlotInterval = slotInterval

           ' Only the clicked item ends up checked, so the items act as a single choice.
           For Each item As MenuItem In selectedMenuItem.Parent.MenuItems
               item.Checked = (item Is selectedMenuItem)
           Next
       End Sub

#End Region ' Event Handlers

   End Class
