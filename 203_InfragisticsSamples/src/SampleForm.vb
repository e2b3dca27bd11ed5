' A Windows Forms sample that builds two zoomable charts and shows one at a time in the center
' panel: a log-log scatter of countries' population against GDP per capita, and a financial price
' chart of generated stock points. Load applies a style library, sets up the controls, loads both
' data sets, builds each chart once into a field, and only then wires the change handlers, so the
' defaults set in InitializeForm do not trigger them. Each trend-line handler reads the
' series-type combo to decide which chart's first series to change and re-renders it. Switching
' charts only moves the existing controls, so each chart keeps its zoom and trend settings.
Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors

Public Class SampleForm
    Inherits Form

    Protected DataChart As UltraDataChart
    Protected ScatterChart As UltraDataChart
    Protected PriceChart As UltraDataChart
    ''' <summary>
    ''' Country records used as the scatter data source; each item must expose Population and
    ''' GdpPerCapita properties, because the scatter series binds to those member paths by name.
    ''' </summary>
    Protected DataCountries As CountryDataList
    Protected DataProperties As Dictionary(Of String, String)

    ''' <summary>
    ''' Only the Load handler is attached here; the theme, data and charts are all created when the
    ''' form loads.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        AddHandler MyBase.Load, AddressOf SampleForm_Load
    End Sub

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' GetTheme can return Nothing, so the style library is loaded only when a stream comes
        ' back; Using disposes the stream once StyleManager has read it.
        Using s As IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If s IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(s)
            End If
        End Using

        ' This must run before the chart is placed below, because it fills cmbSeriesTypes and sets
        ' its SelectedIndex, which decides which chart is added first.
        Me.InitializeForm()

        ' get countries
        Dim wdp As New WorldDataProvider
        Me.DataCountries = wdp.GetCountriesData(0)

        ' create the chart
        Me.ScatterChart = CreateScatterChart(DataCountries)

        ' create the financial.
        Dim year As Integer = Date.Now.Year
        ' The span runs from five years before the current year to the current year, with a 30-day
        ' TimeSpan passed as the interval argument.
        Dim data1 As List(Of DataStockPoint) = DataStockSample.Generate(year - 5, year, TimeSpan.FromDays(30))
        Me.PriceChart = CreatePriceChart(data1)

        ' Index 0 is the PointSeries item, so with SelectedIndex set to 1 in InitializeForm the
        ' price chart is the one shown at startup.
        PanelCenter.ClientArea.Controls.Add(If(cmbSeriesTypes.SelectedIndex = 0, ScatterChart, PriceChart))

        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        AddHandler cmbSeriesTypes.ValueChanged, AddressOf cmbSeriesTypes_ValueChanged
        AddHandler utbPeriod.ValueChanged, AddressOf utbPeriod_ValueChanged
        AddHandler utbThickness.ValueChanged, AddressOf utbThickness_ValueChanged
        AddHandler cmbTrendLine.ValueChanged, AddressOf cmbTrendLine_ValueChanged
        AddHandler UltraColorPicker1.ColorChanged, AddressOf UltraColorPicker1_ColorChanged
    End Sub

#Region "Event Handlers"
    ''' <summary>
    ''' Both charts are reset, including the hidden one, so either comes back unzoomed when it is
    ''' next shown.
    ''' </summary>
    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        ScatterChart.ResetZoom()
        PriceChart.ResetZoom()
    End Sub

    ''' <summary>
    ''' The category axis is bound to the stock list, so info.Item is normally a DataStockPoint and
    ''' its date is shown; any other item falls back to the label info's own text.
    ''' </summary>
    Private Function OnAxisXFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim point As DataStockPoint = TryCast(info.Item, DataStockPoint)

        If point IsNot Nothing Then
            Return point.Date.ToString(My.Resources.DateFormat)
        End If

        Return info.ToString()
    End Function

    ''' <summary>
    ''' The "c0" format gives currency with no decimals in the current culture; under en-US, 1234.56
    ''' becomes "$1,235".
    ''' </summary>
    Private Function OnAxisYFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim value As Double = info.Value

        Return String.Format("{0:c0}", value)
    End Function
    ''' <summary>
    ''' The keys tested here are the DataValues added in InitializeForm. Clearing first keeps only
    ''' one chart in the panel. Clear only detaches the controls, and both charts stay alive in
    ''' their fields. A key that matches neither case leaves the panel empty.
    ''' </summary>
    Private Sub cmbSeriesTypes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim combo As UltraComboEditor = TryCast(sender, UltraComboEditor)
        If combo IsNot Nothing Then
            'remove all existing charts from the center panel
            If PanelCenter.ClientArea.Controls.Count > 0 Then
                PanelCenter.ClientArea.Controls.Clear()
            End If
            Dim strValue As String = combo.SelectedItem.DataValue.ToString()
            Select strValue
                Case "PointSeries"
                    PanelCenter.ClientArea.Controls.Add(ScatterChart)
                Case "FinancialPriceSeries"
                    PanelCenter.ClientArea.Controls.Add(PriceChart)
                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The change reaches only the chart selected in cmbSeriesTypes; the hidden chart keeps its
    ''' previous trend line until the user switches and changes it again. The combo value is an enum
    ''' member, so CInt yields its underlying number for TrendLineType.
    ''' </summary>
    Private Sub cmbTrendLine_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim strValue As String = cmbSeriesTypes.SelectedItem.DataValue.ToString()
        Select strValue
            Case "PointSeries"
                Dim scatter As ScatterSeries = TryCast(ScatterChart.Series(0), ScatterSeries)
                If scatter IsNot Nothing Then
                    scatter.TrendLineType = CInt(cmbTrendLine.Value)
                    scatter.RenderSeries(True)
                End If
                Exit Select
            Case "FinancialPriceSeries"
                Dim price As FinancialPriceSeries = TryCast(PriceChart.Series(0), FinancialPriceSeries)
                If price IsNot Nothing Then
                    price.TrendLineType = CInt(cmbTrendLine.Value)
                    price.RenderSeries(True)
                End If
                Exit Select
            Case Else
        End Select
        ' The period only matters for moving-average types. A display text such as SimpleAverage
        ' shows the period slider and label, while PowerLawFit hides them.
        If cmbTrendLine.SelectedItem.DisplayText.Contains("Average") Then
            utbPeriod.Visible = True
            lblPeriod.Visible = True
        Else
            utbPeriod.Visible = False
            lblPeriod.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Same routing as the trend-type handler. The slider is limited to 1 through 100 in
    ''' InitializeForm, so the period is never zero.
    ''' </summary>
    Private Sub utbPeriod_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim strValue As String = cmbSeriesTypes.SelectedItem.DataValue.ToString()
        Select strValue
            Case "PointSeries"
                Dim scatter As ScatterSeries = TryCast(ScatterChart.Series(0), ScatterSeries)
                If scatter IsNot Nothing Then
                    scatter.TrendLinePeriod = utbPeriod.Value
                    scatter.RenderSeries(True)
                End If
            Case "FinancialPriceSeries"
                Dim price As FinancialPriceSeries = TryCast(PriceChart.Series(0), FinancialPriceSeries)
                If price IsNot Nothing Then
                    price.TrendLinePeriod = utbPeriod.Value
                    price.RenderSeries(True)
                End If
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Thickness runs from 0 to 20 by the limits set in InitializeForm. Like the other handlers, it
    ''' changes only the visible chart's first series.
    ''' </summary>
    Private Sub utbThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim strValue As String = cmbSeriesTypes.SelectedItem.DataValue.ToString()
        Select strValue
            Case "PointSeries"
                Dim scatter As ScatterSeries = TryCast(ScatterChart.Series(0), ScatterSeries)
                If scatter IsNot Nothing Then
                    scatter.TrendLineThickness = utbThickness.Value
                    scatter.RenderSeries(True)
                End If
            Case "FinancialPriceSeries"
                Dim price As FinancialPriceSeries = TryCast(PriceChart.Series(0), FinancialPriceSeries)
                If price IsNot Nothing Then
                    price.TrendLineThickness = utbThickness.Value
                    price.RenderSeries(True)
                End If
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' A new SolidColorBrush is built on each change rather than changing the existing brush, and
    ''' RenderSeries(True) redraws the series with it.
    ''' </summary>
    Private Sub UltraColorPicker1_ColorChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim strValue As String = cmbSeriesTypes.SelectedItem.DataValue.ToString()
        Select strValue
            Case "PointSeries"
                Dim scatter As ScatterSeries = TryCast(ScatterChart.Series(0), ScatterSeries)
                If scatter IsNot Nothing Then
                    scatter.TrendLineBrush = New SolidColorBrush() With {.Color = UltraColorPicker1.Value}
                    scatter.RenderSeries(True)
                End If
            Case "FinancialPriceSeries"
                Dim price As FinancialPriceSeries = TryCast(PriceChart.Series(0), FinancialPriceSeries)
                If price IsNot Nothing Then
                    price.TrendLineBrush = New SolidColorBrush() With {.Color = UltraColorPicker1.Value}
                    price.RenderSeries(True)
                End If
            Case Else
        End Select
    End Sub

#End Region


    ''' <summary>
    ''' Sets captions, code-viewer paths and control defaults. It runs inside Load before any change
    ''' handler is attached.
    ''' </summary>
    Public Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        ' Binding the enum's values makes every TrendLineType member selectable, with the member
        ' name as the display text that the "Average" check relies on.
        Me.cmbTrendLine.DataSource = [Enum].GetValues(GetType(TrendLineType))
        Me.cmbTrendLine.Value = CObj(TrendLineType.PowerLawFit)
        Me.utbThickness.MinValue = 0
        Me.utbThickness.MaxValue = 20
        Me.utbThickness.Value = 10
        Me.utbPeriod.MinValue = 1
        Me.utbPeriod.MaxValue = 100
        Me.utbPeriod.Value = 8
        ' Hidden at start because the default trend type, PowerLawFit, is not an average type.
        Me.utbPeriod.Visible = False
        Me.lblPeriod.Visible = False
        ' Each item takes a DataValue key first and localized display text second; the handlers
        ' switch on the key, so the display text can change without breaking them.
        Me.cmbSeriesTypes.Items.Add("PointSeries", My.Resources.PointSeries)
        Me.cmbSeriesTypes.Items.Add("FinancialPriceSeries", My.Resources.FinancialPriceSeries)
        Me.cmbSeriesTypes.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' The X axis and the series share the same data source, so category slot n and candle n refer
    ''' to the same DataStockPoint; the axis formatter depends on that to read the dates.
    ''' </summary>
    Public Function CreatePriceChart(ByVal data1 As IEnumerable) As UltraDataChart
        ' create new UltraDataChart
        Dim chart As New UltraDataChart()
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        chart.Dock = DockStyle.Fill
        chart.Width = 400
        chart.Height = 200
        chart.Padding = New Padding(0, 0, 20, 0)
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Category X Axis, assign a data source and label from the data
        Dim axisX As New CategoryXAxis() With { _
             .Label = "Date", _
             .LabelFontSize = 12, _
             .LabelExtent = 30, _
             .DataSource = data1, _
             .LabelLocation = AxisLabelsLocation.OutsideBottom _
            }
        AddHandler axisX.FormatLabel, AddressOf OnAxisXFormatLabel

        ' Numeric Y Axis for the series 2
        Dim axisY As New NumericYAxis() With { _
            .LabelExtent = 50, _
            .LabelFontSize = 12, _
            .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right _
        }
        AddHandler axisY.FormatLabel, AddressOf OnAxisYFormatLabel

        ' This second Y axis is placed on the right and has no series attached.
        Dim axisY2 As New NumericYAxis() With { _
            .LabelExtent = 50, _
            .LabelFontSize = 12, _
            .LabelLocation = AxisLabelsLocation.OutsideRight _
        }

        ' create series 2
        Dim series2 As New FinancialPriceSeries() With { _
             .DataSource = data1, _
             .OpenMemberPath = "Open", _
             .CloseMemberPath = "Close", _
             .HighMemberPath = "High", _
             .LowMemberPath = "Low", _
             .VolumeMemberPath = "Volume", _
             .XAxis = axisX, _
             .YAxis = axisY, _
             .IsTransitionInEnabled = False _
        }
        ' The price series starts with a simple moving average, five units thick, independent of
        ' the control defaults set in InitializeForm.
        series2.TrendLineType = TrendLineType.SimpleAverage
        series2.TrendLineThickness = 5

        chart.Axes.Add(axisX)
        chart.Axes.Add(axisY)
        chart.Axes.Add(axisY2)
        chart.Series.Add(series2)

        Return chart

    End Function

    ''' <summary>
    ''' Both axes are logarithmic, so each power of ten gets equal space; populations from 100,000
    ''' to 1,000,000,000 fill four even decades instead of bunching near zero.
    ''' </summary>
    Public Function CreateScatterChart(ByVal data As IEnumerable) As UltraDataChart
        ' create new UltraDataChart
        Dim chart As New UltraDataChart() With { _
            .Width = 400, _
            .Height = 200, _
            .Dock = DockStyle.Fill _
        }
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Numeric X-Axis
        Dim axisX As New NumericXAxis() With { _
             .LabelExtent = 60, _
             .IsLogarithmic = True _
        }

        ' Numeric Y-Axis
        Dim axisY As New NumericYAxis()
        axisY.IsLogarithmic = True

        Dim axisY2 As New NumericYAxis() With { _
             .LabelExtent = 20, _
             .LabelLocation = AxisLabelsLocation.OutsideRight _
        }

        ' create scatter series
        Dim series2 As New ScatterSeries() With { _
             .DataSource = data, _
             .XMemberPath = "Population", _
             .YMemberPath = "GdpPerCapita", _
             .XAxis = axisX, _
             .YAxis = axisY, _
             .MarkerType = Infragistics.Win.DataVisualization.MarkerType.Circle, _
             .IsHighlightingEnabled = True _
        }
        ' On log-log axes a power law y = a·x^b becomes log y = log a + b·log x, so this fit is
        ' drawn as a straight line.
        series2.TrendLineType = TrendLineType.PowerLawFit
        series2.TrendLineThickness = 5

        chart.Axes.Add(axisX)
        chart.Axes.Add(axisY)
        chart.Axes.Add(axisY2)
        chart.Series.Add(series2)

        Return chart
    End Function
End Class
