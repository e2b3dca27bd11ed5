' Tests show SampleForm and check that its combos, track bar and replay button set the category
' chart's type, transition mode, speed and duration. Each test finds controls by name with a deep
' search and closes the form in Finally.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsTheEnergyUse_AndStartsAsALineComingInOnItsOwn()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' The chart is bound to an EnergyUse instance and starts as a line chart with
            ' automatic transitions.
            Assert.IsType(Of EnergyUse)(chart.DataSource)
            Assert.Equal(CategoryChartType.Line, chart.ChartType)
            Assert.Equal(CategoryTransitionInMode.Auto, chart.TransitionInMode)
            Assert.Equal(TransitionInSpeedType.Auto, chart.TransitionInSpeedType)
            ' The chart type combo lists one item per value of the CategoryChartType enum.
            Assert.Equal([Enum].GetValues(GetType(CategoryChartType)).Length, Find(Of UltraComboEditor)(form, "cboChartType").Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheThreeCombos_SetTheChartTypeTransitionAndSpeed()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            ' Setting each combo's Value must reach the chart through the form's handlers.
            Find(Of UltraComboEditor)(form, "cboChartType").Value = CategoryChartType.Column
            Find(Of UltraComboEditor)(form, "cboTransitionType").Value = CategoryTransitionInMode.SweepFromLeft
            Find(Of UltraComboEditor)(form, "cboTransitionSpeedType").Value = TransitionInSpeedType.Random
            Assert.Equal(CategoryChartType.Column, chart.ChartType)
            Assert.Equal(CategoryTransitionInMode.SweepFromLeft, chart.TransitionInMode)
            Assert.Equal(TransitionInSpeedType.Random, chart.TransitionInSpeedType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DurationSlider_SetsTheTransitionInSeconds()
        Dim form As New SampleForm()
        Try
            form.Show()
            Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 4
            ' The track bar counts seconds and the chart takes milliseconds, so 4 becomes 4 * 1000
            ' = 4000.
            Assert.Equal(4000, Find(Of UltraCategoryChart)(form, "UltraCategoryChart1").TransitionInDuration)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Replay_SetsTheChartTypeAgain_FromTheFirstTypeAndFromALaterOne()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraCategoryChart)(form, "UltraCategoryChart1")
            Dim combo = Find(Of UltraComboEditor)(form, "cboChartType")
            Dim seen As New List(Of CategoryChartType)
            ' Records the chart type at each selection change, so the order of types a replay
            ' passes through can be checked.
            AddHandler combo.SelectionChanged, Sub() seen.Add(chart.ChartType)

            combo.SelectedIndex = 0
            seen.Clear()
            ' A replay should cause two selection changes: first Area, then the chosen type again.
            ' From the first entry, that gives Area and then Line.
            Find(Of UltraButton)(form, "btnReplayTransition").PerformClick()
            Assert.Equal({CategoryChartType.Area, CategoryChartType.Line}, seen.ToArray())

            combo.SelectedIndex = 2
            seen.Clear()
            Find(Of UltraButton)(form, "btnReplayTransition").PerformClick()
            ' From a later entry the chart also passes through Area first, then returns to the
            ' chosen type, here Column.
            Assert.Equal({CategoryChartType.Area, CategoryChartType.Column}, seen.ToArray())
        Finally
            form.Close()
        End Try
    End Sub

End Class
