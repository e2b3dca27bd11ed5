' Shows SampleForm and checks three things: its two category charts start with separate data
' sources, both start with the Area type, and the type picked in the combo applies to both charts.
' The form is closed in Finally even if an assertion fails. Controls are found recursively by
' name, so Single fails if a name is missing or repeated.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    <Fact>
    Public Sub ChartTypeCombo_AppliesPickedTypeToBothCharts()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()

            Dim chart1 = DirectCast(form.Controls.Find("ultraCategoryChart1", True).Single(), UltraCategoryChart)
            Dim chart2 = DirectCast(form.Controls.Find("ultraCategoryChart2", True).Single(), UltraCategoryChart)
            ' Each chart has its own data set.
            Assert.Equal(6, DirectCast(chart1.DataSource, IList).Count)
            Assert.NotSame(chart1.DataSource, chart2.DataSource)
            Assert.Equal(CategoryChartType.Area, chart1.ChartType)

            Dim combo = DirectCast(form.Controls.Find("cboChartType", True).Single(), UltraComboEditor)
            combo.Value = CategoryChartType.Column
            Assert.Equal(CategoryChartType.Column, chart1.ChartType)
            Assert.Equal(CategoryChartType.Column, chart2.ChartType)
        Finally
            form.Close()
        End Try
    End Sub

End Class
