' Tests of the logical-day sample's main form: each test builds a frmMain through Run, then drives
' its combo boxes, menus, timer or private handlers. It then asserts on the UltraCalendarInfo
' settings, the status-bar panels or the appointment passed through validation. Raise and the
' direct reflection calls reach handlers and fields the form keeps non-public, so a renamed
' handler or field fails with a null reference at the lookup rather than at compile time. Describe
' builds the expected status text in the current culture's short time format, so the expected
' strings follow the machine's clock style.
Imports System.ComponentModel
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Logical_Day_VB
Imports Xunit

Public Class LogicalDayTests

    ''' <summary>
    ''' Shows the form so its Load runs, hands it to the check, and in Finally stops the clock timer
    ''' and closes the form, even when an assertion throws.
    ''' </summary>
    Private Shared Sub Run(ByVal check As Action(Of frmMain))
        Dim form As New frmMain()
        Try
            form.Show()
            check(form)
        Finally
            form.tmrCurrentTime.Stop()
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a non-public instance method by name and calls it with a sender and event args, as
    ''' the event would; a missing name makes GetMethod return Nothing and the Invoke throw
    ''' NullReferenceException, and an exception inside the handler arrives wrapped in
    ''' TargetInvocationException.
    ''' </summary>
    Private Shared Sub Raise(ByVal form As Object, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {sender, e})
    End Sub

    ''' <summary>
    ''' Each end is today's date plus the span, printed with the "t" pattern; a 9:00 start and a
    ''' 17:00 end on the current day give the text the form is expected to show on load.
    ''' </summary>
    Private Shared Function Describe(ByVal startTime As TimeSpan, ByVal startDay As String, ByVal endTime As TimeSpan, ByVal endDay As String) As String
        Return String.Format("Logical day: {0} ({1} day) to {2} ({3} day)", DateTime.Today.Add(startTime).ToString("t"), startDay, DateTime.Today.Add(endTime).ToString("t"), endDay)
    End Function

    <Fact>
    Public Sub Load_SetsTheDefaultLogicalDayAndShowsIt()
        Run(Sub(form)
                Assert.Equal(New TimeSpan(9, 0, 0), form.ultraCalendarInfo1.LogicalDayOffset)
                Assert.Equal(New TimeSpan(8, 0, 0), form.ultraCalendarInfo1.LogicalDayDuration)
                Assert.Equal("9", form.cboLogicalDayOffset_Hours.Text)
                Assert.Equal("8", form.cboLogicalDayDuration_Hours.Text)
                ' The default 9:00 start plus 8 hours ends at 17:00, still on the same day, so
                ' both ends read "current".
                Assert.Equal(Describe(New TimeSpan(9, 0, 0), "current", New TimeSpan(17, 0, 0), "current"), form.sbPanelLogicalDay.Text)
                Assert.Equal(47, form.cboLogicalDayOffset_Hours.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub OffsetAndDuration_TypedInTheBoxes_SetTheLogicalDay()
        Run(Sub(form)
                ' Each text assignment takes effect at once; after the three edits the offset is
                ' 22:30 and the duration 4:00, so the day ends at 22:30 + 4:00 = 26:30, which is
                ' 2:30 on the following day, as the expected text says.
                form.cboLogicalDayOffset_Hours.Text = "22"
                form.cboLogicalDayOffset_Minutes.Text = "30"
                form.cboLogicalDayDuration_Hours.Text = "4"
                Assert.Equal(New TimeSpan(22, 30, 0), form.ultraCalendarInfo1.LogicalDayOffset)
                Assert.Equal(New TimeSpan(4, 0, 0), form.ultraCalendarInfo1.LogicalDayDuration)
                Assert.Equal(Describe(New TimeSpan(22, 30, 0), "current", New TimeSpan(2, 30, 0), "following"), form.sbPanelLogicalDay.Text)
                ' Negative hours with minutes: -2 and 30 give -1:30, which starts on the day before.
                form.cboLogicalDayOffset_Hours.Text = "-2"
                Assert.Equal(TimeSpan.FromMinutes(-90), form.ultraCalendarInfo1.LogicalDayOffset)
                Assert.Contains("(previous day)", form.sbPanelLogicalDay.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumber_LeavesTheLogicalDayAndValidatingRestoresIt()
        Run(Sub(form)
                ' "abc" cannot be parsed, so the offset keeps its 9:00, and only the Validating
                ' handler puts the box back to the current value.
                form.cboLogicalDayOffset_Hours.Text = "abc"
                Assert.Equal(New TimeSpan(9, 0, 0), form.ultraCalendarInfo1.LogicalDayOffset)
                ' The handler is called directly with a fresh CancelEventArgs, since the box never
                ' loses focus in this test.
                Raise(form, "OnComboBoxValidating", form.cboLogicalDayOffset_Hours, New CancelEventArgs())
                Assert.Equal("9", form.cboLogicalDayOffset_Hours.Text)
                ' An empty minutes box is restored to "0" in the same way.
                form.cboLogicalDayDuration_Minutes.Text = ""
                Raise(form, "OnComboBoxValidating", form.cboLogicalDayDuration_Minutes, New CancelEventArgs())
                Assert.Equal("0", form.cboLogicalDayDuration_Minutes.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewMenus_ShowOneScheduleControlAndCheckOneViewStyle()
        Run(Sub(form)
                ' Each view menu item leaves its own schedule control visible and hides the one
                ' shown before, as the pairs of Visible checks show.
                form.mnuWeek.PerformClick()
                Assert.True(form.ultraWeekView1.Visible)
                Assert.False(form.ultraDayView1.Visible)
                form.mnuMonth.PerformClick()
                Assert.True(form.ultraMonthViewSingle1.Visible)
                Assert.False(form.ultraWeekView1.Visible)
                ' Before any style item is clicked the look uses VisualStudio2005; clicking
                ' Standard moves the check mark to it, switches to Office2000 and gives the top
                ' splitter the system control color.
                Assert.Equal(ViewStyle.VisualStudio2005, form.ultraCalendarLook1.ViewStyle)
                form.mnuViewStyle_Standard.PerformClick()
                Assert.True(form.mnuViewStyle_Standard.Checked)
                Assert.False(form.mnuViewStyle_Office2003.Checked)
                Assert.Equal(ViewStyle.Office2000, form.ultraCalendarLook1.ViewStyle)
                Assert.Equal(SystemColors.Control, form.splitterTop.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub ValidateAppointment_MovesTimesOutsideTheLogicalDayIntoIt()
        Run(Sub(form)
                ' With the default 9:00 to 17:00 day, an appointment from 6:00 to 12:00 starts
                ' before the logical day, so its start is moved up to 9:00 while its end, already
                ' inside, stays at 12:00.
                Dim day = New DateTime(2024, 3, 4)
                Dim appointment As New Appointment(day.AddHours(6), day.AddHours(12))
                Dim e As New ValidateAppointmentEventArgs(appointment)
                Raise(form, "ultraCalendarInfo1_ValidateAppointment", form.ultraCalendarInfo1, e)
                Assert.Equal(day.AddHours(9), appointment.StartDateTime)
                Assert.Equal(day.AddHours(12), appointment.EndDateTime)
                ' Inside the logical day nothing changes.
                Dim inside As New Appointment(day.AddHours(10), day.AddHours(11))
                Raise(form, "ultraCalendarInfo1_ValidateAppointment", form.ultraCalendarInfo1, New ValidateAppointmentEventArgs(inside))
                Assert.Equal(day.AddHours(10), inside.StartDateTime)
            End Sub)
    End Sub

    <Fact>
    Public Sub ValidateAppointment_WithoutAdjusting_SavesAndClosesWithTheOptionsMessage()
        Run(Sub(form)
                ' The private adjustAppointmentTimes and message fields are set through
                ' reflection; with adjusting off, an appointment from 20:00 to 21:00 keeps its
                ' times, yet the handler still sets SaveChanges and CloseDialog and passes the
                ' message on.
                GetType(frmMain).GetField("adjustAppointmentTimes", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, False)
                GetType(frmMain).GetField("message", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, "Outside office hours")
                Dim day = New DateTime(2024, 3, 4)
                Dim appointment As New Appointment(day.AddHours(20), day.AddHours(21))
                Dim e As New ValidateAppointmentEventArgs(appointment) With {.SaveChanges = False, .CloseDialog = False}
                Raise(form, "ultraCalendarInfo1_ValidateAppointment", form.ultraCalendarInfo1, e)
                Assert.Equal(day.AddHours(20), appointment.StartDateTime)
                Assert.True(e.SaveChanges)
                Assert.True(e.CloseDialog)
                Assert.Equal("Outside office hours", e.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingASlotPastTheLogicalDay_SavesTheNewAppointmentMovedIntoIt()
        Run(Sub(form)
                ' The private displayMessage field is cleared through reflection before the slot
                ' is opened.
                GetType(frmMain).GetField("displayMessage", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, False)
                ' The view's slots run over the logical day: with 8:15 hours its last slot (17:00 to 17:30) ends past it.
                form.cboLogicalDayDuration_Minutes.Text = "15"
                Dim view = form.ultraDayView1
                ' The dialog opens modally: a timer types the subject and clicks Save and Close.
                Dim saver As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler saver.Tick, Sub()
                                           For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                               If open.Controls.ContainsKey("save") Then
                                                   open.Controls("subject").Text = "Early call"
                                                   CType(open.Controls("save"), Button).PerformClick()
                                               End If
                                           Next
                                       End Sub
                saver.Start()
                Try
                    ' A double click on the last slot row (the 17th, each 18 pixels high).
                    Dim e As New MouseEventArgs(MouseButtons.Left, 2, 60, 25 + 16 * 18, 0)
                    GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, New Object() {e})
                    GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, New Object() {e})
                Finally
                    saver.Dispose()
                End Try
                ' Single fails unless exactly one appointment carries the subject the timer typed,
                ' so the dialog must have saved once.
                Dim saved = form.ultraCalendarInfo1.Appointments.Cast(Of Appointment)().Single(Function(a) a.Subject = "Early call")
                Assert.Equal(DateTime.Today.AddHours(17), saved.StartDateTime)
                Assert.Equal(DateTime.Today.AddHours(17.25), saved.EndDateTime)
            End Sub)
    End Sub

    <Fact>
    Public Sub Options_OkIsEnabledOnlyAfterAChangeAndTheMessageBoxFollowsItsCheckBox()
        Dim options As New frmOptions()
        Try
            options.Show()
            ' OK starts disabled and is enabled by the first change; unchecking the message box
            ' also disables its text box.
            Assert.False(options.cmdOk.Enabled)
            options.chkDisplayMessage.Checked = False
            Assert.True(options.cmdOk.Enabled)
            Assert.False(options.txtMessage.Enabled)
            options.chkAdjustAppointmentTimes.Checked = True
            ' AdjustAppointmentTimes and Message still read False and empty after the boxes
            ' change, as cmdOk is never clicked here.
            Assert.False(options.AdjustAppointmentTimes)
            Assert.Equal(String.Empty, options.Message)
        Finally
            options.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TimerTick_ShowsTheCurrentTime()
        Run(Sub(form)
                ' The minute may turn during the tick: the panel shows the time before or after it.
                Dim before = DateTime.Now.ToString("t")
                Raise(form, "OnTimerTick", form.tmrCurrentTime, EventArgs.Empty)
                Assert.Contains(form.sbPanelCurrentDate.Text, {before, DateTime.Now.ToString("t")})
            End Sub)
    End Sub

End Class
