' Checks that picking the segmented style in the form's style combo reaches the horizontal
' progress bar and that the bar then paints as blocks. The bar is rendered off screen with
' DrawToBitmap, and one pixel row is compared with the system highlight colour.
Imports UltraProgressBar_VB
Imports Infragistics.Win.UltraWinProgressBar
Imports Xunit

Public Class ProgressStyleTests

    <Fact>
    Public Sub StyleCombo_OffersSegmented_AndTheBarIsDrawnInBlocks()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            form.trackBarValue.Value = 50
            form.comboBoxStyle.SelectedItem = ProgressBarStyle.Segmented
            Assert.Equal(ProgressBarStyle.Segmented, form.ultraProgressBarHorizontal.Style)
            Dim bar = form.ultraProgressBarHorizontal
            Using image As New Bitmap(bar.Width, bar.Height)
                bar.DrawToBitmap(image, New Rectangle(Point.Empty, bar.Size))
                Dim fill = SystemColors.Highlight.ToArgb()
                ' Samples row y = 3 from x = 2 across a third of the width, so a 300-pixel bar is
                ' read at x 2 to 101, and marks each pixel that exactly equals the highlight
                ' colour.
                Dim row = Enumerable.Range(2, bar.Width \ 3).Select(Function(x) image.GetPixel(x, 3).ToArgb() = fill).ToArray()
                ' Filled blocks with unfilled gaps between them.
                Assert.True(row.Where(Function(f) f).Count() > row.Length \ 2)
                Assert.Contains(False, row)
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
