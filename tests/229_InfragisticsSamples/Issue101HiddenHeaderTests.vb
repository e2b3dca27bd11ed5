Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class Issue101HiddenHeaderTests

    <Fact>
    Public Sub SummaryHeader_IsHidden_SoTheLastHeaderIsMarch()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            ' A click on the bar's bottom line, where the last header shows.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New MouseEventArgs(MouseButtons.Left, 1, 10, bar.ClientSize.Height - 3, 0)})
            Assert.Equal("March", bar.SelectedGroup.Key)
        Finally
            form.Close()
        End Try
    End Sub

End Class
