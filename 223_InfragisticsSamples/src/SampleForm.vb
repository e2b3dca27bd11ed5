Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension.Models

Public Class SampleForm

    ''' <summary>
    ''' Nothing until Form1Load creates the chart.
    ''' </summary>
    Protected DataChart As UltraDataChart

#Region "public form"
    ''' <summary>
    ''' Initializes a new instance of the <see cref="SampleForm"/> form.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler MyBase.Load, AddressOf Me.Form1Load
    End Sub

    ''' <summary>
    ''' Handles the <see cref="Control.Load"/> event of the <see cref="SampleForm"/> control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub Form1Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' This code enables themes for this sample when it is built against a version 
        ' of the product that supports AppStyling. In previous versions, this code has 
        ' no effect on what is shown.
        Dim theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' With no theme stream, default styling is kept.
        If theme IsNot Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(theme)
            theme.Dispose()
        End If

        ' Initialize form.
        Me.InitializeForm()

        ' Generate series with StockPoint data and display with AreaSeries.
        Dim maxDate = DateTime.Now.Year
        Dim settings As DataStockSettings = New DataStockSettings(1000)
        settings.PriceStart = 1000.0
        settings.PriceVariance = 500.0
        Dim stockdata = DataStockSample.Generate(settings)
        Me.DataChart = CreateChart(stockdata)
        Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)

        ' These handlers are attached only after the chart exists. Because of that, the slider
        ' values set in InitializeForm raise no handler, and DataChart is never Nothing on a
        ' click.
        AddHandler btnRestZoom.Click, AddressOf btnResetZoom_Click
        AddHandler utbXAxisCrossing.ValueChanged, AddressOf utbXAxisCrossing_ValueChanged
        AddHandler utbYAxisCrossing.ValueChanged, AddressOf utbYAxisCrossing_ValueChanged

    End Sub


    Private Function OnAxisXFormatLabel(ByVal info As Infragistics.Win.DataVisualization.AxisLabelInfo) As String
        Dim value As Object = info.Item
        ' Items that are not DataStockPoint fall back to the label info's own text.
        Dim pt As DataStockPoint = TryCast(value, DataStockPoint)
        If pt IsNot Nothing Then
            ' Day, month, then two-digit year; "/" is replaced by the current culture's date
            ' separator.
            Return pt.Date.ToString("dd/MM/yy")
        Else
            Return info.ToString()
        End If
    End Function

    Private Function OnAxisYFormatLabel(ByVal info As Infragistics.Win.DataVisualization.AxisLabelInfo) As String
        Dim value As Double = info.Value
        ' Rounds to a whole number with at least two digits: 7.6 gives "08", 1234.4 gives "1234".
        Return String.Format("{0:00}", value)
    End Function

    ''' <summary>
    ''' Handles the Click event of the btnResetZoom control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnResetZoom_Click(sender As Object, e As EventArgs)
        DataChart.ResetZoom()
    End Sub


    ''' <summary>
    ''' Handles the ValueChanged event of the utbXAxisCrossing control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub utbXAxisCrossing_ValueChanged(sender As Object, e As EventArgs)
        ' Runs only once the chart exists and holds both axes. Axes(0) is cast to CategoryXAxis
        ' and Axes(1) to NumericYAxis, so this relies on the order in which CreateChart adds them.
        If Me.DataChart IsNot Nothing AndAlso Me.DataChart.Axes.Count >= 2 Then
            CType(Me.DataChart.Axes(0), CategoryXAxis).CrossingValue = CType(utbXAxisCrossing.Value, Double)
            lblXAxis.Text = String.Format("{0}  {1}", My.Resources.XAxisCrossingValue, CType(utbXAxisCrossing.Value, Double))
        End If
    End Sub

    ''' <summary>
    ''' Handles the ValueChanged event of the utbYAxisCrossing control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub utbYAxisCrossing_ValueChanged(sender As Object, e As EventArgs)
        ' Same guard and axis-order rule as the X handler; Axes(1) must be the NumericYAxis.
        If Me.DataChart IsNot Nothing AndAlso Me.DataChart.Axes.Count >= 2 Then
            CType(Me.DataChart.Axes(1), NumericYAxis).CrossingValue = CType(utbYAxisCrossing.Value, Double)
            lblYAxis.Text = String.Format("{0}  {1}", My.Resources.YAxisCrossingValue, CType(utbYAxisCrossing.Value, Double))
        End If
    End Sub

#End Region ' public form

#Region "Form - protected"

#Region "InitializeForm"

    ''' <summary>
    ''' Initializes form - title, appearance, images for splitters and labels. 
    ''' </summary>
    Public Sub InitializeForm()
        ' Set sample browser caption.
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        Me.lblXAxis.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        Me.lblYAxis.Font = New Font(FontFamily.GenericSansSerif, 10.0F)

        ' Set the range before Value so the starting value always falls inside it.
        Me.utbXAxisCrossing.MinValue = 5000
        Me.utbXAxisCrossing.MaxValue = 12000
        Me.utbXAxisCrossing.Value = 5000

        Me.utbYAxisCrossing.MinValue = 0
        Me.utbYAxisCrossing.MaxValue = 1000
        Me.utbYAxisCrossing.Value = 0

        ' The handlers are not attached yet, so the labels must be filled here for the starting
        ' values.
        lblXAxis.Text = String.Format("{0}  {1}", My.Resources.XAxisCrossingValue, CType(utbXAxisCrossing.Value, Double))
        lblYAxis.Text = String.Format("{0}  {1}", My.Resources.YAxisCrossingValue, CType(utbYAxisCrossing.Value, Double))

    End Sub

