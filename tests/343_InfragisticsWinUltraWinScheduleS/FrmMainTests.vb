' Tests the schedule sample's main form, which is created by type name from its own assembly. The
' tests cover the owners and views after load, the day view's time-slot menu, and the
' owner-settings dialog that is opened in place of the appointment dialog. Private controls are
' read through Field, which also tries the underscore-prefixed field. Modal dialogs block the call
' that shows them, so each is driven by an Application.Idle handler registered beforehand.
' AnswerNextMessageBox chains a second such handler for the message box that appears while the
' settings dialog closes.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.Samples
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FrmMainTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' 343's main form (342, which this part references for its settings dialog, has a frmMain of the same name).
    Private Shared Function NewMain() As Form
        Return DirectCast(Activator.CreateInstance(GetType(DialogMode).Assembly.GetType("Infragistics.Win.UltraWinSchedule.Samples.frmMain")), Form)
    End Function

    Private Shared Function Field(Of T)(owner As Object, name As String) As T
        ' A WithEvents control's field is its name with an underscore.
        Dim info = If(owner.GetType().GetField(name, Instance), owner.GetType().GetField("_" & name, Instance))
        Return DirectCast(info.GetValue(owner), T)
    End Function

    ' Answers the next message box (Mono's message box is a form with one button per answer).
    Private Shared Sub AnswerNextMessageBox(answer As String)
        Dim idle As EventHandler = Nothing
        idle = Sub(s, e)
                   ' Each idle pass waits until a visible message box and a button whose text,
                   ' ignoring & mnemonics, matches the answer both exist. The handler removes
                   ' itself before clicking, so the idle passes that follow the click do not run
                   ' it again.
                   Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                   If box Is Nothing Then Return
                   Dim button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
                   If button Is Nothing Then Return
                   RemoveHandler Application.Idle, idle
                   button.PerformClick()
               End Sub
        AddHandler Application.Idle, idle
    End Sub

    <Fact>
    Public Sub Load_ShowsTwoCalendarsInTheDayViewAndTimeline()
        Dim main As Form = NewMain()
        Try
            main.Show()
            Dim info = Field(Of UltraCalendarInfo)(main, "calendarInfo")
            Assert.Equal(New String() {"One Calendar", "Another Calendar"}, info.Owners.Cast(Of Owner)().Select(Function(o) o.Name).ToArray())
            ' The unassigned owner is hidden, so only the two named owners appear. Both views
            ' share one CalendarInfo, and the timeline has exactly one extra interval.
            Assert.False(info.Owners.UnassignedOwner.Visible)
            Dim dayView = Field(Of UltraDayView)(main, "dayView")
            Assert.Same(info, dayView.CalendarInfo)
            Assert.Same(info, Field(Of UltraTimelineView)(main, "timelineView").CalendarInfo)
            Assert.Single(Field(Of UltraTimelineView)(main, "timelineView").AdditionalIntervals)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ContextMenu_SetsTheTimeSlotInterval()
        Dim main As Form = NewMain()
        Try
            main.Show()
            Dim dayView = Field(Of UltraDayView)(main, "dayView")
            Dim items = dayView.ContextMenu.MenuItems.Cast(Of MenuItem)().ToList()
            ' Each menu item's Tag holds a TimeSlotInterval, and Single throws unless exactly one
            ' item holds fifteen minutes. After the click, that item is the only checked one.
            Dim fifteen = items.Single(Function(m) CType(m.Tag, TimeSlotInterval) = TimeSlotInterval.FifteenMinutes)
            fifteen.PerformClick()
            Assert.Equal(TimeSlotInterval.FifteenMinutes, dayView.TimeSlotInterval)
            Assert.Equal(New MenuItem() {fifteen}, items.Where(Function(m) m.Checked).ToArray())
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickOnASlot_OpensTheOwnersSettings_AndNoDropsTheChanges()
        Dim main As Form = NewMain()
        Try
            main.Show()
            Application.DoEvents()
            Dim dayView = Field(Of UltraDayView)(main, "dayView")
            ' The first slot of the first owner, below the date's heading and the owners' headings.
            Cursor.Position = dayView.PointToScreen(New Point(60, 50))
            Dim shown As frmOwnerTimeSlotSettings = Nothing
            Dim idle As EventHandler = Nothing
            ' Runs inside the settings dialog's modal loop. It arms the No answer before closing
            ' the dialog, because the close raises a message box, and No leaves the dialog's
            ' DialogResult as Cancel.
            idle = Sub(s, e)
                       shown = Application.OpenForms.OfType(Of frmOwnerTimeSlotSettings)().FirstOrDefault(Function(f) f.Visible)
                       If shown Is Nothing Then Return
                       RemoveHandler Application.Idle, idle
                       AnswerNextMessageBox("No")
                       shown.Close()
                   End Sub
            AddHandler Application.Idle, idle
            Dim args As New DisplayAppointmentDialogEventArgs(New Appointment(Date.Today.AddHours(7), Date.Today.AddHours(8)))
            ' Calls the handler directly with a 7 to 8 o'clock appointment for today. The handler
            ' shows the owner settings instead and sets Cancel, so the standard appointment dialog
            ' does not open.
            main.GetType().GetMethod("calendarInfo_BeforeDisplayAppointmentDialog", Instance).Invoke(main, New Object() {main, args})
            RemoveHandler Application.Idle, idle
            Assert.True(args.Cancel)
            Assert.NotNull(shown)
            ' The dialog's title is the owner's name, and One Calendar is the first owner.
            Assert.Equal("One Calendar", shown.Text)
            Assert.Equal(DialogResult.Cancel, shown.DialogResult)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DialogModes_MatchTheSettingsDialogsModes()
        ' The two DialogMode enums are compared as integers because the modes pass between the
        ' forms by value, so the members must line up.
        Assert.Equal(CInt(frmOwnerTimeSlotSettings.DialogMode.WorkingHours), CInt(DialogMode.WorkingHours))
        Assert.Equal(CInt(frmOwnerTimeSlotSettings.DialogMode.TimeRangeAppearances), CInt(DialogMode.TimeRangeAppearances))
    End Sub

End Class
