' Checks after load that the appointment grid's Subject and date columns are each at least as wide
' as their widest cell text, measured with TextRenderer in the grid's font.
Imports DataBinding_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class AutoResizeTests

    <Fact>
    Public Sub Load_SizesTheAppointmentColumnsToTheirTexts()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.AppointmentGrid
            ' Each column AutoSizeGridColumns sizes is as wide as its widest cell text ("Appointment 199", the dates).
            For Each key In New String() {"Subject", "StartDateTime", "EndDateTime"}
                Dim column = grid.DisplayLayout.Bands(0).Columns(key)
                Dim widest = grid.Rows.Cast(Of UltraGridRow)().Max(Function(r) TextRenderer.MeasureText(r.Cells(column).Text, grid.Font).Width)
                ' Greater-or-equal leaves room for any padding the grid adds around the text.
                Assert.True(column.Width >= widest, key & " is " & column.Width & " wide for " & widest)
            Next
        Finally
            form.Close()
        End Try
    End Sub
End Class
