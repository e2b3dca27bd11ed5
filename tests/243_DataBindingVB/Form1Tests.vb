' Loads Form1 with its appointment and owner grids and its calendar components, then checks how
' the grid and the calendar follow each other. Activating a row selects its appointment or
' occurrence and brings its time or date into the day view. Selecting an appointment moves the
' grid, and a row typed into the add row becomes an appointment. Each test shows the form and
' pumps messages once with DoEvents so load-time binding finishes, then closes the form in
' Finally.
Imports DataBinding_VB
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub Load_BindsTheAppointmentsAndOwners_TheFirstTenRecurringInGreen()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim info = form.ultraCalendarInfo1
            ' 200 appointment rows and 26 owner rows are what the form's data holds after load.
            Assert.Equal(200, form.AppointmentGrid.Rows.Count)
            Assert.Equal(26, form.OwnersGrid.Rows.Count)
            Dim first = info.Appointments(0)
            Assert.NotNull(first.Recurrence)
            Assert.Equal(RecurrencePatternFrequency.Daily, first.Recurrence.PatternFrequency)
            ' The first appointment is a daily series of ten occurrences drawn green. The one at
            ' index 10 is yellow.
            Assert.Equal(10, first.Recurrence.RangeMaxOccurrences)
            Assert.Equal(Color.Green, first.BarColor)
            Assert.Equal(Color.Yellow, info.Appointments(10).BarColor)
            Assert.Equal(DayViewGroupingStyle.ByOwner, form.ultraDayView1.GroupingStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ActivatingAnAppointmentRowOutOfView_ScrollsTheDayViewToItsTime()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' The view opens at 07:00 until it is scrolled.
            Dim before = If(form.ultraDayView1.FirstVisibleTimeSlot IsNot Nothing, form.ultraDayView1.FirstVisibleTimeSlot.StartTime.TimeOfDay, TimeSpan.FromHours(7))
            Dim time = Function(r As Infragistics.Win.UltraWinGrid.UltraGridRow) CDate(r.Cells("StartDateTime").Value).TimeOfDay
            ' The data's times follow the clock: take the appointment farthest in the day from midday, and show the other end of
            ' the day (the view shows over twelve hours), so that the row is out of view.
            Dim row = form.AppointmentGrid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Where(Function(r) r.Cells("Recurrence").Value Is DBNull.Value).OrderByDescending(Function(r) (time(r) - TimeSpan.FromHours(12)).Duration()).First()
            ' A morning appointment scrolls the view to 23:30 and an afternoon one to 00:00,
            ' putting the opposite end of the day in view. For example, an appointment at 06:00 is
            ' six hours from midday, so the view goes to 23:30.
            form.ultraDayView1.EnsureTimeSlotVisible(Date.Today.AddHours(If(time(row).TotalHours < 12, 23.5, 0)), True)
            ' before is read again after the scroll, because the first visible slot has changed.
            before = If(form.ultraDayView1.FirstVisibleTimeSlot IsNot Nothing, form.ultraDayView1.FirstVisibleTimeSlot.StartTime.TimeOfDay, TimeSpan.FromHours(7))
            form.AppointmentGrid.ActiveRow = row

            Dim top = form.ultraDayView1.FirstVisibleTimeSlot.StartTime.TimeOfDay
            ' The new top must be at or before the appointment and closer to it than the old top
            ' by at least a minute, which holds only if the view scrolled toward the row.
            Assert.InRange(time(row) - top, TimeSpan.Zero, (time(row) - before).Duration() - TimeSpan.FromMinutes(1))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ActivatingAnAppointmentRow_SelectsItsAppointment_WithoutMovingTheGridBack()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim row = form.AppointmentGrid.Rows(25)
            form.AppointmentGrid.ActiveRow = row

            Dim selected = form.ultraCalendarInfo1.SelectedAppointments
            Assert.Equal(1, selected.Count)
            ' BindingListIndex ties an appointment to its row in the bound list, so 25 shows the
            ' selection came from that row.
            Assert.Equal(25, selected(0).BindingListIndex)
            Assert.Equal(row.Cells("Subject").Value, selected(0).Subject)
            ' Assert.Same checks that selecting the appointment did not make the grid activate
            ' another row.
            Assert.Same(row, form.AppointmentGrid.ActiveRow)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickingTheAddRowAndTyping_AddsAnAppointment()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.AppointmentGrid
            ' The rectangle of the add row's Subject element gives grid-relative coordinates for a
            ' press inside that cell.
            Dim cell = grid.Rows.TemplateAddRow.Cells("Subject").GetUIElement(Nothing, Nothing).Rect
            Dim mouseDown = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            mouseDown.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)})
            Dim editor = grid.Controls.OfType(Of TextBox)().Single()
            ' The second press lands on the TextBox the first press brought up, which completes
            ' the double-click.
            mouseDown.Invoke(editor, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Application.DoEvents()
            Assert.Same(grid.Rows.TemplateAddRow, grid.ActiveRow)

            editor.Text = "Lunch"
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            ' The new row is committed when it is left.
            grid.ActiveRow.Update()

            ' There are now 201 rows and 201 appointments, one more than the 200 loaded, with the
            ' new appointment last at index 200.
            Assert.Equal(201, grid.Rows.Count)
            Assert.Equal("Lunch", grid.ActiveRow.Cells("Subject").Value)
            Assert.Equal(201, form.ultraCalendarInfo1.Appointments.Count)
            Assert.Equal("Lunch", form.ultraCalendarInfo1.Appointments(200).Subject)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ActivatingASeriesRow_SelectsItsOccurrence_AndShowsItsDate()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim shown = Function(d As Date) form.ultraDayView1.VisibleDays.Cast(Of VisibleDay)().Any(Function(v) v.Date = d.Date)
            ' The first ten rows are the daily series; take one whose date the day view does not show.
            Dim row = form.AppointmentGrid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Take(10).First(Function(r) Not shown(CDate(r.Cells("StartDateTime").Value)))
            Dim start = CDate(row.Cells("StartDateTime").Value)
            form.AppointmentGrid.ActiveRow = row

            ' Activating the row must have brought its date into the day view.
            Assert.True(shown(start))
            Dim selected = form.ultraCalendarInfo1.SelectedAppointments
            Assert.Equal(1, selected.Count)
            ' The selection is an occurrence, so its RecurringAppointmentRoot, not the occurrence
            ' itself, carries the row's list index.
            Assert.Equal(row.ListIndex, selected(0).RecurringAppointmentRoot.BindingListIndex)
            Assert.Equal(start, selected(0).StartDateTime)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TabbingThroughASeriesRowWithoutEdits_SavesNothing_AndKeepsItsAppointment()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.AppointmentGrid
            Dim errors As New List(Of String)
            ' Grid errors are recorded and cancelled, so a failed save shows no dialog and the
            ' test can assert that none happened.
            AddHandler grid.Error, Sub(s, e)
                                       errors.Add(e.ErrorText)
                                       e.Cancel = True
                                   End Sub
            Dim series = form.ultraCalendarInfo1.Appointments(0)
            Dim keyDown = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            grid.ActiveCell = grid.Rows(0).Cells("Subject")
            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
            ' Tab goes to the cell's edit control while the cell is in edit mode (a check box cell is only active).
            For i = 1 To grid.DisplayLayout.Bands(0).Columns.Count - 1
                ' While a cell is editing, the grid's last child control is taken as the cell's
                ' edit control.
                Dim target As Control = If(grid.ActiveCell.IsInEditMode, grid.Controls.Cast(Of Control)().Last(), grid)
                keyDown.Invoke(target, New Object() {New KeyEventArgs(Keys.Tab)})
            Next

            Assert.Equal("AllProperties", grid.ActiveCell.Column.Key)
            Assert.Empty(errors)
            ' Assert.Same shows the series appointment was not replaced and still has its
            ' recurrence after the tab-through.
            Assert.Same(series, form.ultraCalendarInfo1.Appointments(0))
            Assert.NotNull(series.Recurrence)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SelectingAnAppointment_MovesTheGridToItsRow()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' As a click in a view does, the selection (the active first row's occurrence) is cleared first.
            form.ultraCalendarInfo1.SelectedAppointments.Clear()
            form.ultraCalendarInfo1.SelectedAppointments.Add(form.ultraCalendarInfo1.Appointments(40))
            ' Adding the appointment to SelectedAppointments alone is enough to make the grid
            ' activate its row.
            Assert.Equal(form.ultraCalendarInfo1.Appointments(40).BindingListIndex, form.AppointmentGrid.ActiveRow.ListIndex)
        Finally
            form.Close()
        End Try
    End Sub

End Class
