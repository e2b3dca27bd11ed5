' Checks that the calendar child's day view places two time-label columns before its first time
' slot. It scans the middle row for the first x at which DateTimeFromPoint gives a time. It then
' draws the view to a bitmap and looks for dark pixels in each 50-pixel column.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports PrintPreview_Basic_Features
Imports Xunit

Public Class TimeZoneTests

    <Fact>
    Public Sub TheDayView_ShowsTheAdditionalTimeZonesColumnLeftOfTheLocalTimes()
        Dim form As New CalendarMdiChild()
        Try
            form.Show()
            Dim view = CType(GetType(CalendarMdiChild).GetProperty("ultraDayView1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form, Nothing), UltraDayView)
            Dim y = view.Height \ 2
            ' First throws if no x in the row maps to a time.
            Dim firstSlotX = Enumerable.Range(0, view.Width).First(Function(x) view.DateTimeFromPoint(New Point(x, y)).HasValue)
            ' Two time columns (GMT, then Local) of the single one's width stand left of the slots, each with its times drawn in it.
            Assert.Equal(100, firstSlotX)
            Using drawn As New Bitmap(view.Width, view.Height)
                view.DrawToBitmap(drawn, New Rectangle(Point.Empty, view.Size))
                For Each column In {0, 50}
                    Dim c = column
                    ' A column counts as drawn if any pixel on the middle row, or four pixels
                    ' above or below it, has brightness under 0.5. This catches text that misses
                    ' the exact middle row.
                    Assert.True(Enumerable.Range(c, 50).Any(Function(x) drawn.GetPixel(x, y).GetBrightness() < 0.5F OrElse drawn.GetPixel(x, y + 4).GetBrightness() < 0.5F OrElse drawn.GetPixel(x, y - 4).GetBrightness() < 0.5F))
                Next
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
