' Tests a doughnut chart sample with an inner spending ring and an outer budget ring over one data
' set. FindChart walks the control tree depth first, in control order, and returns the first
' UltraDoughnutChart it meets, or Nothing when there is none. The test shows the form, pumps
' messages and checks both rings' bindings, labels and grouping of small slices.
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function FindChart(parent As Control) As UltraDoughnutChart
        For Each child As Control In parent.Controls
            Dim chart = TryCast(child, UltraDoughnutChart)
            ' A child that is not a chart is searched recursively, so the chart can sit at any
            ' depth.
            If chart Is Nothing Then chart = FindChart(child)
            If chart IsNot Nothing Then Return chart
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_BuildsSpendingAndBudgetRingsOverOneDataSet()
        Dim form As New SamplesForm()
        Try
            form.Show()
            ' Lets pending load work run before the series are read.
            Application.DoEvents()

            Dim chart = FindChart(form)
            Assert.NotNull(chart)
            Assert.Equal(2, chart.Series.Count)
            Dim inner = chart.Series(0)
            Dim outer = chart.Series(1)
            Assert.Equal("Spending", inner.ValueMemberPath)
            ' Only the outer ring is labelled, outside its slices.
            Assert.Equal(LabelsPosition.None, inner.LabelsPosition)
            Assert.Equal("Budget", outer.ValueMemberPath)
            Assert.Equal(LabelsPosition.OutsideEnd, outer.LabelsPosition)

            ' Both rings are bound to the same filled data set, none to Nothing.
            Dim data = Assert.IsType(Of FinancialDataCollection)(inner.DataSource)
            Assert.NotEmpty(data)
            Assert.Same(data, outer.DataSource)
            ' Slices under 15 are gathered into an Others slice, taking the threshold as a number.
            Assert.Equal(OthersCategoryType.Number, outer.OthersCategoryType)
            Assert.Equal(15.0, outer.OthersCategoryThreshold)
        Finally
            form.Close()
        End Try
    End Sub

End Class
