Imports Infragistics.Win.Misc
Imports Infragistics.Extension
''' <summary>
''' This is a common base class for the Samples Browser sample applications.
''' </summary>
''' 
Partial Public Class SamplesForm
    Inherits Form

#Region "Member Variables"
    ''' <summary>
    ''' Data Chart control for this sample.
    ''' </summary>
    Protected DataChart As Win.DataVisualization.UltraDataChart

    ''' <summary>
    ''' This is kept so the column toggle can remove and re-add the same instance. It stays Nothing
    ''' until CreateChart runs.
    ''' </summary>
    Private _columnSeries As Win.DataVisualization.Series
    Private CategoryData1 As Models.CategoryDataRandomSample
    Private CategoryData2 As Models.CategoryDataRandomSample

#End Region


#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        ' Apply the current theme.
        Using styleStream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme is optional. If the resource is missing, the form keeps its default styling.
            If styleStream IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(styleStream)
            End If
        End Using
        InitializeComponent()
        ' The chart is built on Load rather than here, so handlers that fire earlier must cope
        ' with DataChart being Nothing.
        AddHandler Load, AddressOf SamplesForm_Load
        AddHandler utbTransitionDuration.ValueChanged, AddressOf utbTransitionDuration_ValueChanged
        AddHandler chkPlotColumnSeries.CheckedChanged, AddressOf chkPlotColumnSeries_CheckedChanged
        AddHandler chkUseInterpolation.CheckedChanged, AddressOf chkUseInterpolation_CheckedChanged
        AddHandler chkHorizontalCrosshairVisibility.CheckedChanged, AddressOf chkHorizontalCrosshairVisibility_CheckedChanged
        AddHandler chkVerticalCrosshairVisibility.CheckedChanged, AddressOf chkVerticalCrosshairVisibility_CheckedChanged
    End Sub
#End Region ' Constructor


#Region "Form Events"

#Region "Load"
    ''' <summary>
    ''' Handles the Load event to initialize form specific details.
    ''' </summary>
    Private Sub SamplesForm_Load(sender As Object, e As System.EventArgs)


        ' InitializeForm must run before CreateChart. Setting the track bar Value to 500 there is
        ' what the crosshair layer later reads as its starting TransitionDuration.
        InitializeForm()
        ' These are two separate random sets. The column series and the X axis use the first one,
        ' and the line series uses the second.
        CategoryData1 = New Models.CategoryDataRandomSample()
        CategoryData2 = New Models.CategoryDataRandomSample()
        DataChart = CreateChart()
        PanelCenter.ClientArea.Controls.Add(DataChart)
    End Sub
#End Region ' Load

#End Region ' Form Events

#Region "PrivateMethods"
    ''' <summary>
    ''' This also fires while InitializeForm sets the track bar, before DataChart exists. The label
    ''' is still updated, and the chart guard below then returns early.
    ''' </summary>
    Private Sub utbTransitionDuration_ValueChanged(sender As Object, e As System.EventArgs)
        lblTransitionDuration.Text = String.Format("{0} {1}", My.Resources.Transition, utbTransitionDuration.Value)
        ' Validate.
        If DataChart Is Nothing Then
            Return
        End If
        ' Update transition duration.
        Dim crosshair = DataChart.Series.OfType(Of Win.DataVisualization.CrosshairLayer)().FirstOrDefault()
        If crosshair IsNot Nothing Then
            crosshair.TransitionDuration = utbTransitionDuration.Value
        End If
    End Sub

    Private Sub chkPlotColumnSeries_CheckedChanged(sender As Object, e As System.EventArgs)
        ' Get a reference to checkbox object.
        Dim toggle As Win.UltraWinEditors.UltraCheckEditor = TryCast(sender, Win.UltraWinEditors.UltraCheckEditor)
        ' Validate.
        If toggle Is Nothing Or _columnSeries Is Nothing Or DataChart Is Nothing Then
            Return
        End If
        ' Add/remove series based on visibility.
        If toggle.Checked AndAlso DataChart.Series.Contains(_columnSeries) = False Then
            ' Index 0 puts the same instance back in its original first slot, ahead of the line
            ' series and crosshair layer, so toggling never changes the series order.
            DataChart.Series.Insert(0, _columnSeries)
        ElseIf toggle.Checked = False AndAlso DataChart.Series.Contains(_columnSeries) Then
            DataChart.Series.Remove(_columnSeries)
        End If
    End Sub

    ''' <summary>
    ''' This assumes Load has already created DataChart.
    ''' </summary>
    Private Sub chkUseInterpolation_CheckedChanged(sender As Object, e As System.EventArgs)
        ' Only the first crosshair layer is updated. If there is none, the change is ignored.
        Dim crosshair = DataChart.Series.OfType(Of Win.DataVisualization.CrosshairLayer)().FirstOrDefault()
        If crosshair IsNot Nothing Then
            crosshair.UseInterpolation = chkUseInterpolation.Checked
        End If
    End Sub


    Private Sub chkHorizontalCrosshairVisibility_CheckedChanged(sender As Object, e As System.EventArgs)
        Dim crosshair = DataChart.Series.OfType(Of Win.DataVisualization.CrosshairLayer)().FirstOrDefault()
        If crosshair IsNot Nothing Then
            ' When unchecked, the line is Collapsed rather than merely hidden.
            crosshair.HorizontalLineVisibility = If(chkHorizontalCrosshairVisibility.Checked, Portable.Components.UI.Visibility.Visible, Portable.Components.UI.Visibility.Collapsed)
        End If
    End Sub

    Private Sub chkVerticalCrosshairVisibility_CheckedChanged(sender As Object, e As System.EventArgs)
        Dim crosshair = DataChart.Series.OfType(Of Win.DataVisualization.CrosshairLayer)().FirstOrDefault()
        If crosshair IsNot Nothing Then
            crosshair.VerticalLineVisibility = If(chkVerticalCrosshairVisibility.Checked, Portable.Components.UI.Visibility.Visible, Portable.Components.UI.Visibility.Collapsed)
        End If
    End Sub
#End Region ' PrivateMethods

#Region "InitializeForm"

#Region "InitializeForm"
    ''' <summary>
    ''' Initializes sample information and UI controls.
    ''' </summary>
    Public Sub InitializeForm()

        ' Set form title.
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Load splitter images.
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' Initialize sample information.
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        ' Initialize chart options.
        chkPlotColumnSeries.Font = New Font(FontFamily.GenericSansSerif, 10)
        chkUseInterpolation.Font = New Font(FontFamily.GenericSansSerif, 10)
        ' Initialize track bar.
        utbTransitionDuration.MinValue = 0
        ' The range is 0 to 1000 with a default of 500. A LargeChange of 100 means ten page steps
        ' cover the whole range.
        utbTransitionDuration.MaxValue = 1000
        utbTransitionDuration.Value = 500
        utbTransitionDuration.LargeChange = 100
    End Sub