#End Region ' InitializeForm

#Region "CreateChart"
    ''' <summary>
    ''' Builds the chart with the X axis and the area series both bound to data1. The series plots
    ''' each item's Volume.
    ''' </summary>
    Public Function CreateChart(data1 As System.Collections.IEnumerable) As UltraDataChart
        Dim chart As New UltraDataChart()
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New Infragistics.Win.DataVisualization.SolidColorBrush() With {.Color = Color.White}
        chart.Dock = DockStyle.Fill
        chart.DefaultAxisMajorStroke = Nothing
        chart.Padding = New Padding(0, 0, 20, 0)
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        Dim xAxis As New CategoryXAxis With {
            .Label = "Date",
            .LabelFontSize = 12,
            .LabelExtent = 30,
            .Stroke = New SolidColorBrush() With {.Color = Color.Black},
            .StrokeThickness = 2,
            .DataSource = data1,
            .LabelLocation = AxisLabelsLocation.OutsideBottom
        }
        AddHandler xAxis.FormatLabel, AddressOf OnAxisXFormatLabel

        Dim yAxis As New NumericYAxis With {
            .LabelFontSize = 12,
            .Stroke = New SolidColorBrush() With {.Color = Color.Black},
            .StrokeThickness = 2,
            .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right
        }
        AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel
        ' Each axis is paired with the other so that the CrossingValue the sliders set places it
        ' along that axis.
        xAxis.CrossingAxis = yAxis
        yAxis.CrossingAxis = xAxis

        Dim seriesAS As New AreaSeries With {
            .DataSource = data1,
            .ValueMemberPath = "Volume",
            .XAxis = xAxis,
            .YAxis = yAxis,
            .Brush = New SolidColorBrush() With {.Color = Color.MediumVioletRed},
            .MarkerType = MarkerType.None,
            .IsHighlightingEnabled = True
        }

        ' Keep X before Y: the slider handlers find the axes by index 0 and 1 and cast them, so
        ' swapping these lines breaks both casts.
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)
        chart.Series.Add(seriesAS)

        Return chart
    End Function

#End Region ' CreateChart

#End Region ' Form - protected

End Class
