Imports Gradients
Imports Infragistics.Win
Imports Xunit

Public Class AlternateMonthTests

    ' The month view gives the alternate month look to the months either side of the current one, never to the current month.
    <Fact>
    Public Sub AlternateMonthDayAppearance_ColoursTheMonthsBesideTheCurrentOne()
        Dim form As New frmGradients()
        Try
            form.Show()
            form.cboAppearance.Text = "AlternateMonthDayAppearance"
            form.cboBackGradientStyle.SelectedItem = GradientStyle.None
            form.cmdApply.PerformClick()
            Dim view = form.UltraMonthViewSingle1
            Dim current = 0, other = 0
            Using bitmap As New Bitmap(view.Width, view.Height)
                view.DrawToBitmap(bitmap, New Rectangle(Point.Empty, view.Size))
                ' White (the applied back colour) points below each day's date line.
                For x = 0 To view.Width - 1 Step 6
                    For y = 24 To view.Height - 1 Step 6
                        Dim day = view.GetDayFromPoint(x, y)
                        If day Is Nothing OrElse Not day.Date.Equals(view.GetDayFromPoint(x, y - 20)?.Date) OrElse bitmap.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then Continue For
                        If day.Date.Month = Date.Today.Month Then current += 1 Else other += 1
                    Next
                Next
            End Using
            Assert.Equal(0, current)
            Assert.True(other > 0)
        Finally
            form.Close()
        End Try
    End Sub

End Class
