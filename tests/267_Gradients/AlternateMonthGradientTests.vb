Imports Gradients
Imports Infragistics.Win
Imports Xunit

Public Class AlternateMonthGradientTests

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

    ' An AlternateMonthDayAppearance gradient colours the days of every second month in the multi-month view too
    ' (where the view uses alternate months: that is off by default, as the library documents it).
    <Fact>
    Public Sub ApplyingAnAlternateMonthDayGradient_DrawsItInTheMultiMonthView()
        Dim form As New frmGradients()
        Try
            form.Show()
            form.UltraMonthViewMulti1.UseAlternateMonthAppearances = True
            Dim before = GreyPixels(form.UltraMonthViewMulti1)
            form.cboAppearance.Text = "AlternateMonthDayAppearance"
            form.cboBackGradientStyle.SelectedItem = GradientStyle.Vertical
            form.cmdApply.PerformClick()
            Assert.True(GreyPixels(form.UltraMonthViewMulti1) > before + 100)
        Finally
            form.Close()
        End Try
    End Sub

End Class
