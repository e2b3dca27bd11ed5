' Checks the timeline sample: what Load binds into the calendar info, how the timeline view is set
' up and sized, that dragging a bar moves its appointment, and that the touch button toggles the
' provider and the row height. Each test shows a fresh Form1 and closes it in Dispose. Parallel
' runs are off, so only one form is up at a time.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports TouchEnabledTimeLine
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    <Fact>
    Public Sub Load_BindsTheOwnersAndTheirAppointments()
        Dim calendar = form.UltraCalendarInfo1
        ' Four appointments are bound, and the tests below index them by position in the
        ' collection.
        Assert.Equal(4, calendar.Appointments.Count)
        Assert.Equal("Call the customer", calendar.Appointments(1).Subject)
        Assert.Equal("Owner 3", calendar.Owners("Owner3").Name)
        Assert.False(calendar.Owners.UnassignedOwner.Visible)
    End Sub

    <Fact>
    Public Sub Load_SetsTheIntervalsAndSizing()
        Dim view = form.UltraTimelineView1
        Assert.Equal("Minutes", view.PrimaryInterval.LabelText)
        Assert.Equal(2, view.AdditionalIntervals.Count)
        Assert.Equal(120, view.ColumnWidth)
        Assert.Equal(TimelineViewColumnSizing.ExpandToFit, view.ColumnSizing)
        Assert.Equal(TimelineViewOwnerSizing.ShrinkToFit, view.OwnerSizing)
        Assert.Equal(ViewStyle.Standard, form.UltraCalendarLook1.ViewStyle)
    End Sub

    <Fact>
    Public Sub Timeline_DrawsTheBarsAndMovesADraggedOne()
        Dim view = form.UltraTimelineView1
        Dim appointment = form.UltraCalendarInfo1.Appointments(3)
        Dim start = appointment.StartDateTime
        Const flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' AppointmentBounds is non-public, so it is invoked by reflection; an empty rectangle
        ' would mean the bar has no place in the view.
        Dim bounds = CType(GetType(UltraTimelineView).GetMethod("AppointmentBounds", flags).Invoke(view, New Object() {appointment}), Rectangle)
        Assert.False(bounds.IsEmpty)
        ' A point just inside the bar's corner must hit-test to Owner4's row.
        Assert.Same(view.CalendarInfo.Owners("Owner4"), view.OwnerFromPoint(New Point(bounds.X + 2, bounds.Y + 2)))
        ' Drag the bar two columns (of 15 minutes; ExpandToFit widens them to fill the view) to the right.
        Dim column = CInt(GetType(UltraTimelineView).GetProperty("ColumnPixels", flags).GetValue(view))
        ' Presses 5 pixels inside the bar and moves along the same row by two column widths; with
        ' a 40-pixel column, for example, that is 80 pixels.
        Dim a As New Point(bounds.X + 5, bounds.Y + 5), b As New Point(a.X + 2 * column, a.Y)
        ' Down, move and up go straight to Control's protected handlers, in the order a real drag
        ' raises them.
        GetType(Control).GetMethod("OnMouseDown", flags).Invoke(view, New Object() {New MouseEventArgs(MouseButtons.Left, 1, a.X, a.Y, 0)})
        GetType(Control).GetMethod("OnMouseMove", flags).Invoke(view, New Object() {New MouseEventArgs(MouseButtons.Left, 0, b.X, b.Y, 0)})
        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(view, New Object() {New MouseEventArgs(MouseButtons.Left, 1, b.X, b.Y, 0)})
        ' Two 15-minute columns give the 30-minute shift.
        Assert.Equal(start.AddMinutes(30), appointment.StartDateTime)
    End Sub

    <Fact>
    Public Sub EnableTouchButton_MakesTheRowsLower_ThenHigherAgain()
        Dim view = form.UltraTimelineView1
        ' With touch on, this fixed point lies in Owner 1's row. Turning touch off makes the rows
        ' lower, so the same point falls in Owner 2's row. Turning touch back on restores Owner 1.
        Dim point As New Point(200, 100)
        Assert.Equal("Owner 1", view.OwnerFromPoint(point).Name)
        form.btnEnableTouch.PerformClick()
        Assert.Equal("Owner 2", view.OwnerFromPoint(point).Name)
        form.btnEnableTouch.PerformClick()
        Assert.Equal("Owner 1", view.OwnerFromPoint(point).Name)
    End Sub

    <Fact>
    Public Sub EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        ' The provider starts enabled. Each click flips it, and the caption names the action the
        ' next click takes.
        form.btnEnableTouch.PerformClick()
        Assert.False(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Enable Touch", form.btnEnableTouch.Text)
        form.btnEnableTouch.PerformClick()
        Assert.True(form.UltraTouchProvider1.Enabled)
        Assert.Equal("Disable Touch", form.btnEnableTouch.Text)
    End Sub
End Class
