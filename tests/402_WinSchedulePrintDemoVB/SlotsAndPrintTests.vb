' Keeps private copies of the reflection helpers: Member, a ClickTool without a checked argument,
' and a Run that hands over only the child form. The first test finds Owner 1's column and the
' 10:00 and 11:30 rows of the day view by probing pixels, then drags over them with synthetic
' mouse events. It cancels the appointment dialog to read the proposed appointment. The second
' test adds three appointments around this week's Sunday, hides one owner, previews the work week
' and reads the print document's private lines field.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports WinSchedule_Print_Demo_VB
Imports Xunit

' New Appointment over selected slots ends where the last slot ends and goes to the owner whose
' slots were selected; the work-week print leaves out non-working days and hidden owners.
Public Class SlotsAndPrintTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Member(Of T)(owner As Object, name As String) As T
        Dim prop = owner.GetType().GetProperty(name, Flags)
        If prop IsNot Nothing Then Return DirectCast(prop.GetValue(owner), T)
        Return DirectCast(owner.GetType().GetField(name, Flags).GetValue(owner), T)
    End Function

    Private Shared Sub ClickTool(form As Form, key As String)
        Dim manager = Member(Of UltraToolbarsManager)(form, "tbMain")
        form.GetType().GetMethod("tbMain_ToolClick", Flags).Invoke(form, {manager, New ToolClickEventArgs(manager.Tools(key))})
    End Sub

    Private Shared Sub Run(test As Action(Of CalendarInfoDialog))
        Dim form As New MainDialog()
        Try
            form.Show()
            Application.DoEvents()
            test(DirectCast(form.MdiChildren(0), CalendarInfoDialog))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NewAppointment_OverOwner1s10To1130Slots_Is10To12ForOwner1()
        Run(Sub(child)
                Dim view = Member(Of UltraDayView)(child, "ultraDayView1")
                Dim owner1 = child.CalendarInfo.Owners.Cast(Of Owner)().Single(Function(o) o.Name = "Owner 1")
                ' Scans across the middle row of the view and takes the first x whose owner is
                ' Owner 1.
                Dim x = Enumerable.Range(0, view.Width).First(Function(i) view.OwnerFromPoint(New Point(i, view.Height \ 2)) Is owner1)
                ' Scans down column x for the first y whose time equals the given time exactly.
                ' Where no time lies under a point, GetValueOrDefault yields midnight, which
                ' matches only a zero time.
                Dim at = Function(time As TimeSpan) New Point(x, Enumerable.Range(0, view.Height).First(Function(y) view.DateTimeFromPoint(New Point(x, y)).GetValueOrDefault().TimeOfDay = time))
                ' Calls Control's protected mouse methods directly on the view with a left-button
                ' event at the point.
                Dim mouse = Sub(name As String, p As Point) GetType(Control).GetMethod(name, Flags).Invoke(view, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
                ' Scrolling 10:00 to the top keeps the 10:00 and 11:30 rows inside the view's
                ' height for the scans.
                view.FirstVisibleTimeSlot = view.GetTimeSlotFromTime(Date.Today.AddHours(10))
                mouse("OnMouseDown", at(TimeSpan.FromHours(10)))
                mouse("OnMouseMove", at(TimeSpan.FromHours(11.5)))
                mouse("OnMouseUp", at(TimeSpan.FromHours(11.5)))
                Dim asked As Appointment = Nothing
                AddHandler child.CalendarInfo.BeforeDisplayAppointmentDialog, Sub(s, e)
                                                                                  asked = e.Appointment
                                                                                  e.Cancel = True
                                                                              End Sub
                ClickTool(child, "ActionAddAppointment")
                Assert.Equal(TimeSpan.FromHours(10), asked.StartDateTime.TimeOfDay)
                ' The drag ended in the 11:30 slot, and the end of 12:00 shows that slot runs half
                ' an hour.
                Assert.Equal(TimeSpan.FromHours(12), asked.EndDateTime.TimeOfDay)
                Assert.Same(owner1, asked.Owner)
            End Sub)
    End Sub

    <Fact>
    Public Sub WorkWeekPreview_LeavesOutSundayAndHiddenOwnersItems()
        Run(Sub(child)
                Dim info = child.CalendarInfo
                ' Sunday is day 0, so on a Wednesday (3) this goes back three days and sets the
                ' time to 9:00.
                Dim sunday = Date.Today.AddDays(-CInt(Date.Today.DayOfWeek)).AddHours(9)
                ' The unassigned owner is left out, so owners(0) and owners(1) are real owners.
                Dim owners = info.Owners.Cast(Of Owner)().Where(Function(o) Not o.IsUnassigned).ToList()
                info.Appointments.Add(New Appointment(sunday, sunday.AddHours(1)) With {.Subject = "SundayItem", .Owner = owners(0)})
                info.Appointments.Add(New Appointment(sunday.AddDays(1), sunday.AddDays(1).AddHours(1)) With {.Subject = "HiddenItem", .Owner = owners(1)})
                info.Appointments.Add(New Appointment(sunday.AddDays(1), sunday.AddDays(1).AddHours(1)) With {.Subject = "MondayItem", .Owner = owners(0)})
                owners(1).Visible = False
                Dim manager = Member(Of UltraToolbarsManager)(child, "tbMain")
                ' Only the button state is set, without calling the handler, before the preview is
                ' requested.
                DirectCast(manager.Tools("CalendarWorkWeek"), StateButtonTool).Checked = True
                ' The preview opens modal: it is closed once it shows.
                Dim timer As New Timer() With {.Interval = 200}
                AddHandler timer.Tick, Sub()
                                           Dim preview = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                           ' The timer is stopped before the preview is closed, so
                                           ' later ticks cannot close another modal form.
                                           If preview IsNot Nothing Then timer.Stop() : preview.Close()
                                       End Sub
                timer.Start()
                ClickTool(child, "CalendarPrintPreview")
                ' ClickTool returns only after the modal preview has closed, so the timer is
                ' disposed here.
                timer.Dispose()
                Dim document = Member(Of UltraSchedulePrintDocument)(child, "ultraSchedulePrintDocument1")
                ' The recorded lines are joined with line feeds so Contains can search the whole
                ' printed text at once.
                Dim printed = String.Join(vbLf, DirectCast(GetType(UltraSchedulePrintDocument).GetField("lines", Flags).GetValue(document), List(Of String)))
                Assert.Contains("MondayItem", printed)
                Assert.DoesNotContain("SundayItem", printed)
                Assert.DoesNotContain("HiddenItem", printed)
            End Sub)
    End Sub

End Class
