' Tests the sparkline sample's controls. Load binds ten TestData points and starts with a line
' display and a cubic trend line. The two combos and the track bar then set the display type, the
' trend line type and the trend line period.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Single throws unless exactly one control anywhere in the form has the name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsTenPoints_AndSelectsLineAndCubicFit()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim spark = Find(Of UltraSparkline)(form, "UltraSparkline1")
            Assert.Equal(10, DirectCast(spark.DataSource, TestData).Count)
            Assert.Equal(SparklineDisplayType.Line, spark.DisplayType)
            Assert.Equal(TrendLineType.CubicFit, spark.TrendLineType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Combos_SetDisplayTypeAndTrendLineType()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim spark = Find(Of UltraSparkline)(form, "UltraSparkline1")
            ' The combos are set through Value, not text, and each enum value is expected to reach
            ' the sparkline's matching property unchanged.
            Find(Of UltraComboEditor)(form, "cboChartTypes").Value = SparklineDisplayType.Column
            Assert.Equal(SparklineDisplayType.Column, spark.DisplayType)
            Find(Of UltraComboEditor)(form, "cboTrendlineTypes").Value = TrendLineType.LinearFit
            Assert.Equal(TrendLineType.LinearFit, spark.TrendLineType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PeriodSlider_SetsTrendLinePeriod()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' The track bar's value of 3 must become the sparkline's trend line period unchanged.
            Find(Of UltraTrackBar)(form, "tbTrendlinePeriod").Value = 3
            Assert.Equal(3, Find(Of UltraSparkline)(form, "UltraSparkline1").TrendLinePeriod)
        Finally
            form.Close()
        End Try
    End Sub

End Class
