' Checks a sparkline bound to TestData and the inputs that set its display type and normal range.
' Each test shows a new form, looks controls up by name, sets one value in code and reads the
' sparkline, then closes the form in Finally.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsDataAndSwitchesFromColumnToLine()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim spark = Find(Of UltraSparkline)(form, "ultraSparkline1")
            Assert.IsType(Of TestData)(spark.DataSource)
            ' After load, the display type must already be Line.
            Assert.Equal(SparklineDisplayType.Line, spark.DisplayType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DisplayTypeCombo_SetsSparklineDisplayType()
        Dim form As New SampleForm()
        Try
            form.Show()
            Find(Of UltraComboEditor)(form, "ChartTypeCombo").Value = SparklineDisplayType.WinLoss
            Assert.Equal(SparklineDisplayType.WinLoss, Find(Of UltraSparkline)(form, "ultraSparkline1").DisplayType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RangeSliders_MoveTheirOwnLimit()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim spark = Find(Of UltraSparkline)(form, "ultraSparkline1")
            ' Moving the minimum slider to -2 leaves the maximum at its starting 4.
            Find(Of UltraTrackBar)(form, "sliderMinRange").Value = -2
            Assert.Equal(-2.0, spark.NormalRangeMinimum)
            Assert.Equal(4.0, spark.NormalRangeMaximum)
            ' Moving the maximum slider to 7 leaves the minimum at -2; each slider changes only
            ' its own limit.
            Find(Of UltraTrackBar)(form, "sliderMaxRange").Value = 7
            Assert.Equal(7.0, spark.NormalRangeMaximum)
            Assert.Equal(-2.0, spark.NormalRangeMinimum)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AdjustRangesCheckBox_HidesAndShowsTheBand_KeepingLimits()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim spark = Find(Of UltraSparkline)(form, "ultraSparkline1")
            Dim check = Find(Of UltraCheckEditor)(form, "chkAdjustRanges")
            ' Unchecking collapses the band, and checking again makes it visible.
            check.Checked = False
            Assert.Equal(Visibility.Collapsed, spark.NormalRangeVisibility)
            check.Checked = True
            Assert.Equal(Visibility.Visible, spark.NormalRangeVisibility)
            ' 1.0 is the starting minimum on this fresh form. Hiding and showing the band leaves
            ' it unchanged.
            Assert.Equal(1.0, spark.NormalRangeMinimum)
        Finally
            form.Close()
        End Try
    End Sub

End Class
