' Checks that the funnel chart sample binds its five data items and that its invert button toggles
' the chart. Both tests show a new SampleForm, find controls through Find (which requires exactly
' one match of the given type), and close the form in Finally.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsTheFiveStagesByValueAndLabel()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            ' The data source is cast to the sample's TestData collection. The first item's label
            ' and the last item's value check both ends of the five stages.
            Dim data = DirectCast(chart.DataSource, TestData)
            Assert.Equal(5, data.Count)
            Assert.Equal("Impressions", data(0).Label)
            Assert.Equal(500.0, data(4).Value)
            Assert.Equal("Value", chart.ValueMemberPath)
            Assert.Equal("Label", chart.OuterLabelMemberPath)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InvertButton_FlipsTheFunnelEachClick()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            Dim button = Find(Of UltraButton)(form, "btnInvertFunnel")
            ' Two clicks must bring IsInverted back to False. This shows the button flips the
            ' state on each click rather than only setting it.
            button.PerformClick()
            Assert.True(chart.IsInverted)
            button.PerformClick()
            Assert.False(chart.IsInverted)
        Finally
            form.Close()
        End Try
    End Sub

End Class
