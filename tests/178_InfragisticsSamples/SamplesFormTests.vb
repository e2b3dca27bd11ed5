' Tests the pie chart sample through a subclass that exposes its protected chart. Run shows the
' form and closes it in Finally. Find requires exactly one control of the given name anywhere in
' the form. The tests set track bars and combo values, then read the chart's matching properties
' or the visibility of the leader-line controls.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ' Opens the form's protected pie chart to the tests.
    Private Class OpenForm
        Inherits SamplesForm

        Public ReadOnly Property Chart As UltraPieChart
            Get
                Return PieChart
            End Get
        End Property
    End Class

    Private Shared Sub Run(ByVal check As Action(Of OpenForm))
        Dim form As New OpenForm()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
        End Try
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsThePieChartWithOutsideLabelsAndALegend()
        Run(Sub(form)
                Assert.IsType(Of Infragistics.Extension.Models.FinancialDataCollection)(form.Chart.DataSource)
                Assert.Equal("Spending", form.Chart.ValueMemberPath)
                Assert.Equal(LabelsPosition.OutsideEnd, form.Chart.LabelsPosition)
                Assert.Equal(LeaderLineType.Straight, form.Chart.LeaderLineType)
                ' The chart's legend must be the only control placed in the legend panel.
                Assert.Same(form.Chart.Legend, Find(Of Panel)(form, "pnlLegend").Controls.Cast(Of Control)().Single())
                Assert.Equal("Label Extent", Find(Of UltraLabel)(form, "lblLabelExtent").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrackBars_SetTheLabelExtentAndTheLeaderLineMargin()
        Run(Sub(form)
                Find(Of UltraTrackBar)(form, "utbLabelExtent").Value = 75
                Find(Of UltraTrackBar)(form, "utbLeaderLineMargin").Value = 12
                ' The track bars' integer values arrive on the chart as doubles: 75 as 75.0 and 12
                ' as 12.0.
                Assert.Equal(75.0, form.Chart.LabelExtent)
                Assert.Equal(12.0, form.Chart.LeaderLineMargin)
            End Sub)
    End Sub

    <Fact>
    Public Sub LabelsPosition_InsideHidesTheLeaderLineControls()
        Run(Sub(form)
                Dim position = Find(Of UltraComboEditor)(form, "cboLabelsPosition")
                ' Inside labels draw no leader lines, so the line-type combo and margin track bar
                ' are expected to hide. Switching back outside shows the leader-line label again.
                position.Value = LabelsPosition.InsideEnd
                Assert.Equal(LabelsPosition.InsideEnd, form.Chart.LabelsPosition)
                Assert.False(Find(Of UltraComboEditor)(form, "cboLeaderLineType").Visible)
                Assert.False(Find(Of UltraTrackBar)(form, "utbLeaderLineMargin").Visible)
                position.Value = LabelsPosition.OutsideEnd
                Assert.True(Find(Of UltraLabel)(form, "lblLeaderLineType").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub LeaderLineType_SetsTheChart()
        Run(Sub(form)
                Find(Of UltraComboEditor)(form, "cboLeaderLineType").Value = LeaderLineType.Arc
                Assert.Equal(LeaderLineType.Arc, form.Chart.LeaderLineType)
            End Sub)
    End Sub

End Class
