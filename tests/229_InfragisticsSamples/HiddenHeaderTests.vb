' Checks that the Summary group shows no header: its container starts exactly one GroupSpacing
' below March's container, which leaves no room for a header.
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class HiddenHeaderTests

    <Fact>
    Public Sub SummaryHeader_IsHidden_SoItsLabelFollowsMarchsGraph()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Assert.Equal(bar.Groups("March").Container.Bottom + bar.GroupSpacing, bar.Groups("Summary").Container.Top)
        Finally
            form.Close()
        End Try
    End Sub

End Class