#End Region ' InitializeForm

#End Region ' InitializeForm

#Region "CreateChart"
    ''' <summary>
    ''' Returns a chart.
    ''' </summary>
    ''' <remarks>
    ''' This helper function allows static instance test to automatically generate an instance of this sample.
    ''' </remarks>
    Public Function CreateChart() As Win.DataVisualization.UltraDataChart
        ' CategoryData1 and CategoryData2 must be assigned before this is called, because the axis
        ' and both series bind to them here. It also reads the current track bar value and
        ' interpolation check state.
        Dim dataChart As New Win.DataVisualization.UltraDataChart()
        ' Set background and plot background colors to white.
        dataChart.BackColor = Color.White
        dataChart.PlotAreaBackground = New Win.DataVisualization.SolidColorBrush() With {
            .Color = Color.White
        }
        ' Dock chart.
        dataChart.Dock = DockStyle.Fill
        ' Set chart size.
        dataChart.Width = 400
        dataChart.Height = 200

        ' Create a category X-Axis.
        Dim xAxis As New Win.DataVisualization.CategoryXAxis() With {
            .Label = "Category",
            .DataSource = CategoryData1
        }
        xAxis.LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideBottom
        ' Create a numeric Y-Axis.
        Dim yAxis As New Win.DataVisualization.NumericYAxis()
        ' Create column series.
        _columnSeries = New Win.DataVisualization.ColumnSeries() With {
            .DataSource = CategoryData1,
            .ValueMemberPath = "Value",
            .XAxis = xAxis,
            .YAxis = yAxis
            }
        ' Create line series.
        Dim lineSeries As New Win.DataVisualization.LineSeries() With {
            .DataSource = CategoryData2,
            .ValueMemberPath = "Value",
            .XAxis = xAxis,
            .YAxis = yAxis,
            .MarkerType = Win.DataVisualization.MarkerType.Circle
            }
        ' Create crosshair layer.
        Dim crosshairLayer As New Win.DataVisualization.CrosshairLayer() With {
            .TransitionDuration = utbTransitionDuration.Value,
            .UseInterpolation = chkUseInterpolation.Checked
        }
        ' Insert axes and series.
        dataChart.Axes.Add(xAxis)
        dataChart.Axes.Add(yAxis)
        ' The column series is added first. The toggle handler relies on this order when it
        ' re-inserts the series at index 0.
        dataChart.Series.Add(_columnSeries)
        dataChart.Series.Add(lineSeries)
        dataChart.Series.Add(crosshairLayer)

        ' Work around for the column series drastically changing sizes/position of axis labels with gaps.
        _columnSeries.Brush = _columnSeries.ActualBrush
        _columnSeries.Outline = _columnSeries.ActualOutline
        _columnSeries.Brush = _columnSeries.ActualBrush
        _columnSeries.Outline = _columnSeries.ActualOutline
        Return dataChart
    End Function
#End Region ' CreateChart


End Class
