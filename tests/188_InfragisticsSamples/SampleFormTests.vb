' Checks the bullet graph sample's scale label text by listening to FormatLabel during a forced
' repaint, and checks the sample's title label.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SampleFormTests

    <Fact>
    Public Sub Load_GivesEachScaleLabelAKSuffix()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim graph = DirectCast(form.Controls.Find("ultraBulletGraph1", True).Single(), UltraBulletGraph)
            Dim labels As New List(Of String)
            ' Added after the form's own handler, so it reads the text that handler gave.
            AddHandler graph.FormatLabel, Sub(s, e) labels.Add(e.Label)
            ' Refresh repaints at once, so every label, from 0K to 25K in steps of 5, is collected
            ' before the assertion.
            graph.Refresh()

            Assert.Equal(New String() {"0K", "5K", "10K", "15K", "20K", "25K"}, labels)
            Assert.Equal("Revenue (in thousands)", form.Controls.Find("lblSampleName", True).Single().Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
