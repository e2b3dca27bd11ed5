' Hosts a zoomable chart that plots a candlestick-style price series and a volume line over
' generated stock data, with check boxes that toggle each series and its trendline. The
' constructor only hooks Load, and Form1Load does the real setup in order: it applies the theme,
' configures the form, builds the chart with CreateChart, places it in the center panel and only
' then attaches the control handlers. DataChart is the state all handlers share. The handlers find
' axes by position, so they depend on CreateChart adding the x axis, left y axis and right y axis
' in that order.
#Region " Imports "

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension.Models
Imports Infragistics.Win.UltraWinForm

#End Region ' Imports

''' <summary>
''' Summary description for SampleForm.
''' </summary>
Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form
#Region "Member Variables"

    ''' <summary>
    ''' Set once in Form1Load. Every handler reads it, and those handlers are attached only after it
    ''' is assigned, so none of them sees Nothing.
    ''' </summary>
    Protected DataChart As UltraDataChart

#End Region ' Member Variables

#Region "Constructor"

    'Required by the Windows Form Designer
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Chart building waits for Load so that the designer controls created by
        ' InitializeComponent, such as PanelCenter and the check boxes, already exist.
        AddHandler Load, AddressOf Form1Load
    End Sub

#End Region 'Constructor

#Region "Methods"
#Region "Form Event Handlers"

    Private Sub Form1Load(sender As Object, e As EventArgs)

        ' Load style resources
        Dim sl As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' GetTheme can return Nothing, and then the styling step is skipped and the form keeps its
        ' default look.
        If sl IsNot Nothing Then

            ' The Finally block disposes the stream even when StyleManager.Load throws.
            Try
                Infragistics.Win.AppStyling.StyleManager.Load(sl)
            Finally
                sl.Dispose()
            End Try
        End If

        ' Initialize form settings
        InitializeForm()

        ' Generate random stock data
        Dim year As Integer = DateTime.Now.Year
        ' Both sets cover the last five years at a 30-day step and are generated separately. data1
        ' supplies the x-axis categories and the volume line, and data2 supplies the price series.
        Dim data1 As List(Of DataStockPoint) = DataStockSample.Generate(year - 5, year, TimeSpan.FromDays(30))
        Dim data2 As List(Of DataStockPoint) = DataStockSample.Generate(year - 5, year, TimeSpan.FromDays(30))

        ' Create the chart
        DataChart = CreateChart(data1, data2)

        ' Add the chart to the center panel.
        Me.PanelCenter.ClientArea.Controls.Add(DataChart)

        ' Handle the necessary events 
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        ' These handlers are attached after the chart is in place, because each of them
        ' dereferences DataChart.
        AddHandler chkPriceChart.CheckedChanged, AddressOf chkPriceChart_CheckedChanged
        AddHandler chkPriceTrendline.CheckedChanged, AddressOf chkPriceTrendline_CheckedChanged
        AddHandler chkVolumeChart.CheckedChanged, AddressOf chkVolumeChart_CheckedChanged
        AddHandler chkVolumeTrendline.CheckedChanged, AddressOf chkVolumeTrendline_CheckedChanged
    End Sub

    Private Function OnAxisXFormatLabel(info As AxisLabelInfo) As String

        ' Items that are not DataStockPoint fall back to the label info's own text.
        Dim item As DataStockPoint = TryCast(info.Item, DataStockPoint)
        Return If(item IsNot Nothing, item.Date.ToString(My.Resources.DateFormat), info.ToString())
    End Function

    Private Function OnAxisYFormatLabel(info As AxisLabelInfo) As String

        Dim value As Double = info.Value
        ' The "c0" format shows currency in the current culture with no decimals, so 1234.4
        ' becomes "$1,234" under en-US.
        Return String.Format("{0:c0}", value)
    End Function

    Private Sub btnResetZoom_Click(sender As Object, e As EventArgs)

        'Reset the zoom.
        DataChart.ResetZoom()
    End Sub

    Private Sub chkPriceChart_CheckedChanged(sender As Object, e As EventArgs)

        ' When the box is unchecked, financial series are removed. Removing one also clears and
        ' disables the price trendline box, because a trendline with no price series would have
        ' nothing to attach to.
        If chkPriceChart.Checked = False AndAlso DataChart.Series.Count > 0 Then

            Dim i As Integer = 0
            While i < DataChart.Series.Count

                If DataChart.Series(i).IsFinancial Then

                    DataChart.Series.RemoveAt(i)
                    chkPriceTrendline.Checked = False
                    chkPriceTrendline.Enabled = False
                End If
                i += 1
            End While
        Else

            ' Fresh random data is generated, so a re-added price series does not repeat the
            ' values it showed before it was removed.
            Dim year As Integer = DateTime.Today.Year
            Dim dataFinancial As List(Of DataStockPoint) = DataStockSample.Generate(year - 5, year, TimeSpan.FromDays(30))

            Dim series As New FinancialPriceSeries()

            series.DataSource = dataFinancial
            series.OpenMemberPath = "Open"
            series.CloseMemberPath = "Close"
            series.HighMemberPath = "High"
            series.LowMemberPath = "Low"
            series.VolumeMemberPath = "Volume"
            ' Axes(0) and Axes(1) are the x axis and left y axis because of the order CreateChart
            ' adds them in. If that order changes, DirectCast throws.
            series.XAxis = DirectCast(DataChart.Axes(0), CategoryXAxis)
            series.YAxis = DirectCast(DataChart.Axes(1), NumericYAxis)
            series.IsTransitionInEnabled = False

            DataChart.Series.Add(series)
            ' The trendline box becomes usable again but stays unchecked, so the new series starts
            ' without a trendline.
            chkPriceTrendline.Enabled = True
        End If
    End Sub

    Private Sub chkPriceTrendline_CheckedChanged(sender As Object, e As EventArgs)

        ' CubicFit is applied to each financial series. The loop returns at the first financial
        ' series that is not a FinancialPriceSeries, which leaves any later ones unchanged.
        If chkPriceTrendline.Checked AndAlso DataChart.Series.Count > 0 Then

            For i As Integer = 0 To DataChart.Series.Count - 1

                Dim series As Series = DataChart.Series(i)

                ' The same IsFinancial test that chkPriceChart uses for removal selects the series
                ' here.
                If series.IsFinancial Then

                    Dim financialSeries As FinancialPriceSeries = TryCast(series, FinancialPriceSeries)
                    If financialSeries Is Nothing Then
                        Return
                    End If

                    financialSeries.TrendLineType = TrendLineType.CubicFit
                End If
            Next
        ElseIf Not chkPriceTrendline.Checked AndAlso DataChart.Series.Count > 0 Then

            For i As Integer = 0 To DataChart.Series.Count - 1

                Dim series As Series = DataChart.Series(i)

                If series.IsFinancial Then

                    Dim financialSeries As FinancialPriceSeries = TryCast(series, FinancialPriceSeries)
                    If financialSeries Is Nothing Then
                        Return
                    End If

                    ' TrendLineType.None removes the fitted curve but keeps the series itself.
                    financialSeries.TrendLineType = TrendLineType.None
                End If
            Next
        End If
    End Sub

    Private Sub chkVolumeChart_CheckedChanged(sender As Object, e As EventArgs)

        ' The volume box mirrors the price box, except that it selects series by IsCategory and
        ' uses chkVolumeTrendline.
        If chkVolumeChart.Checked = False AndAlso DataChart.Series.Count > 0 Then

            Dim i As Integer = 0
            While i < DataChart.Series.Count

                If DataChart.Series(i).IsCategory Then

                    DataChart.Series.RemoveAt(i)
                    chkVolumeTrendline.Checked = False
                    chkVolumeTrendline.Enabled = False
                End If
                i += 1
            End While
        Else

            Dim year As Integer = DateTime.Today.Year
            ' New random data is generated here as well, so the re-added volume line differs from
            ' the original one.
            Dim dataCategory As List(Of DataStockPoint) = DataStockSample.Generate(year - 5, year, TimeSpan.FromDays(30))

            Dim series As New LineSeries()

            series.DataSource = dataCategory
            series.ValueMemberPath = "Volume"
            series.Brush = New SolidColorBrush()
            DirectCast(series.Brush, SolidColorBrush).Color = Color.MediumVioletRed
            series.XAxis = DirectCast(DataChart.Axes(0), CategoryXAxis)
            ' Axes(2) is the right y axis, which keeps the volume scale separate from the price
            ' scale on the left.
            series.YAxis = DirectCast(DataChart.Axes(2), NumericYAxis)
            series.IsHighlightingEnabled = True
            series.IsTransitionInEnabled = False

            DataChart.Series.Add(series)
            ' Re-enabled unchecked, just as the price trendline box is.
            chkVolumeTrendline.Enabled = True
        End If
    End Sub

    Private Sub chkVolumeTrendline_CheckedChanged(sender As Object, e As EventArgs)

        ' Same pattern as the price trendline handler, applied through LineSeries to category
        ' series.
        If chkVolumeTrendline.Checked AndAlso DataChart.Series.Count > 0 Then

            For i As Integer = 0 To DataChart.Series.Count - 1

                Dim series As Series = DataChart.Series(i)

                If series.IsCategory Then

                    Dim categorySeries As LineSeries = TryCast(series, LineSeries)
                    If categorySeries Is Nothing Then
                        Return
                    End If

                    categorySeries.TrendLineType = TrendLineType.CubicFit
                End If
            Next
        ElseIf Not chkVolumeTrendline.Checked AndAlso DataChart.Series.Count > 0 Then

            For i As Integer = 0 To DataChart.Series.Count - 1

                Dim series As Series = DataChart.Series(i)

                If series.IsCategory Then

                    Dim categorySeries As LineSeries = TryCast(series, LineSeries)
                    If categorySeries Is Nothing Then
                        Return
                    End If

                    ' Only category series change, so the price trendline keeps its own state.
                    categorySeries.TrendLineType = TrendLineType.None
                End If
            Next
        End If
    End Sub
#End Region ' Event Handlers

#Region "Helper Methods"

    ''' <summary>
    ''' Called from Form1Load before the chart exists, so it touches only designer controls and
    ''' resource strings.
    ''' </summary>
    Public Sub InitializeForm()

        ' Configure the form
        ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        ' Loads images for the form and its top and right splitters.
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' Configure the sample info controls
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        'Set default font for all UI elements.
        chkPriceChart.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        ' Each control gets its own Font instance of the same family and size.
        chkPriceTrendline.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        chkVolumeChart.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        chkVolumeTrendline.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
    End Sub

    ''' <summary>
    ''' Creates the chart with both series already present, matching the initial checked state of
    ''' the boxes. Both series share one x axis whose categories come from data1, while each series
    ''' has its own y axis.
    ''' </summary>
    Public Function CreateChart(data1 As IEnumerable, data2 As IEnumerable) As UltraDataChart

        Dim aChart As New UltraDataChart()
        aChart.BackColor = Color.White

        'Set the default Background
        Dim plotAreaBackground As New SolidColorBrush()
        plotAreaBackground.Color = Color.White
        aChart.PlotAreaBackground = plotAreaBackground

        aChart.Dock = DockStyle.Fill
        ' Because Dock is Fill, the panel's layout overrides this size once the chart is added, so
        ' 400 by 200 applies only before docking.
        aChart.Width = 400
        aChart.Height = 200

        'Set the Chart's DefaultAxisMajorStroke to Null to hide gridlines by default
        aChart.DefaultAxisMajorStroke = Nothing
        ' Adds 20 pixels of padding on the right edge only.
        aChart.Padding = New Padding(0, 0, 20, 0)

        'Set the Chart's VerticalZoomable and HorizontalZoomable to True
        aChart.VerticalZoomable = True
        ' Zoom is allowed on both axes, and btnResetZoom_Click calls ResetZoom to undo it.
        aChart.HorizontalZoomable = True

        ' Setup x axis.
        Dim xAxis As New CategoryXAxis() With {
            .Label = "Date",
            .LabelFontSize = 12,
            .LabelExtent = 30,
            .DataSource = data1,
            .LabelLocation = AxisLabelsLocation.OutsideBottom
        }

        ' label formatting.
        AddHandler xAxis.FormatLabel, AddressOf OnAxisXFormatLabel

        ' Setup y axis
        Dim yAxisLeft As New NumericYAxis() With {
            .LabelExtent = 50,
            .LabelFontSize = 12,
            .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right
        }

        ' money formatting.
        AddHandler yAxisLeft.FormatLabel, AddressOf OnAxisYFormatLabel

        ' No FormatLabel handler is attached here, so volume labels use the axis's default numeric
        ' format, unlike the currency labels on the left.
        Dim yAxisRight As New NumericYAxis() With {
            .LabelExtent = 50,
            .LabelFontSize = 12,
            .LabelLocation = AxisLabelsLocation.OutsideRight
        }

        ' Setup financial price series.
        Dim financialSeries As New FinancialPriceSeries With {
            .DataSource = data2,
            .OpenMemberPath = "Open",
            .CloseMemberPath = "Close",
            .HighMemberPath = "High",
            .LowMemberPath = "Low",
            .VolumeMemberPath = "Volume",
            .XAxis = xAxis,
            .YAxis = yAxisLeft,
            .IsTransitionInEnabled = False
        }

        ' Setup category Series.
        Dim categorySeries As New LineSeries With {
            .DataSource = data1,
            .ValueMemberPath = "Volume",
            .XAxis = xAxis,
            .YAxis = yAxisRight,
            .Brush = New SolidColorBrush() With {.Color = Color.MediumVioletRed},
            .IsHighlightingEnabled = True,
            .IsTransitionInEnabled = False
        }

        ' set the axes.
        aChart.Axes.Add(xAxis)
        ' The add order fixes the indexes the check-box handlers use: x axis at 0, left y axis at
        ' 1, right y axis at 2.
        aChart.Axes.Add(yAxisLeft)
        aChart.Axes.Add(yAxisRight)

        ' set the series.
        aChart.Series.Add(financialSeries)
        ' The price series is added before the volume line, so it starts at index 0. The handlers
        ' find series by their flags rather than by index.
        aChart.Series.Add(categorySeries)

        ' The caller is responsible for adding the returned chart to a container; CreateChart
        ' itself does not place it.
        Return aChart
    End Function
#End Region ' Helper Methods
#End Region ' Methods	

End Class
