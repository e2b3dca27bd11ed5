' Tests the Olympic medals sample through a subclass that exposes the form's protected charts,
' collections, timer and games index as read-only properties. Run shows the subclass, runs the
' check and stops the animation timer before closing. Ticks are driven by hand through the private
' tick handler. Each test therefore steps through the games one at a time and checks the bar
' chart's results, its title, each country's timeline history and the index.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SampleFormTests

    ' Opens the form's protected charts, collections and timer to the tests.
    Private Class OpenForm
        Inherits SampleForm

        Public ReadOnly Property Results As UltraDataChart
            Get
                Return ResultsChart
            End Get
        End Property

        Public ReadOnly Property Timeline As UltraDataChart
            Get
                Return TimelineChart
            End Get
        End Property

        Public ReadOnly Property AnimationTimer As System.Windows.Threading.DispatcherTimer
            Get
                Return Timer
            End Get
        End Property

        Public ReadOnly Property Id As Integer
            Get
                Return OlympicsId
            End Get
        End Property

        Public ReadOnly Property ResultsList As System.Collections.ObjectModel.ObservableCollection(Of Infragistics.Extension.Models.OlympicResult)
            Get
                Return OlympicsResults
            End Get
        End Property

        Public ReadOnly Property History As Dictionary(Of String, Infragistics.Extension.Models.OlympicsCollection)
            Get
                Return OlympicsHistory
            End Get
        End Property

        Public Sub Tick()
            ' The handler is looked up on SampleForm itself, because reflection on the derived
            ' type does not return a base class's private methods.
            GetType(SampleForm).GetMethod("Timer_Tick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Me, New Object() {Me, EventArgs.Empty})
        End Sub
    End Class

    Private Shared Sub Run(ByVal check As Action(Of OpenForm))
        Dim form As New OpenForm()
        Try
            form.Show()
            check(form)
        Finally
            ' The timer is stopped first so it cannot tick while or after the form closes.
            form.AnimationTimer.Stop()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_BindsABarChartAndATimelineToTheFiveCountries()
        Run(Sub(form)
                Assert.Equal(3, form.Results.Series.OfType(Of BarSeries)().Count())
                Assert.Same(form.ResultsList, form.Results.Series(0).DataSource)
                Assert.Equal(New String() {"USA", "Russia", "UK", "Germany", "France"}, form.ResultsList.Select(Function(r) r.CountryName))
                Assert.Equal(5, form.Timeline.Series.OfType(Of LineSeries)().Count())
                Assert.Equal("Medals by Country", form.Results.Title)
            End Sub)
    End Sub

    <Fact>
    Public Sub ToggleButton_StartsAndStopsTheTimer()
        Run(Sub(form)
                Dim button = DirectCast(form.Controls.Find("btnToggleAnimation", True).Single(), UltraButton)
                button.PerformClick()
                Assert.True(form.AnimationTimer.IsEnabled)
                button.PerformClick()
                Assert.False(form.AnimationTimer.IsEnabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Tick_ShowsTheNextGamesInBothCharts()
        Run(Sub(form)
                form.Tick()
                ' One tick moves to the 1996 games. The first country shows 44 golds, the title
                ' gains the year, and France's history holds one point.
                Assert.Equal(44, form.ResultsList(0).Gold)
                Assert.Equal(1996, form.ResultsList(0).Year)
                Assert.Equal("Medals by Country (1996)", form.Results.Title)
                Assert.Equal(1, form.History("France").Count)
                ' After the second tick the index is 2, and the last of the five countries shows
                ' the 2000 games.
                form.Tick()
                Assert.Equal(2000, form.ResultsList(4).Year)
                Assert.Equal(2, form.Id)
            End Sub)
    End Sub

    <Fact>
    Public Sub AfterTheLastGames_TheTimerStopsAndTheNextTickRewinds()
        Run(Sub(form)
                form.AnimationTimer.Start()
                ' Six ticks run from 1996 to 2016 in four-year steps. Each country then holds six
                ' points, and the timer has stopped itself.
                For i = 1 To 6
                    form.Tick()
                Next
                Assert.False(form.AnimationTimer.IsEnabled)
                Assert.Equal(6, form.History("USA").Count)
                Assert.Equal("Medals by Country (2016)", form.Results.Title)
                ' A seventh tick rewinds the index to 0 and empties the histories.
                form.Tick()
                Assert.Equal(0, form.Id)
                Assert.Equal(0, form.History("USA").Count)
                ' The bar chart keeps the last results until the next tick.
                Assert.Equal(2016, form.ResultsList(0).Year)
            End Sub)
    End Sub

End Class
