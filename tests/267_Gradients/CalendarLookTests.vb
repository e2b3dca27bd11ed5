' Drives the form's appearance and gradient combos, clicks Apply, then draws the multi-month view
' into a bitmap and compares pixel brightness near its top, where the month header is painted.
Imports Gradients
Imports Infragistics.Win
Imports Xunit

Public Class CalendarLookTests

    <Fact>
    Public Sub ApplyingAMonthHeaderGradient_DrawsItOnTheMonthHeaders()
        Dim form As New frmGradients()
        Try
            form.Show()
            form.cboAppearance.Text = "MonthHeaderAppearance"
            form.cboBackGradientStyle.SelectedItem = GradientStyle.Horizontal
            form.cmdApply.PerformClick()

            Dim view = form.UltraMonthViewMulti1
            Using bitmap As New Bitmap(view.Width, view.Height)
                view.DrawToBitmap(bitmap, New Rectangle(Point.Empty, view.Size))
                ' White on the left blends to dark grey on the right of the first month's header.
                Assert.True(bitmap.GetPixel(1, 2).GetBrightness() > 0.95)
                ' GetBrightness runs from 0 to 1, so one sample above 0.95 and another below 0.8
                ' in the same row shows the colour changes across the header.
                Assert.True(bitmap.GetPixel(view.Width - 3, 2).GetBrightness() < 0.8)
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
