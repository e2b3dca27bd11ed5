Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class RightToLeftTests

    ' The leftmost and rightmost columns of a control's picture that hold a dark (text or glyph) pixel.
    Private Shared Function DarkSpan(control As Control) As Integer()
        Using image As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(image, New Rectangle(Point.Empty, control.Size))
            Dim first = -1, last = -1
            For x = 0 To image.Width - 1
                For y = 0 To image.Height - 1
                    If image.GetPixel(x, y).GetBrightness() < 0.3F Then
                        If first < 0 Then first = x
                        last = x
                        Exit For
                    End If
                Next
            Next
            Return New Integer() {first, last}
        End Using
    End Function

    <Fact>
    Public Sub DirectionYes_PutsTheCheckBoxAndTheOptionAtTheRight()
        Dim form As New Global.RightToLeftDemo.RightToLeftDemo()
        Try
            form.Show()
            Application.DoEvents()
            Dim check = DirectCast(form.Controls.Find("ultraCheckEditor1", True).Single(), UltraCheckEditor)
            Dim options = DirectCast(form.Controls.Find("ultraOptionSet1", True).Single(), UltraOptionSet)
            Dim checkBefore = DarkSpan(check), optionsBefore = DarkSpan(options)
            DirectCast(form.Controls.Find("osRtl", True).Single(), UltraOptionSet).CheckedIndex = 0
            ' The text moves over to the right, before the box or glyph that now stands at the right edge.
            Assert.InRange(DarkSpan(check)(0), checkBefore(0) + 10, check.Width)
            Assert.InRange(DarkSpan(options)(0), optionsBefore(0) + 10, options.Width)
        Finally
            form.Close()
        End Try
    End Sub

End Class
