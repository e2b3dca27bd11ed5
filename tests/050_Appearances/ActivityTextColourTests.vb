' Checks that an appointment's ForeColor reaches the painted calendar: the test adds an
' appointment, edits its appearance through the context menu and the editor, and then scans a
' rendered bitmap, using the helpers of MainTests.
Imports Infragistics.Win
Imports Xunit

Partial Public Class MainTests

    ' An appointment's Appearance ForeColor draws its subject.
    <Fact>
    Public Sub AppointmentForeColor_DrawsItsSubject()
        Calendar.CalendarInfo.Appointments.Add(DateAt(1, 2).AddHours(9), "Dentist")
        Dim p = CellPoint(1, 2, 1)
        RightClick(p.X, p.Y)
        form.mnuAppointmentAppearance.PerformClick()
        Dim look = DirectCast(OpenEditor().propertyGrid.SelectedObject, Appearance)
        look.BackColor = Color.Red
        look.ForeColor = Color.White
        OpenEditor().Close()

        Using bitmap As New Bitmap(Calendar.Width, Calendar.Height)
            Calendar.DrawToBitmap(bitmap, New Rectangle(Point.Empty, Calendar.Size))
            ' White text on a red back leaves pixels with green and blue above 200, which the red
            ' back lacks; the scan covers 60 by 12 pixels around the activity line.
            Dim light = From x In Enumerable.Range(p.X - 5, 60) From y In Enumerable.Range(p.Y - 6, 12)
                        Let c = bitmap.GetPixel(x, y) Where c.G > 200 AndAlso c.B > 200
            Assert.NotEmpty(light)
        End Using
    End Sub

End Class
