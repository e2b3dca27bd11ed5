' Shows a form with two Infragistics data charts of gold-medal counts per country, and lets the
' user switch the series type from a combo box. On load the form applies an optional style theme,
' fills the combo, builds an OlympicsData instance, and creates both charts. The bar chart starts
' hidden because bar series need a vertical category axis. Picking any type other than BarSeries
' rebuilds the horizontal chart's series through LoadSeries, while BarSeries only swaps which
' chart is visible. OlympicsData must exist before either chart is created, since both read medal
' lists from it.
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.DataVisualization
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Infragistics.Extension.Models


Public Class SampleForm
    ''' <summary>
    ''' Chart with a category X axis and numeric Y axes. LoadSeries replaces its series whenever a
    ''' non-bar series type is picked.
    ''' </summary>
    Protected HorizontalChart As UltraDataChart
    ''' <summary>
    ''' Chart with a category Y axis holding one bar series. It is built once and afterwards only
    ''' shown or hidden.
    ''' </summary>
    Protected VerticalChart As UltraDataChart
    Protected StockData As List(Of DataStockPoint)
    ''' <summary>
    ''' Shared source of per-country medal lists. It is assigned in the Load handler and read by
    ''' both chart builders and LoadSeries, so it must be set before any of them run.
    ''' </summary>
    Protected OlympicsData As OlympicsData

    ''' <summary>
    ''' Attaching the Load handler after InitializeComponent means chart setup runs only after the
    ''' designer controls exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Load, AddressOf SampleForm_Load
    End Sub

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' GetTheme can yield Nothing, so the style is loaded only for a real stream. Using
        ' disposes the stream after StyleManager has read it.
        Using stylePath As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If (stylePath IsNot Nothing) Then
                AppStyling.StyleManager.Load(stylePath)
            End If
        End Using
        ' InitializeForm sets SelectedIndex to 0 before the ValueChanged handler is attached
        ' further down, so that first selection does not call LoadSeries. The horizontal chart
        ' instead starts with the area series built by CreateHorizontalChart, which matches item
        ' 0, AreaSeries.
        Me.InitializeForm()

        ' This must come before the chart builders, which index OlympicsData.Countries.
        OlympicsData = New Infragistics.Extension.Models.OlympicsData(True)

        HorizontalChart = CreateHorizontalChart()
        VerticalChart = CreateVerticalChart()

        ' Both charts fill the same client area and only one is visible at a time. The horizontal
        ' one shows first to match the default AreaSeries selection.
        VerticalChart.Visible = False

        Me.PanelCenter.ClientArea.Controls.Add(VerticalChart)
        Me.PanelCenter.ClientArea.Controls.Add(HorizontalChart)

        ' The handlers are wired only after both charts exist, so neither handler runs against an
        ' unbuilt chart.
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        AddHandler cmbSeriesTypes.ValueChanged, AddressOf cmbSeriesTypes_ValueChanged
    End Sub

    ''' <summary>
    ''' Resets both charts, including the hidden one, so the other chart also shows an unzoomed view
    ''' after a later switch.
    ''' </summary>
    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        If HorizontalChart IsNot Nothing Then
            HorizontalChart.ResetZoom()
        End If
        If VerticalChart IsNot Nothing Then
            VerticalChart.ResetZoom()
        End If
    End Sub


    ''' <summary>
    ''' The "BarSeries" text must match the item added in InitializeForm. BarSeries only shows the
    ''' vertical chart and leaves the horizontal chart's series untouched. Every other type shows
    ''' the horizontal chart and rebuilds its series, since LoadSeries reads the current selection.
    ''' </summary>
    Private Sub cmbSeriesTypes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf sender Is UltraComboEditor Then
            If cmbSeriesTypes.SelectedItem.DataValue.ToString() = "BarSeries" Then
                VerticalChart.Visible = True
                HorizontalChart.Visible = False
            Else
                VerticalChart.Visible = False
                HorizontalChart.Visible = True
                LoadSeries()
            End If

        End If
    End Sub

    ''' <summary>
    ''' FormatLabel callback for the horizontal chart's category axis. OlympicResult items are shown
    ''' as their Year. For any other type, TryCast yields Nothing, the TypeOf test fails, and the
    ''' item's own ToString text is used instead.
    ''' </summary>
    Private Function OnAxisXFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim res As OlympicResult = TryCast(info.Item, OlympicResult)
        If (Not (TypeOf (res) Is OlympicResult)) Then
            Return info.Item.ToString()
        End If

        Return res.Year.ToString()
    End Function

    ''' <summary>
    ''' Sets the caption, sample info and fonts from resources, then fills the series-type combo.
    ''' Each item string doubles as its DataValue and must equal a Case label in LoadSeries or the
    ''' "BarSeries" check in the ValueChanged handler. An item with no matching Case leaves the
    ''' horizontal chart with no series.
    ''' </summary>
    Sub InitializeForm()

        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        ' sample info
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
        Me.lblSeriesTypes.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0!)

        Me.btnResetZoom.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0!)

        Me.cmbSeriesTypes.Items.Add("AreaSeries")
        Me.cmbSeriesTypes.Items.Add("SplineAreaSeries")
        Me.cmbSeriesTypes.Items.Add("SplineSeries")
        Me.cmbSeriesTypes.Items.Add("LineSeries")
        Me.cmbSeriesTypes.Items.Add("PointSeries")
        Me.cmbSeriesTypes.Items.Add("StepAreaSeries")
        Me.cmbSeriesTypes.Items.Add("StepLineSeries")
        Me.cmbSeriesTypes.Items.Add("RangeAreaSeries")
        Me.cmbSeriesTypes.Items.Add("RangeColumnSeries")
        Me.cmbSeriesTypes.Items.Add("WaterfallSeries")
        Me.cmbSeriesTypes.Items.Add("ColumnSeries")
        Me.cmbSeriesTypes.Items.Add("BarSeries")

        ' This runs before the ValueChanged handler is attached, so selecting AreaSeries here does
        ' not trigger LoadSeries.
        cmbSeriesTypes.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rebuilds the horizontal chart's series for the selected combo value. Series are cleared
    ''' first, so each pick replaces the plot rather than adding to it. The title is reset to the
    ''' by-country text before some cases override it, and every series reuses the chart's existing
    ''' axes, found by type.
    ''' </summary>
    Sub LoadSeries()
        HorizontalChart.Series.Clear()

        ' The four country keys, in this order. Cases that use only part of the list take from the
        ' front: Countries(0) is the single country for ColumnSeries, and the first two feed the
        ' range series.
        Dim Countries As New List(Of String), country As String


        Countries.Add(My.Resources.cntrUS)
        Countries.Add(My.Resources.cntrRu)
        Countries.Add(My.Resources.cntrUK)
        Countries.Add(My.Resources.cntrCh)
        HorizontalChart.Title = My.Resources.GoldMedalsByCountry

        Select Case cmbSeriesTypes.SelectedItem.DataValue.ToString()
            Case "AreaSeries"
                For Each country In Countries
                    Dim newAreaSeries As New AreaSeries
                    newAreaSeries.DataSource = OlympicsData.Countries(country).Medals
                    newAreaSeries.AreaFillOpacity = 0.5
                    newAreaSeries.Thickness = 2
                    newAreaSeries.ValueMemberPath = "Gold"
                    newAreaSeries.IsHighlightingEnabled = True
                    ' First() returns the first axis of each type in the order
                    ' CreateHorizontalChart added them: xAxis, then yAxis before yAxis2. So every
                    ' rebuilt series is plotted against yAxis, and the chart must hold at least
                    ' one axis of each type.
                    newAreaSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newAreaSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()


                    HorizontalChart.Series.Add(newAreaSeries)
                Next
            ' Draws a single column series for the first country only, under the
            ' GoldMedalsChangesUS title resource.
            Case "ColumnSeries"
                Dim newColumnSeries As New ColumnSeries
                newColumnSeries.DataSource = OlympicsData.Countries(Countries(0)).Medals
                newColumnSeries.AreaFillOpacity = 0.5
                newColumnSeries.ValueMemberPath = "Gold"
                newColumnSeries.IsHighlightingEnabled = True
                newColumnSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                newColumnSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()
                HorizontalChart.Series.Add(newColumnSeries)
                HorizontalChart.Title = My.Resources.GoldMedalsChangesUS

            Case "LineSeries"
                For Each country In Countries
                    Dim newLineSeries As New LineSeries
                    newLineSeries.DataSource = OlympicsData.Countries(country).Medals
                    ' Gaps in the Gold values are bridged by a straight line between neighbouring
                    ' points instead of breaking the line.
                    newLineSeries.UnknownValuePlotting = UnknownValuePlotting.LinearInterpolate
                    newLineSeries.MarkerType = MarkerType.Circle
                    newLineSeries.AreaFillOpacity = 0.5
                    newLineSeries.Thickness = 2
                    newLineSeries.ValueMemberPath = "Gold"
                    newLineSeries.IsHighlightingEnabled = True
                    newLineSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newLineSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()


                    HorizontalChart.Series.Add(newLineSeries)
                Next
            Case "PointSeries"
                For Each country In Countries
                    Dim newPointSeries As New PointSeries
                    newPointSeries.DataSource = OlympicsData.Countries(country).Medals
                    newPointSeries.MarkerType = MarkerType.Circle
                    newPointSeries.AreaFillOpacity = 0.5
                    newPointSeries.ValueMemberPath = "Gold"
                    newPointSeries.IsHighlightingEnabled = True
                    newPointSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newPointSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()


                    HorizontalChart.Series.Add(newPointSeries)
                Next
            Case "SplineSeries"
                For Each country In Countries
                    Dim newSplineSeries As New SplineSeries
                    newSplineSeries.DataSource = OlympicsData.Countries(country).Medals
                    newSplineSeries.MarkerType = MarkerType.None
                    newSplineSeries.AreaFillOpacity = 0.5
                    newSplineSeries.Thickness = 2
                    newSplineSeries.ValueMemberPath = "Gold"
                    newSplineSeries.IsHighlightingEnabled = True
                    newSplineSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newSplineSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()


                    HorizontalChart.Series.Add(newSplineSeries)
                Next
            Case "SplineAreaSeries"
                For Each country In Countries
                    Dim newSplineAreaSeries As New SplineAreaSeries
                    newSplineAreaSeries.DataSource = OlympicsData.Countries(country).Medals
                    newSplineAreaSeries.AreaFillOpacity = 0.5
                    newSplineAreaSeries.Thickness = 2
                    newSplineAreaSeries.MarkerType = MarkerType.None
                    newSplineAreaSeries.ValueMemberPath = "Gold"
                    newSplineAreaSeries.IsHighlightingEnabled = True
                    newSplineAreaSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newSplineAreaSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()

                    HorizontalChart.Series.Add(newSplineAreaSeries)
                Next
            Case "StepAreaSeries"
                For Each country In Countries
                    Dim newStepAreaSeries As New StepAreaSeries
                    newStepAreaSeries.DataSource = OlympicsData.Countries(country).Medals
                    newStepAreaSeries.AreaFillOpacity = 0.5
                    newStepAreaSeries.Thickness = 2
                    newStepAreaSeries.ValueMemberPath = "Gold"
                    newStepAreaSeries.IsHighlightingEnabled = True
                    newStepAreaSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newStepAreaSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()

                    HorizontalChart.Series.Add(newStepAreaSeries)
                Next
            Case "StepLineSeries"
                For Each country In Countries
                    Dim newStepLineSeries As New StepLineSeries
                    newStepLineSeries.DataSource = OlympicsData.Countries(country).Medals
                    newStepLineSeries.AreaFillOpacity = 0.5
                    newStepLineSeries.Thickness = 2
                    newStepLineSeries.ValueMemberPath = "Gold"
                    newStepLineSeries.IsHighlightingEnabled = True
                    newStepLineSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newStepLineSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()


                    HorizontalChart.Series.Add(newStepLineSeries)
                Next
            ' Only the first two countries get a range area. Each band runs between Total as the
            ' low member and Gold as the high member, so a year with Total 10 and Gold 4 spans
            ' values 10 and 4.
            Case "RangeAreaSeries"

                Dim i As Integer = 0
                While i < 2
                    Dim newRangeAreaSeries As New RangeAreaSeries
                    newRangeAreaSeries.DataSource = OlympicsData.Countries(Countries(i)).Medals
                    newRangeAreaSeries.AreaFillOpacity = 0.5
                    newRangeAreaSeries.LowMemberPath = "Total"
                    newRangeAreaSeries.HighMemberPath = "Gold"
                    newRangeAreaSeries.IsHighlightingEnabled = True
                    newRangeAreaSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newRangeAreaSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()

                    HorizontalChart.Series.Add(newRangeAreaSeries)
                    ' Setting the title inside the loop writes the same value on each pass.
                    HorizontalChart.Title = My.Resources.GoldMedalsRange
                    i += 1
                End While

            ' Uses the same two-country, Total-to-Gold setup as RangeAreaSeries, drawn as columns.
            Case "RangeColumnSeries"

                Dim i As Integer = 0
                While i < 2

                    Dim newRangeColumnSeries As New RangeColumnSeries
                    newRangeColumnSeries.DataSource = OlympicsData.Countries(Countries(i)).Medals
                    newRangeColumnSeries.AreaFillOpacity = 0.5
                    newRangeColumnSeries.LowMemberPath = "Total"
                    newRangeColumnSeries.HighMemberPath = "Gold"
                    newRangeColumnSeries.IsHighlightingEnabled = True
                    newRangeColumnSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                    newRangeColumnSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()

                    HorizontalChart.Series.Add(newRangeColumnSeries)
                    HorizontalChart.Title = My.Resources.GoldMedalsRange
                    i += 1


                End While
            ' Looks up the country directly by the cntrUS resource, the same key as Countries(0),
            ' and draws one waterfall series of its Gold values.
            Case "WaterfallSeries"
                Dim medal As OlympicMedals
                medal = OlympicsData.Countries(My.Resources.cntrUS).Medals
                Dim newWaterfallSeries As New WaterfallSeries
                newWaterfallSeries.DataSource = medal
                newWaterfallSeries.ValueMemberPath = "Gold"
                newWaterfallSeries.XAxis = HorizontalChart.Axes.OfType(Of CategoryXAxis)().First()
                newWaterfallSeries.YAxis = HorizontalChart.Axes.OfType(Of NumericYAxis)().First()
                HorizontalChart.Series.Add(newWaterfallSeries)
                HorizontalChart.Title = My.Resources.GoldMedalsChangesUS
        End Select

    End Sub

    ''' <summary>
    ''' Builds the initially visible chart: a category X axis fed by the first country's medal list,
    ''' two numeric Y axes, and one area series per country. Its series match what LoadSeries
    ''' produces for AreaSeries. The axes are added after the series, in the order LoadSeries relies
    ''' on when it picks the first axis of each type.
    ''' </summary>
    Function CreateHorizontalChart() As UltraDataChart

        Dim Countries As New List(Of String)
        Dim GoldMedals As OlympicMedals

        Countries.Add(My.Resources.cntrUS)
        Countries.Add(My.Resources.cntrRu)
        Countries.Add(My.Resources.cntrUK)
        Countries.Add(My.Resources.cntrCh)


        ' Only the first country's list drives the category axis. The other countries' series are
        ' plotted against these same categories.
        GoldMedals = OlympicsData.Countries(Countries(0)).Medals

        Dim Chart As New UltraDataChart
        Chart.BackColor = System.Drawing.Color.White
        Chart.PlotAreaBackground = New SolidColorBrush() With {.Color = System.Drawing.Color.White}
        Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Chart.Width = 400
        Chart.Height = 200
        Chart.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)


        Chart.VerticalZoomable = True
        Chart.HorizontalZoomable = True
        Chart.Title = My.Resources.GoldMedalsByCountry

        Dim xAxis As New CategoryXAxis
        With xAxis
            .Label = "Year"
            .LabelFontSize = 12
            .LabelExtent = 30
            .DataSource = GoldMedals
            .UseClusteringMode = False
            .LabelLocation = AxisLabelsLocation.OutsideBottom
            ' Routes each category label through OnAxisXFormatLabel, which turns OlympicResult
            ' items into their year.
            AddHandler xAxis.FormatLabel, AddressOf OnAxisXFormatLabel
        End With


        Dim yAxis As New NumericYAxis
        With yAxis
            .LabelFontSize = 12
            .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Far
        End With

        ' A second numeric axis with labels on the right. No series here or in LoadSeries binds to
        ' it.
        Dim yAxis2 As New NumericYAxis
        With yAxis2
            .LabelExtent = 50
            .LabelFontSize = 12
            .LabelLocation = AxisLabelsLocation.OutsideRight
        End With


        For Each country In Countries
            Dim newAreaSeries As New AreaSeries
            newAreaSeries.DataSource = OlympicsData.Countries(country).Medals
            newAreaSeries.AreaFillOpacity = 0.5
            newAreaSeries.Thickness = 2
            newAreaSeries.ValueMemberPath = "Gold"
            newAreaSeries.IsHighlightingEnabled = True
            newAreaSeries.XAxis = xAxis
            newAreaSeries.YAxis = yAxis
            Chart.Series.Add(newAreaSeries)
        Next

        ' Order matters here. LoadSeries takes the first CategoryXAxis and the first NumericYAxis,
        ' so yAxis must stay ahead of yAxis2.
        Chart.Axes.Add(xAxis)
        Chart.Axes.Add(yAxis)
        Chart.Axes.Add(yAxis2)

        Return Chart

    End Function


    ''' <summary>
    ''' Builds the hidden bar chart for the first country. Bar series need a numeric horizontal axis
    ''' and a category vertical axis. So the variable named yAxis holds a NumericXAxis, and the one
    ''' named xAxis holds a CategoryYAxis.
    ''' </summary>
    Function CreateVerticalChart() As UltraDataChart

        Dim Countries As New List(Of String)
        Dim GoldMedals As OlympicMedals
        Countries.Add(My.Resources.cntrUS)
        Countries.Add(My.Resources.cntrRu)
        Countries.Add(My.Resources.cntrUK)
        Countries.Add(My.Resources.cntrCh)

        GoldMedals = OlympicsData.Countries(Countries(0)).Medals

        Dim Chart As New UltraDataChart
        Chart.BackColor = System.Drawing.Color.White
        Chart.PlotAreaBackground = New SolidColorBrush() With {.Color = System.Drawing.Color.White}
        Chart.Dock = System.Windows.Forms.DockStyle.Fill
        Chart.Width = 400
        Chart.Height = 200
        Chart.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)

        Chart.VerticalZoomable = True
        Chart.HorizontalZoomable = True
        Chart.Title = My.Resources.GoldMedalsChangesUS

        Dim yAxis As New NumericXAxis With {
            .LabelLocation = AxisLabelsLocation.OutsideBottom
        }

        Dim xAxis As New CategoryYAxis
        With xAxis
            .Label = "Year"
            ' A Gap of 0.6 leaves space between neighbouring bars within the category bands.
            .Gap = 0.6
            .DataSource = GoldMedals
            .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Far
        End With

        Dim newBarSeries As New BarSeries
        With newBarSeries
            .DataSource = GoldMedals
            .AreaFillOpacity = 0.5
            .ValueMemberPath = "Gold"
            .IsHighlightingEnabled = True
            ' The series' XAxis gets the numeric axis held in yAxis, and its YAxis gets the
            ' category axis held in xAxis, crosswise to the variable names.
            .XAxis = yAxis
            .YAxis = xAxis
        End With

        Chart.Series.Add(newBarSeries)

        Chart.Axes.Add(yAxis)
        Chart.Axes.Add(xAxis)

        Return Chart
    End Function

End Class
