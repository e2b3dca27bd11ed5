Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

' The boxes' and, grouped by row, the rows' 20/40/60/80 % tints are drawn.
Public Class TintTests

    Private Shared Function Drawn(control As Control) As Color
        Using bitmap As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(bitmap, New Rectangle(Point.Empty, control.Size))
            Return bitmap.GetPixel(control.Width - 4, control.Height - 4)
        End Using
    End Function

    <Fact>
    Public Sub BoxesAndRows_ShowTheirTints()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim boxA = DirectCast(form.Controls.Find("ultraGroupBoxA", True).Single(), UltraGroupBox)
            Dim boxC = DirectCast(form.Controls.Find("ultraGroupBoxC", True).Single(), UltraGroupBox)
            ' The tint (0, 153, 204) takes the red out of the box's colour: more at 60 % than at 20 %.
            Assert.True(Drawn(boxC).R < Drawn(boxA).R - 20)
            DirectCast(form.Controls.Find("chkGroupManager", True).Single(), UltraCheckEditor).Checked = True
            Application.DoEvents()
            Dim a1 = DirectCast(form.Controls.Find("ultraRadioButtonA1", True).Single(), UltraRadioButton)
            Dim a4 = DirectCast(form.Controls.Find("ultraRadioButtonA4", True).Single(), UltraRadioButton)
            Assert.True(Drawn(a4).R < Drawn(a1).R - 20)
            ' Grouped by row, the boxes go back to their plain colour.
            Assert.Equal(form.BackColor.ToArgb(), boxC.BackColor.ToArgb())
        Finally
            form.Close()
        End Try
    End Sub

End Class
