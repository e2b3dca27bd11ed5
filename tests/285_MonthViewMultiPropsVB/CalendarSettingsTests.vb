' Checks the day display style, week-number selection and the calendar combo's drop-down through
' synthetic mouse presses. Elements gathers every element of a type from a subtree, and Press
' sends a left press at a client point. The drop-down's month view is reached through
' FormTests.DropDownView, which gives Nothing while the drop-down is closed.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports MonthViewMultiPropsVB
Imports Xunit

Public Class CalendarSettingsTests

    Private Shared Sub Press(target As Control, x As Integer, y As Integer)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Private Shared Function Elements(Of T As UIElement)(root As UIElement) As List(Of T)
        Dim found As New List(Of T)
        ' Each level is laid out before its children are read. The walk is depth first, with
        ' parents ahead of their descendants, so list indexes follow tree order.
        root.VerifyChildElements()
        For Each child As UIElement In root.ChildElements
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(Elements(Of T)(child))
        Next
        Return found
    End Function

    ' WorkDaysOnly leaves the weekends out, and a click on a week's number selects its days.
    <Fact>
    Public Sub WorkDaysOnly_ShowsNoWeekend_AndAWeekNumberClickSelectsTheWeek()
        Dim form As New frmCommonProps()
        Try
            form.Show()
            form.cboDayDisplayStyle.SelectedItem = DayDisplayStyle.WorkDaysOnly
            Dim days = Elements(Of DayUIElement)(form.UltraMonthViewMulti1.UIElement)
            Assert.NotEmpty(days)
            Assert.DoesNotContain(days, Function(d) d.Date.DayOfWeek = System.DayOfWeek.Saturday OrElse d.Date.DayOfWeek = System.DayOfWeek.Sunday)

            ' Index 1 is the second week element in tree order. Its first text element is expected
            ' to be the week number.
            Dim week = Elements(Of WeekUIElement)(form.UltraMonthViewMulti1.UIElement)(1)
            Dim number = week.ChildElements.OfType(Of TextUIElement)().First()
            Press(form.UltraMonthViewMulti1, number.Rect.X + number.Rect.Width \ 2, number.Rect.Y + number.Rect.Height \ 2)
            ' The count is seven, not five: with weekends hidden, the click is still expected to
            ' select the whole week.
            Assert.Equal(7, form.UltraCalendarInfo1.SelectedDateRanges.SelectedDaysCount)
        Finally
            form.Close()
        End Try
    End Sub

    ' With AutoCloseUp unticked a pick in the combo's drop-down (a view following the shared first day of the week) keeps it open.
    <Fact>
    Public Sub AutoCloseUpOff_APickKeepsTheDropDownOpen_ItsWeeksStartOnTheSharedFirstDay()
        Dim form As New frmCommonProps()
        Try
            form.Show()
            form.cboFirstDayOfWeek.SelectedItem = FirstDayOfWeek.Monday
            form.chkAutoCloseUp.Checked = False
            Dim combo = form.UltraCalendarCombo1
            ' Setting a value first makes the drop-down open on that month. The press five pixels
            ' from the right edge is aimed at the drop-down button.
            combo.Value = New DateTime(2024, 5, 10)
            Press(combo, combo.ClientSize.Width - 5, combo.ClientSize.Height \ 2)
            Dim view = FormTests.DropDownView(combo)
            Dim days = Elements(Of DayUIElement)(view.UIElement)
            Assert.Equal(System.DayOfWeek.Monday, days.OrderBy(Function(d) d.Rect.X).First().Date.DayOfWeek)

            Dim day = days.First(Function(d) d.Date = New DateTime(2024, 5, 22) AndAlso Not d.IsTrailingDay)
            Press(view, day.Rect.X + day.Rect.Width \ 2, day.Rect.Y + day.Rect.Height \ 2)
            Assert.Equal(New DateTime(2024, 5, 22), combo.Value)
            ' Getting the same view instance back shows that the drop-down stayed open after the
            ' pick.
            Assert.Same(view, FormTests.DropDownView(combo))
        Finally
            form.Close()
        End Try
    End Sub

End Class
