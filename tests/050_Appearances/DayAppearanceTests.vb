' Checks that appearances chosen through the calendar's right-click menus reach the drawn control:
' each menu opens an editor whose property grid holds an Appearance, its BackColor is set there,
' and the rendered pixels must then show that colour.
Imports Infragistics.Win
Imports Xunit

Partial Public Class MainTests

    ''' <summary>
    ''' Draws the whole calendar into a new bitmap on each call, so every read sees the current
    ''' appearances; the bitmap is disposed once its one pixel is read.
    ''' </summary>
    Private Function PixelAt(p As Point) As Color
        Using bitmap As New Bitmap(Calendar.Width, Calendar.Height)
            Calendar.DrawToBitmap(bitmap, New Rectangle(Point.Empty, Calendar.Size))
            Return bitmap.GetPixel(p.X, p.Y)
        End Using
    End Function

    <Fact>
    Public Sub DayAndAppointmentAppearances_AreDrawnOnTheCalendar()
        Dim appointment = Calendar.CalendarInfo.Appointments.Add(DateAt(1, 2).AddHours(9), "Dentist")
        Dim p = CellPoint(1, 2, 1)
        RightClick(p.X, p.Y)
        form.mnuAppointmentAppearance.PerformClick()
        DirectCast(OpenEditor().propertyGrid.SelectedObject, Appearance).BackColor = Color.Red
        OpenEditor().Close()
        Dim day = CellPoint(2, 0, 3)
        RightClick(day.X, day.Y)
        form.mnuDayAppearance.PerformClick()
        DirectCast(OpenEditor().propertyGrid.SelectedObject, Appearance).BackColor = Color.Aqua

        Assert.Equal(Color.Red.ToArgb(), PixelAt(New Point(p.X + 30, p.Y)).ToArgb())
        Assert.Equal(Color.Aqua.ToArgb(), PixelAt(day).ToArgb())
    End Sub

End Class
