' Records every rectangle the month calendar invalidates while a grid row is activated. It then
' checks that the selected date range is exactly the row's start day and that the whole calendar
' client area was redrawn.
Imports DataBinding_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The month calendar follows the selected day that activating a grid row sets in code.
Public Class MonthCalendarTests

    <Fact>
    Public Sub ActivatingAnAppointmentRow_RedrawsTheMonthCalendarWithItsDaySelected()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim row As UltraGridRow = form.AppointmentGrid.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("Recurrence").Value Is DBNull.Value)
            ' Starting from Rectangle.Empty, each Union grows one bounding rectangle over every
            ' invalidated area.
            Dim redrawn As Rectangle = Rectangle.Empty
            AddHandler form.ultraMonthViewMulti1.Invalidated, Sub(s, e) redrawn = Rectangle.Union(redrawn, e.InvalidRect)
            form.AppointmentGrid.ActiveRow = row

            Dim day As Date = CDate(row.Cells("StartDateTime").Value).Date
            Assert.Contains(form.ultraCalendarInfo1.SelectedDateRanges, Function(r) r.StartDate = day AndAlso r.EndDate = day)
            Assert.Equal(form.ultraMonthViewMulti1.ClientRectangle, redrawn)
        Finally
            form.Close()
        End Try
    End Sub

End Class
