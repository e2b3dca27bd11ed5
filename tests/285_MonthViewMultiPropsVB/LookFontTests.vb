' Checks that setting Bold on the calendar look's day appearance thickens the drawn day numbers,
' by comparing how many dark pixels one day cell has before and after the change.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti
Imports Xunit

Partial Public Class FormTests

    <Fact>
    Public Sub BoldOnTheLooksDayAppearance_DrawsTheDayNumbersBold()
        Run(Sub(form)
                Dim view = form.UltraMonthViewMulti1
                Dim day = DirectCast(RightClick(form, GetType(DayUIElement), 10), DayUIElement)
                ' Counts the pixels inside the day's rectangle whose brightness is below 0.5. Each
                ' call takes a new snapshot, so the count reflects the look as it is at that
                ' moment.
                Dim dark = Function()
                               Using drawn = Snapshot(view)
                                   Return Enumerable.Range(0, day.Rect.Width).Sum(Function(x) Enumerable.Range(0, day.Rect.Height).Count(Function(y) drawn.GetPixel(day.Rect.X + x, day.Rect.Y + y).GetBrightness() < 0.5F))
                               End Using
                           End Function
                Dim regular = dark()
                ' As the Look window's property grid sets it.
                form.UltraCalendarLook1.DayAppearance.FontData.Bold = DefaultableBoolean.True
                Assert.True(dark() > regular)
            End Sub)
    End Sub

End Class
