' The sparkline sample form has four sparklines, ultraSparkline1 to 4, shown as line, area, column
' and win-loss, and all share one data set. Run shows the form and hands each test the four in
' name order, so index 3 is the win-loss sparkline. The tests move the form's track bars, check
' box and button, then check which of the four receive each setting.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Sparklines(form As Form) As UltraSparkline()
        Return Enumerable.Range(1, 4).Select(Function(i) Find(Of UltraSparkline)(form, "ultraSparkline" & i)).ToArray()
    End Function

    Private Shared Sub Run(test As Action(Of SampleForm, UltraSparkline()))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form, Sparklines(form))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_GivesAllFourSparklinesOneDataSet()
        Run(Sub(form, lines)
                Assert.IsType(Of TestData)(lines(0).DataSource)
                ' Assert.Same checks that all four hold the very same data source object, not
                ' equal copies.
                Assert.All(lines, Sub(l) Assert.Same(lines(0).DataSource, l.DataSource))
                Assert.Equal(New SparklineDisplayType() {SparklineDisplayType.Line, SparklineDisplayType.Area, SparklineDisplayType.Column, SparklineDisplayType.WinLoss}, lines.Select(Function(l) l.DisplayType).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub LineThickness_ReachesAllFour()
        Run(Sub(form, lines)
                ' The integer track bar value 7 arrives at every sparkline as the double 7.0.
                Find(Of UltraTrackBar)(form, "utbLineThickness").Value = 7
                Assert.All(lines, Sub(l) Assert.Equal(7.0, l.LineThickness))
            End Sub)
    End Sub

    <Fact>
    Public Sub MarkerSize_ReachesTheFirstThree_NotTheWinLoss()
        Run(Sub(form, lines)
                Find(Of UltraTrackBar)(form, "utbMarkerSize").Value = 8
                Assert.All(lines.Take(3), Sub(l) Assert.Equal(8.0, l.MarkerSize))
                ' The win-loss sparkline keeps its marker size of 3 while the other three take 8.
                Assert.Equal(3.0, lines(3).MarkerSize)
            End Sub)
    End Sub

    <Fact>
    Public Sub NormalRangeCheckBox_ShowsAndHidesTheBandOnAllFour()
        Run(Sub(form, lines)
                Dim check = Find(Of UltraCheckEditor)(form, "chkNormalRange")
                check.Checked = True
                Assert.All(lines, Sub(l) Assert.Equal(Visibility.Visible, l.NormalRangeVisibility))
                check.Checked = False
                Assert.All(lines, Sub(l) Assert.Equal(Visibility.Collapsed, l.NormalRangeVisibility))
            End Sub)
    End Sub

    <Fact>
    Public Sub RangeSliders_SetTheBandsLimits()
        Run(Sub(form, lines)
                ' The minimum slider accepts negative values, so -2 and 9 become the band's lower
                ' and upper limits as doubles.
                Find(Of UltraTrackBar)(form, "utbMinRange").Value = -2
                Find(Of UltraTrackBar)(form, "utbMaxRange").Value = 9
                Assert.All(lines, Sub(l) Assert.Equal(-2.0, l.NormalRangeMinimum))
                Assert.All(lines, Sub(l) Assert.Equal(9.0, l.NormalRangeMaximum))
            End Sub)
    End Sub

    <Fact>
    Public Sub ToggleMarkers_SwitchesTheFirstThreeTogether_FromTheFirstsState()
        Run(Sub(form, lines)
                Dim button = Find(Of UltraButton)(form, "btnToggleMarkers")
                ' The first sparkline's state decides the toggle. Collapsing its markers first
                ' makes the next click show markers on all three, and the second click hides them.
                ' The win-loss markers stay Visible throughout.
                lines(0).MarkerVisibility = Visibility.Collapsed
                button.PerformClick()
                Assert.All(lines.Take(3), Sub(l) Assert.Equal(Visibility.Visible, l.MarkerVisibility))
                button.PerformClick()
                Assert.All(lines.Take(3), Sub(l) Assert.Equal(Visibility.Collapsed, l.MarkerVisibility))
                Assert.Equal(Visibility.Visible, lines(3).MarkerVisibility)
            End Sub)
    End Sub

End Class
