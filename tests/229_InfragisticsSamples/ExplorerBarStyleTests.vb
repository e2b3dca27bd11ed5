' Checks the explorer bar layout on the sample form. Both tests show the form, find the bar by
' name and read group containers. The first test checks that the three month graphs are visible,
' 50 pixels high and stacked with more than the group spacing between them. The second shrinks the
' form and wheels the bar down until the Summary group's bottom sits on the bar's client bottom.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class ExplorerBarStyleTests

    <Fact>
    Public Sub Open_ShowsTheThreeBulletGraphsOneBelowAnother()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' DoEvents runs pending layout and paint messages, so container bounds are settled
            ' before they are read.
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Dim months = {"January", "February", "March"}.Select(Function(key) bar.Groups(key).Container).ToArray()
            Assert.All(months, Sub(month) Assert.True(month.Visible AndAlso month.Height = 50))
            Assert.True(months(1).Top > months(0).Bottom + bar.GroupSpacing AndAlso months(2).Top > months(1).Bottom + bar.GroupSpacing)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ALowBar_ScrollsDownToTheSummary()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Taking 350 pixels off the form leaves the bar too short for all groups, which the
            ' next assertion confirms.
            form.Height -= 350
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Dim summary = bar.Groups("Summary").Container
            Assert.True(summary.Bottom > bar.ClientSize.Height)
            ' Ten downward notches of -120 each scroll at least as far as the end, so the bar must
            ' stop with Summary's bottom exactly on the client height.
            For i = 1 To 10
                GetType(Control).GetMethod("OnMouseWheel", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New MouseEventArgs(MouseButtons.None, 0, 10, 10, -120)})
            Next
            Assert.Equal(bar.ClientSize.Height, summary.Bottom)
        Finally
            form.Close()
        End Try
    End Sub

End Class
