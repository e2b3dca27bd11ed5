' Checks that the sample form takes its texts from resources: the month groups, the title label
' and the start of the summary label must hold the expected English strings once the form is
' shown.
Imports Infragistics.Samples
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

Public Class SampleFormTests

    <Fact>
    Public Sub Open_NamesTheMonthGroupsAndTheTitleFromTheResources()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim bar = DirectCast(form.Controls.Find("ultraExplorerBar1", True).Single(), UltraExplorerBar)
            Assert.Equal("January", bar.Groups("January").Text)
            Assert.Equal("March", bar.Groups("March").Text)
            Assert.Equal("Quarterly Sales", form.Controls.Find("lblSampleTitle", True).Single().Text)
            Assert.StartsWith("Sales of the first quarter", form.Controls.Find("lblSummary", True).Single().Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
