Imports Gradients
Imports Infragistics.Win
Imports Xunit

Public Class ActiveDayTests

    ' The grey pixels (the dark end of a white to dark grey gradient) the view shows, every second one counted.
    Private Shared Function GreyPixels(view As Control) As Integer
        Dim count = 0
        Using bitmap As New Bitmap(view.Width, view.Height)
            view.DrawToBitmap(bitmap, New Rectangle(Point.Empty, view.Size))
            For x = 0 To bitmap.Width - 1 Step 2
                For y = 0 To bitmap.Height - 1 Step 2
                    Dim c = bitmap.GetPixel(x, y)
                    If c.R = c.G AndAlso c.G = c.B AndAlso c.R >= 160 AndAlso c.R < 200 Then count += 1
                Next
            Next
        End Using
        Return count
    End Function

    <Fact>
    Public Sub ApplyingAnActiveDayGradient_DrawsItOnTheActiveDayInTheMonthViews()
        Dim form As New frmGradients()
        Try
            form.Show()
            ' Today is the calendar's active day, shown in both month views.
            Dim beforeSingle = GreyPixels(form.UltraMonthViewSingle1)
            Dim beforeMulti = GreyPixels(form.UltraMonthViewMulti1)
            form.cboAppearance.Text = "ActiveDayAppearance"
            form.cboBackGradientStyle.SelectedItem = GradientStyle.Horizontal
            form.cmdApply.PerformClick()
            Assert.True(GreyPixels(form.UltraMonthViewSingle1) > beforeSingle + 100)
            Assert.True(GreyPixels(form.UltraMonthViewMulti1) > beforeMulti + 10)
        Finally
            form.Close()
        End Try
    End Sub

End Class
