' Uses right and left clicks on day cells of the multi-month view to drive its context menu, then
' checks selection and layout. Days rebuilds the element tree and lists the first month's own
' days, and Day picks one of them by number. Press sends a mouse press at an element's centre.
' Elements are fetched again after each change, because layout may have moved.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports MonthViewMultiPropsVB
Imports Xunit

Public Class CalendarInfoTests

    Private Shared Sub Press(target As Control, element As Infragistics.Win.UIElement, button As MouseButtons)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New MouseEventArgs(button, 1, element.Rect.X + element.Rect.Width \ 2, element.Rect.Y + element.Rect.Height \ 2, 0)})
    End Sub

    ' The first month's own days, laid out afresh.
    Private Shared Function Days(form As frmCommonProps) As List(Of DayUIElement)
        Dim view = form.UltraMonthViewMulti1.UIElement
        view.VerifyChildElements()
        ' Trailing days of neighbouring months are dropped, so each day number occurs once and
        ' Day's First finds the month's own twelfth.
        Return view.ChildElements(0).ChildElements.SelectMany(Function(w) w.ChildElements).OfType(Of DayUIElement)().Where(Function(d) Not d.IsTrailingDay).ToList()
    End Function

    Private Shared Function Day(form As frmCommonProps, number As Integer) As DayUIElement
        Return Days(form).First(Function(d) d.Date.Day = number)
    End Function

    ' Unticking Info Year disables the year's days at once, the tick stays off when the menu opens again,
    ' Day Of Week > Hide takes the weekday out of the months, and Info Reset brings all back.
    <Fact>
    Public Sub InfoYearAndDayOfWeekHide_TakeEffect_UntilInfoReset()
        Dim form As New frmCommonProps()
        Try
            form.Show()
            Dim selected = form.UltraCalendarInfo1.SelectedDateRanges
            ' The right click comes before the menu item, so the item acts on the day just
            ' clicked.
            Press(form.UltraMonthViewMulti1, Day(form, 12), MouseButtons.Right)
            form.menuItemInfoYear.PerformClick()
            Press(form.UltraMonthViewMulti1, Day(form, 12), MouseButtons.Left)
            Assert.Equal(0, selected.SelectedDaysCount)
            Press(form.UltraMonthViewMulti1, Day(form, 12), MouseButtons.Right)
            Assert.False(form.menuItemInfoYear.Checked)

            ' The weekday is read before hiding. Afterwards no element of that weekday exists, so
            ' Day(form, 12) would throw until Info Reset.
            Dim weekday = Day(form, 12).Date.DayOfWeek
            form.menuItemDOWHide.PerformClick()
            Assert.DoesNotContain(Days(form), Function(d) d.Date.DayOfWeek = weekday)

            form.menuItemInfoReset.PerformClick()
            Press(form.UltraMonthViewMulti1, Day(form, 12), MouseButtons.Left)
            Assert.Equal(1, selected.SelectedDaysCount)
        Finally
            form.Close()
        End Try
    End Sub

End Class
