' Tests the DataBinding form, whose appointments grid, owners grid and calendar info share one
' schedule data set. Run shows the form, hands each test both grids and the calendar by field
' name, and closes the form even when an assert fails. The checks go both ways. Selecting an
' appointment activates its row, and activating a row selects its appointment and scrolls or moves
' the day view. Owner cells, the owners' template row and the duplicate-key message follow the
' data.
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class DataBindingTests

    ''' <summary>
    ''' The form is passed as well so a test can reach fields Run does not hand over, such as the
    ''' day view or the private _scheduleData.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of Form, UltraGrid, UltraGrid, UltraCalendarInfo))
        Dim form As Form = Shown("DataBinding")
        Try
            test(form, Field(Of UltraGrid)(form, "AppointmentGrid"), Field(Of UltraGrid)(form, "OwnersGrid"), Field(Of UltraCalendarInfo)(form, "ultraCalendarInfo1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SelectingAnAppointment_ActivatesItsRow()
        Run(Sub(form, appointments, owners, calendar)
                ' Index 77 is used both as the appointment's position in the calendar and as the
                ' ListIndex expected of its row, so the test relies on both lists keeping the same
                ' order.
                Dim appointment As Appointment = calendar.Appointments(77)
                ' As a click in a view does, the selection (the active first row's occurrence) is cleared first.
                calendar.SelectedAppointments.Clear()
                calendar.SelectedAppointments.Add(appointment)
                Assert.Equal(77, appointments.ActiveRow.ListIndex)
                ' The selection still holds the appointment after the row became active, so
                ' activating the row did not replace the selection.
                Assert.Same(appointment, calendar.SelectedAppointments(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivatingAnAppointmentRowOutOfView_ScrollsTheDayViewToItsTime()
        Run(Sub(form, appointments, owners, calendar)
                Dim dayView = Field(Of UltraDayView)(form, "ultraDayView1")
                ' The view opens at 07:00 until it is scrolled.
                Dim before = If(dayView.FirstVisibleTimeSlot IsNot Nothing, dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay, TimeSpan.FromHours(7))
                Dim time = Function(r As UltraGridRow) CDate(r.Cells("StartDateTime").Value).TimeOfDay
                ' The data's times follow the clock: take the appointment farthest in the day from the view's first slot.
                Dim row = appointments.Rows.Cast(Of UltraGridRow)().Where(Function(r) r.Cells("Recurrence").Value Is DBNull.Value).OrderByDescending(Function(r) (time(r) - before).Duration()).First()
                ' Showing the time half a day from the row's puts the row out of view whatever the clock.
                dayView.EnsureTimeSlotVisible(Date.Today.Add(time(row)).AddHours(12), True)
                ' The first slot after this scroll becomes the reference the row's new position is
                ' measured against.
                before = If(dayView.FirstVisibleTimeSlot IsNot Nothing, dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay, TimeSpan.FromHours(7))
                appointments.ActiveRow = row
                Dim top = dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay
                ' The row must now start at or after the top slot and be nearer to it than before,
                ' by at least a minute. A 10:00 row with the view last at 22:00 is 12 hours away,
                ' so the new top must be no later than 10:00 and under 12 hours before it.
                Assert.InRange(time(row) - top, TimeSpan.Zero, (time(row) - before).Duration() - TimeSpan.FromMinutes(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivatingASeriesRow_SelectsItsOccurrence_AndShowsItsDate()
        Run(Sub(form, appointments, owners, calendar)
                Dim dayView = Field(Of UltraDayView)(form, "ultraDayView1")
                ' True when any day the view shows has the same calendar date, ignoring the time
                ' of day.
                Dim shown = Function(d As Date) dayView.VisibleDays.Cast(Of VisibleDay)().Any(Function(v) v.Date = d.Date)
                ' The first ten rows are the daily series; take one whose date the day view does not show.
                Dim row = appointments.Rows.Cast(Of UltraGridRow)().Take(10).First(Function(r) Not shown(CDate(r.Cells("StartDateTime").Value)))
                Dim start = CDate(row.Cells("StartDateTime").Value)
                ' Activating a series row must bring its date into view and select exactly one
                ' occurrence. RecurringAppointmentRoot links that occurrence back to the row's
                ' list index, and the occurrence's start equals the row's.
                appointments.ActiveRow = row
                Assert.True(shown(start))
                Assert.Equal(1, calendar.SelectedAppointments.Count)
                Assert.Equal(row.ListIndex, calendar.SelectedAppointments(0).RecurringAppointmentRoot.BindingListIndex)
                Assert.Equal(start, calendar.SelectedAppointments(0).StartDateTime)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangingAnOwnersVisibleCell_ShowsOrHidesTheOwner()
        Run(Sub(form, appointments, owners, calendar)
                ' The row is made active before its cell changes, as in a user edit; setting Value
                ' alone is not a CellChange, so the handler is invoked through Handle.
                Dim row As UltraGridRow = owners.Rows(4)
                owners.ActiveRow = row
                Dim visible As UltraGridCell = row.Cells("Visible")
                visible.Value = False
                Handle(form, "OwnersGrid_CellChange", owners, New CellEventArgs(visible))
                ' The calendar owner with the row's Key must now be hidden.
                Assert.False(calendar.Owners(row.Cells("Key").Value.ToString()).Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAnOwnerKeyCell_OpensTheOwnersList()
        Run(Sub(form, appointments, owners, calendar)
                appointments.ActiveCell = appointments.Rows(5).Cells("OwnerKey")
                ' Edit mode on the OwnerKey cell puts exactly one ComboBox among the grid's
                ' controls, with one item per row of the owners grid.
                appointments.PerformAction(UltraGridAction.EnterEditMode)
                Assert.Equal(owners.Rows.Count, appointments.Controls.OfType(Of ComboBox)().Single().Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub OwnersTemplateAddRow_GetsTheNextOwnerKey()
        Run(Sub(form, appointments, owners, calendar)
                Dim template As UltraGridRow = Nothing
                ' The handler keeps the latest template add row, so after each binding below
                ' template holds the row that binding produced.
                AddHandler owners.InitializeTemplateAddRow, Sub(s, e) template = e.TemplateAddRow
                owners.DisplayLayout.Override.AllowAddNew = AllowAddNew.TemplateOnBottom
                Dim data As Object = form.GetType().GetField("_scheduleData", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
                ' Binding to Owners with the bottom template row enabled raises
                ' InitializeTemplateAddRow; the first key is read before the second binding raises
                ' it again.
                owners.SetDataBinding(data, "Owners")
                Dim first As String = CStr(template.Cells("Key").Value)
                owners.SetDataBinding(data, "Owners")
                Assert.StartsWith("Owner ", first)
                ' Keys read as "Owner " plus a number, and Substring(6) drops those six
                ' characters; a first key of Owner 5 requires Owner 6 on the second binding.
                Assert.Equal(CInt(first.Substring(6)) + 1, CInt(CStr(template.Cells("Key").Value).Substring(6)))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOwnerRowWithATakenKey_IsReportedInAMessage()
        Run(Sub(form, appointments, owners, calendar)
                Dim message As String = Nothing
                Dim close As EventHandler = Nothing
                ' On each idle pass the handler looks for a visible message box form. Once one
                ' appears it unhooks itself, reads the private msgbox_text and closes the box, so
                ' the modal box opened while adding the row does not block the test.
                close = Sub(s, e)
                            Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                            If box Is Nothing OrElse Not box.Visible Then Return
                            RemoveHandler Application.Idle, close
                            message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                            box.Close()
                        End Sub
                AddHandler Application.Idle, close
                ' The first owner's key is already in use, so adding a row with it must raise the
                ' message.
                Dim taken As String = calendar.Owners(0).Key
                Try
                    Dim data As DataSet = CType(form.GetType().GetField("_scheduleData", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), DataSet)
                    ' The row goes straight into the Owners table with the key first, not through
                    ' a grid edit.
                    data.Tables("Owners").Rows.Add(taken, DBNull.Value, DBNull.Value, True)
                Finally
                    ' Removed again here in case no message box appeared and the handler never
                    ' unhooked itself.
                    RemoveHandler Application.Idle, close
                End Try
                Assert.Equal(String.Format("An owner with the key ""{0}"" already exists.", taken), message)
            End Sub)
    End Sub

End Class
