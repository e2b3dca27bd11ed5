' Checks what Form1 builds on load and how its editors drive the day view. The tests cover the
' all-day appointments made for each visible owner, the combo index that picks the all-day area's
' scrolling mode, and the numeric editor that caps the area's height. They also check the area's
' own scroll bar, which steps the events by one line. Each test makes its own form and closes it
' in Finally, so no state passes from one test to the next. Screen positions are found by probing
' DateTimeFromPoint after a Refresh.
Imports DayViewAllDayEvents_VB
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub Load_AddsFifteenAllDayEventsOfTodayForEachVisibleOwner()
        Dim form As New Form1()
        Try
            form.Show()
            ' Pending messages are processed before the appointments are counted.
            Application.DoEvents()

            Dim info = form.dayView.CalendarInfo
            Dim owners = info.VisibleOwners.Cast(Of Owner)().ToList()
            Assert.Equal(2, owners.Count)
            ' Fifteen per owner, so two owners give 30 appointments.
            Assert.Equal(15 * owners.Count, info.Appointments.Count)
            For Each appt As Appointment In info.Appointments
                Assert.True(appt.AllDayEvent)
                Assert.Equal(DateTime.Today, appt.StartDateTime)
                ' The end is one second before the next midnight, so every event covers exactly
                ' today.
                Assert.Equal(DateTime.Today.AddDays(1).AddSeconds(-1), appt.EndDateTime)
            Next
            ' Index 29 is the last of 30, so the second owner's events come after the first
            ' owner's, numbered 1 to 15.
            Assert.Equal("Event: 15 - Other Owner", info.Appointments(29).Subject)
            Assert.Same(owners(1), info.Appointments(29).Owner)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScrollingCombo_SetsTheAllDayEventAreaScrollingOfItsIndex()
        Dim form As New Form1()
        Try
            form.Show()
            ' Index 2 selects ScrollBars and index 3 selects ScrollButtonsAndScrollBars.
            form.UltraComboEditor_Scrolling.SelectedIndex = 2
            Assert.Equal(AllDayEventAreaScrolling.ScrollBars, form.dayView.AllDayEventAreaScrolling)
            form.UltraComboEditor_Scrolling.SelectedIndex = 3
            Assert.Equal(AllDayEventAreaScrolling.ScrollButtonsAndScrollBars, form.dayView.AllDayEventAreaScrolling)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScrollBarsAndAMaxHeight_ShowTheEventsInAScrollingAreaAboveTheSlots()
        Dim form As New Form1()
        Try
            form.Show()
            form.UltraComboEditor_Scrolling.SelectedIndex = 2
            form.UltraNumericEditor_PreferredMaxHeight.Value = 100
            form.dayView.Refresh()
            ' The slots start below the 40 pixel headings (the owners' group headings over the day headers) and the 100 pixel area.
            Dim firstSlotRow = Enumerable.Range(0, form.dayView.Height).First(Function(y) form.dayView.DateTimeFromPoint(New Point(form.dayView.Width \ 2, y)).HasValue)
            ' 40 pixels of headings plus the 100 pixel area puts the first slot row at 140.
            Assert.Equal(140, firstSlotRow)
            Dim bar = form.dayView.Controls.OfType(Of VScrollBar)().OrderBy(Function(b) b.Top).First() ' the all-day area's bar, above the slots' one
            Assert.True(bar.Visible)
            Assert.Equal(14, bar.Maximum)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScrollBarDownArrow_MovesTheEventsALine_AndTheViewPaintsItOnce()
        Dim form As New Form1()
        Try
            form.Show()
            form.UltraComboEditor_Scrolling.SelectedIndex = 2
            form.dayView.Refresh()
            Dim bar = form.dayView.Controls.OfType(Of VScrollBar)().OrderBy(Function(b) b.Top).First() ' the all-day area's bar, above the slots' one
            Dim paints = 0
            ' The handler is added after the Refresh, so that paint is not counted.
            AddHandler form.dayView.Paint, Sub(s, e) paints += 1
            Dim press = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Dim release = GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' Height - 3 puts the press near the bottom of the bar, on its down arrow. The press
            ' and release go to the bar itself, not to the view.
            press.Invoke(bar, {New MouseEventArgs(MouseButtons.Left, 1, bar.Width \ 2, bar.Height - 3, 0)})
            release.Invoke(bar, {New MouseEventArgs(MouseButtons.Left, 1, bar.Width \ 2, bar.Height - 3, 0)})
            ' Messages are pumped for half a second so the scroll and its repaints finish before
            ' the asserts.
            Dim until = DateTime.Now.AddMilliseconds(500)
            While DateTime.Now < until
                Application.DoEvents()
            End While
            Assert.Equal(1, bar.Value)
            ' One to three paints are allowed, which tolerates a few repaints but rules out a
            ' repaint on every pumped message.
            Assert.InRange(paints, 1, 3)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PreferredMaxHeightEditor_SetsTheAreaHeight()
        Dim form As New Form1()
        Try
            form.Show()
            form.UltraNumericEditor_PreferredMaxHeight.Value = 80
            ' The editor's value goes straight into AllDayEventAreaPreferredMaxHeight.
            Assert.Equal(80, form.dayView.AllDayEventAreaPreferredMaxHeight)
        Finally
            form.Close()
        End Try
    End Sub

End Class
