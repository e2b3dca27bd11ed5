' Opens the pie chart sample and checks the spending data binding, the legend placement and the
' slices exploded at load. It also checks how each slider's value maps onto the chart and how a
' slice click changes the exploded list. The chart is located by a recursive search, and the slice
' click is simulated by invoking the chart's protected OnSliceClick.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Searches depth first, testing each child before descending into it, and returns the first
    ''' pie chart found. Nothing comes back if no chart exists, so later member access would throw.
    ''' </summary>
    Private Shared Function FindChart(parent As Control) As UltraPieChart
        For Each child As Control In parent.Controls
            Dim chart = TryCast(child, UltraPieChart)
            If chart Is Nothing Then chart = FindChart(child)
            If chart IsNot Nothing Then Return chart
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_BindsSpendingData_WithFirstThreeSlicesExploded()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            Assert.IsType(Of FinancialDataCollection)(chart.DataSource)
            Assert.Equal("Spending", chart.ValueMemberPath)
            Assert.Equal(New Integer() {0, 1, 2}, chart.ExplodedSlices.ToArray())
            Assert.IsType(Of UltraItemLegend)(chart.Legend)
            ' The legend control is placed as the first child of pnlLegend.
            Assert.Same(chart.Legend, Find(Of Panel)(form, "pnlLegend").Controls(0))
            Assert.Equal("Radius Factor", Find(Of Control)(form, "lblRadiusFactor").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sliders_SetRadiusFactorStartAngleAndExplodedRadius()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            Find(Of UltraTrackBar)(form, "utbRadiusFactor").Value = 50
            ' The radius slider value is divided by 100, so 50 becomes 0.5, compared to five
            ' decimal places.
            Assert.Equal(0.5, chart.RadiusFactor, 5)
            Find(Of UltraTrackBar)(form, "utbStartAngle").Value = -90
            ' The start angle takes the slider value unchanged.
            Assert.Equal(-90.0, chart.StartAngle)
            Find(Of UltraTrackBar)(form, "utbExplodedRadius").Value = 7
            ' The exploded radius slider value is divided by 10, so 7 becomes 0.7.
            Assert.Equal(0.7, chart.ExplodedRadius, 5)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SliceClick_TogglesOnlyTheClickedSlice()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            Dim click = GetType(UltraPieChart).GetMethod("OnSliceClick", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' Slice 1, flagged True, leaves the exploded list and slice 4, flagged False, joins
            ' it, taking {0, 1, 2} to {0, 2, 4}.
            click.Invoke(chart, New Object() {New SliceClickEventArgs(1, True)})
            click.Invoke(chart, New Object() {New SliceClickEventArgs(4, False)})
            Assert.Equal(New Integer() {0, 2, 4}, chart.ExplodedSlices.ToArray())
        Finally
            form.Close()
        End Try
    End Sub

End Class
