' Animates Olympic medal counts for a fixed list of countries, one Games at a time. On load it
' seeds a results collection and per-country history collections, builds a bar chart bound to the
' results and a line chart bound to the histories, then creates the timer. Each timer tick copies
' one Games' medals into both collections, and the charts redraw from those bound collections. A
' button starts and stops the timer, which exists only after the load handler has called
' InitializeForm.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension.Models
Imports System.Collections.ObjectModel
Imports Infragistics.Extension
Partial Public Class SampleForm

    ' The result charts for the data visualization sample.
    Protected ResultsChart As UltraDataChart
    Protected TimelineChart As UltraDataChart
    Protected Countries As List(Of String)
    Protected OlympicsData As Infragistics.Extension.Models.OlympicsData
    ''' <summary>
    ''' Holds one entry per country, in the same order as Countries, because ticks replace entries
    ''' by position rather than by name.
    ''' </summary>
    Protected OlympicsResults As ObservableCollection(Of Infragistics.Extension.Models.OlympicResult)
    ''' <summary>
    ''' Keyed by country name; each collection gains one result per tick and is the data source of
    ''' that country's line series.
    ''' </summary>
    Protected OlympicsHistory As Dictionary(Of String, Infragistics.Extension.Models.OlympicsCollection)
    ' The current olympics ID for the timer.
    Protected OlympicsId As Int32 = 0
    ' The animation interval for the animations.
    Protected AnimationInterval As Int32 = 500
    ' The timer that drives the animation.
    Protected Timer As System.Windows.Threading.DispatcherTimer

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SampleForm"/> class.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Data and charts are built on Load, after InitializeComponent has created the designer
        ' panels they are added to.
        AddHandler Me.Load, AddressOf OnFormLoaded
    End Sub

    Private Sub OnFormLoaded(sender As Object, e As EventArgs)
        ' The theme is applied only when the resource stream is found, and the Using block
        ' disposes the stream once StyleManager.Load has read it.
        Using resourceStream As IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            If (resourceStream IsNot Nothing) Then
                Infragistics.Win.AppStyling.StyleManager.Load(resourceStream)
            End If
        End Using

        ' Load in the country and olympics data.
        Countries = New List(Of String) From {My.Resources.lblCountryUS,
                                              My.Resources.lblCountryRus,
                                              My.Resources.lblCountryUK,
                                              My.Resources.lblCountryGer,
                                              My.Resources.lblCountryFr}

        ' These collections must exist before CreateBarChart and CreateTimelineChart run, since
        ' both bind axes and series to these exact instances.
        OlympicsData = New Infragistics.Extension.Models.OlympicsData(True)
        OlympicsHistory = New Dictionary(Of String, Infragistics.Extension.Models.OlympicsCollection)
        OlympicsResults = New ObservableCollection(Of Infragistics.Extension.Models.OlympicResult)

        ' Each country gets an empty history and a placeholder result that carries only its name,
        ' so the bar chart lists every country before the first tick; a duplicate name would make
        ' Dictionary.Add throw.
        For Each item As String In Countries
            OlympicsHistory.Add(item, New Infragistics.Extension.Models.OlympicsCollection)
            OlympicsResults.Add(New Infragistics.Extension.Models.OlympicResult With {.CountryName = item})
        Next

        ' Create the charts.
        Me.ResultsChart = CreateBarChart()
        Me.TimelineChart = CreateTimelineChart()

        ' Add them to panel.
        Dim layoutPanel = New TableLayoutPanel With {
            .Dock = DockStyle.Fill,
            .AutoSizeMode = AutoSizeMode.GrowAndShrink,
            .GrowStyle = TableLayoutPanelGrowStyle.AddRows}

        layoutPanel.Controls.Add(Me.ResultsChart, 0, 1)
        layoutPanel.Controls.Add(Me.TimelineChart, 0, 2)

        Me.PanelCenter.ClientArea.Controls.Add(layoutPanel)


        ' Runs last, so the timer and the button handler exist only once the data and charts are
        ' in place.
        InitializeForm()
    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnToggleAnimation control.
    ''' </summary>
    Private Sub btnToggleAnimation_Click(sender As Object, e As EventArgs)
        ' Restarting resumes from the current OlympicsId; if the previous run had finished, the
        ' next tick resets instead of drawing.
        If Me.Timer.IsEnabled Then
            Me.Timer.Stop()
        Else
            Me.Timer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Handles the Tick event of the Timer control.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs)
        ' With three Games, ticks one to three add Games 0, 1 and 2 and leave OlympicsId at 3. The
        ' timer then stops, and the first tick after a restart only clears the histories and
        ' resets to 0.
        If OlympicsId >= OlympicsData.Olympics.Count Then
            OlympicsId = 0

            For Each item In OlympicsHistory.Values
                item.Clear()
            Next
        Else
            ' The title shows the year of the last country's medal entry for this Games.
            Dim year As Int32 = 0
            Dim idx As Int32 = 0

            For Each country As String In Countries
                Dim medal As Infragistics.Extension.Models.OlympicResult = OlympicsData.Countries(country).Medals(OlympicsId)
                year = medal.Year
                OlympicsHistory(country).Add(medal)
                ' Assigning by index raises a replace notification, so the bar chart updates that
                ' country's bars in place.
                OlympicsResults(idx) = medal
                idx += 1
            Next

            Me.ResultsChart.Title = My.Resources.BarChartTitle & " (" & year & ")"

            OlympicsId += 1
        End If

        ' Stopping here means the reset branch above runs only when the user starts the animation
        ' again.
        If OlympicsId >= OlympicsData.Olympics.Count Then
            Me.Timer.Stop()
        End If
    End Sub

    Public Sub InitializeForm()
        ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.SampleTitle

        Me.btnToggleAnimation.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        AddHandler Me.btnToggleAnimation.Click, AddressOf Me.btnToggleAnimation_Click

        ' Create the timer.
        Me.Timer = New System.Windows.Threading.DispatcherTimer()
        ' The interval matches each series' TransitionDuration, so one change finishes animating
        ' as the next tick arrives.
        Me.Timer.Interval = TimeSpan.FromMilliseconds(AnimationInterval)
        AddHandler Me.Timer.Tick, AddressOf Me.Timer_Tick
    End Sub

    ''' <summary>
    ''' Creates the bar chart.
    ''' </summary>
    Public Function CreateBarChart() As UltraDataChart
        Dim chart As UltraDataChart

        chart = New UltraDataChart() With {.Width = 200, .Height = 200, .Dock = DockStyle.Fill}
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        chart.Title = My.Resources.BarChartTitle

        Dim yAxis As CategoryYAxis
        Dim xAxis As NumericXAxis

        yAxis = New CategoryYAxis()
        ' Categories are labeled from each result's CountryName and follow the order of
        ' OlympicsResults.
        yAxis.Label = "CountryName"
        yAxis.Gap = 0.5
        yAxis.LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right
        yAxis.DataSource = OlympicsResults

        xAxis = New NumericXAxis()
        xAxis.MinimumValue = 0.0
        ' The range is fixed at 0 to 100, so it does not rescale as medal counts change between
        ' ticks.
        xAxis.MaximumValue = 100.0
        xAxis.LabelExtent = 20.0

        ' One bar series per medal type reads that property through ValueMemberPath; sharing both
        ' axes places the three bars side by side within each country's category.
        For Each item In New List(Of String) From {"Gold", "Silver", "Bronze"}
            Dim bar = New BarSeries()
            bar.DataSource = OlympicsResults
            bar.ValueMemberPath = item
            bar.Thickness = 1.5
            bar.XAxis = xAxis
            bar.YAxis = yAxis
            bar.TransitionDuration = AnimationInterval
            ' Disabling transition-in stops the series from animating up from zero when first
            ' shown, while data changes still animate over TransitionDuration.
            bar.IsTransitionInEnabled = False
            bar.TransitionInDuration = 0
            bar.TransitionInMode = CategoryTransitionInMode.FromZero
            bar.MarkerType = MarkerType.None
            bar.IsHighlightingEnabled = True
            chart.Series.Add(bar)
        Next

        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)

        Return chart
    End Function

    ''' <summary>
    ''' Creates the timeline chart.
    ''' </summary>
    Public Function CreateTimelineChart() As UltraDataChart
        Dim chart As UltraDataChart

        chart = New UltraDataChart() With {.Width = 400, .Height = 200, .Dock = DockStyle.Fill}
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        chart.Title = My.Resources.TimelineChartTitle

        Dim xAxis As CategoryXAxis
        Dim yAxis As NumericYAxis
        Dim yAxis2 As NumericYAxis

        xAxis = New CategoryXAxis()
        xAxis.Label = "Key"
        ' Every Games is a category from the start, labeled by Key, so each line grows left to
        ' right as its history collection fills.
        xAxis.DataSource = OlympicsData.Olympics
        xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom

        yAxis = New NumericYAxis()
        yAxis.MinimumValue = 0.0
        yAxis.MaximumValue = 100.0

        yAxis2 = New NumericYAxis()
        yAxis2.LabelExtent = 20.0
        yAxis2.LabelLocation = AxisLabelsLocation.OutsideRight

        ' One line series per country plots only Gold from that country's history, against the
        ' first numeric axis.
        For Each item In Countries
            Dim bar = New LineSeries
            bar.DataSource = OlympicsHistory(item)
            bar.ValueMemberPath = "Gold"
            bar.Thickness = 1.5
            bar.XAxis = xAxis
            bar.YAxis = yAxis
            bar.TransitionDuration = AnimationInterval
            bar.IsTransitionInEnabled = False
            bar.TransitionInDuration = 0
            bar.TransitionInMode = CategoryTransitionInMode.FromZero
            bar.MarkerType = MarkerType.Circle
            bar.IsHighlightingEnabled = True
            chart.Series.Add(bar)
        Next

        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)
        chart.Axes.Add(yAxis2)

        Return chart
    End Function
End Class
