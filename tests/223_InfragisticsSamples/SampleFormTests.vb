' Tests for the chart sample form, each of which creates its own SampleForm, shows it and closes
' it in a Finally block. Find picks out a named control anywhere under the form, and FindChart
' walks the control tree to reach the data chart. The tests check the chart's data binding and its
' crossing axes, then drive the two crossing sliders and the reset-zoom button. FormatLabel reads
' the axis's private FormatLabel field by reflection and calls it, so the label text can be
' checked without drawing the chart.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Find(name, True) also searches nested containers. Single throws unless exactly one control
    ''' has the name, and DirectCast throws if that control is not a T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Searches depth first and returns the first UltraDataChart in control order, checking each
    ''' child before descending into it. It returns Nothing when the tree holds no chart.
    ''' </summary>
    Private Shared Function FindChart(parent As Control) As UltraDataChart
        For Each child As Control In parent.Controls
            Dim chart = TryCast(child, UltraDataChart)
            If chart Is Nothing Then chart = FindChart(child)
            If chart IsNot Nothing Then Return chart
        Next
        Return Nothing
    End Function

    ' The label text the axis's FormatLabel handler gives for the label info (the chart asks it when it draws the labels).
    Private Shared Function FormatLabel(axis As Axis, info As AxisLabelInfo) As String
        ' Reads the non-public instance field named FormatLabel, declared on Axis, from this axis,
        ' then calls it late bound with the info as its only argument.
        Dim handler = DirectCast(GetType(Axis).GetField("FormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(axis), [Delegate])
        Return CStr(handler.DynamicInvoke(info))
    End Function

    <Fact>
    Public Sub Load_ChartsTheVolumeOfAThousandStockPointsOnCrossingAxes()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Lets the queued window messages run before the chart is looked up.
            Application.DoEvents()
            Dim chart = FindChart(form)
            ' The casts rely on Axes(0) being the category X axis and Axes(1) the numeric Y axis,
            ' and they throw if the order differs.
            Dim xAxis = DirectCast(chart.Axes(0), CategoryXAxis)
            Dim yAxis = DirectCast(chart.Axes(1), NumericYAxis)
            Dim series = DirectCast(chart.Series(0), AreaSeries)
            Assert.Equal(1000, DirectCast(series.DataSource, ICollection).Count)
            Assert.Equal("Volume", series.ValueMemberPath)
            ' The crossing is mutual: each axis names the other as its CrossingAxis.
            Assert.Same(yAxis, xAxis.CrossingAxis)
            Assert.Same(xAxis, yAxis.CrossingAxis)
            ' The label text has two spaces before the number, and 5000 is the X axis's starting
            ' crossing value.
            Assert.Equal("X Axis Crossing Value:  5000", Find(Of UltraLabel)(form, "lblXAxis").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sliders_MoveTheCrossingOfEachAxis_AndTheirLabels()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            ' Setting the track bar's Value is enough, with no message pump, so the axis and its
            ' label change during the value change itself.
            Find(Of UltraTrackBar)(form, "utbXAxisCrossing").Value = 7000
            Assert.Equal(7000.0, DirectCast(chart.Axes(0), CategoryXAxis).CrossingValue)
            Assert.Equal("X Axis Crossing Value:  7000", Find(Of UltraLabel)(form, "lblXAxis").Text)
            Find(Of UltraTrackBar)(form, "utbYAxisCrossing").Value = 250
            Assert.Equal(250.0, DirectCast(chart.Axes(1), NumericYAxis).CrossingValue)
            Assert.Equal("Y Axis Crossing Value:  250", Find(Of UltraLabel)(form, "lblYAxis").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetZoomButton_ResetsTheChartsZoom()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            ' A horizontal window scale of 0.25 shows a quarter of the chart's width, and the
            ' button must bring it back to 1.0, the full width.
            chart.WindowScaleHorizontal = 0.25
            Find(Of UltraButton)(form, "btnRestZoom").PerformClick()
            Assert.Equal(1.0, chart.WindowScaleHorizontal)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AxisLabels_ShowTheDateOfAStockPoint_AndWholeNumbersOfTwoDigits()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            Dim point As New DataStockPoint() With {.Date = New DateTime(2015, 3, 7)}
            ' The expected text uses the same format string on the same date, so the culture's
            ' date separator is the same on both sides. Under a culture that uses "/" it reads
            ' 07/03/15.
            Assert.Equal(point.Date.ToString("dd/MM/yy"), FormatLabel(chart.Axes(0), New AxisLabelInfo() With {.Item = point}))
            ' 7.6 rounds to 8 and is padded to the two digits "08". 1234.4 rounds to 1234, which
            ' already has more than two digits, so no padding is added.
            Assert.Equal("08", FormatLabel(chart.Axes(1), New AxisLabelInfo() With {.Value = 7.6}))
            Assert.Equal("1234", FormatLabel(chart.Axes(1), New AxisLabelInfo() With {.Value = 1234.4}))
        Finally
            form.Close()
        End Try
    End Sub

End Class
