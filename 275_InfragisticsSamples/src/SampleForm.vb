' Shows energy production data on a radial chart whose series type the user picks from a combo
' box. On Load the form applies a theme if one is found, fills captions and the combo list, builds
' a legend, and puts a pie chart in the center panel. Changing the combo selection removes and
' disposes the current chart and builds a new one from the same data sample. Each chart build also
' replaces the legend, so legend and chart are recreated together. The reset button only resets
' zoom on the chart currently shown.
Imports System
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Extension.Utilities
Imports Infragistics.Extension.Models

Imports Infragistics.Win.DataVisualization
Imports System.Windows


Partial Public Class SampleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The chart currently hosted in PanelCenter; it is replaced, not modified, whenever the series
    ''' type changes.
    ''' </summary>
    Protected DataChart As UltraDataChart
    ''' <summary>
    ''' Created once in Load and passed to every chart built afterwards, so switching series types
    ''' binds to the same data again instead of reloading it.
    ''' </summary>
    Protected DataSample As EnergyProductionDataSample
    ''' <summary>
    ''' The single legend on the form; CreateLegend disposes it and assigns a new one, and series
    ''' created after that point at the new instance.
    ''' </summary>
    Protected ChartLegend As UltraLegend

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf SampleForm_Load
    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs)
        ' load theme resource
        Using themeStream As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' When no theme stream is returned, loading is skipped and the default styling stays.
            If themeStream IsNot Nothing Then
                StyleManager.Load(themeStream)
            End If
        End Using

        ' InitializeForm runs before the ValueChanged handler is attached, so selecting index 0
        ' there cannot trigger a second chart build.
        InitializeForm()
        ' create legend
        CreateLegend()

        ' The data must exist before CreateChart, which binds both axes and series to it.
        DataSample = New EnergyProductionDataSample()
      
        ' create chart
        DataChart = Me.CreateChart(DataSample, "RadialPieSeries")
        ' The default type matches the combo entry selected at index 0 in InitializeForm.
        PanelCenter.ClientArea.Controls.Add(DataChart)

        'Handle Reset Zoom BUtton
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click

        'Handle Series Type Selection
        AddHandler cmbSeriesTypes.ValueChanged, AddressOf cmbSeriesTypes_ValueChanged

    End Sub

    Private Sub btnResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The guard covers a click that arrives before any chart has been assigned.
        If DataChart IsNot Nothing Then
            DataChart.ResetZoom()
        End If

    End Sub

    Private Sub cmbSeriesTypes_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim combo As UltraWinEditors.UltraComboEditor = TryCast(sender, UltraWinEditors.UltraComboEditor)

        If combo IsNot Nothing Then
            ' The old chart is disposed only after it is removed from the panel, and only if the
            ' panel held a control.
            If PanelCenter.ClientArea.Controls.Count > 0 Then
                PanelCenter.ClientArea.Controls.Clear()
                If DataChart IsNot Nothing Then
                    DataChart.Dispose()
                End If
            End If

            ' Items were added as plain strings, so DataValue is the series name passed straight
            ' to CreateChart's Select Case; a name matching no Case yields a chart with axes but
            ' no series.
            Dim type As String = combo.SelectedItem.DataValue.ToString()

            DataChart = Me.CreateChart(DataSample, type)
            PanelCenter.ClientArea.Controls.Add(DataChart)
        End If

    End Sub

    Public Sub InitializeForm()

        ' Caption and code-viewer details come from project resources rather than literals.
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

        Me.lblSeriesTypes.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.btnResetZoom.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)

        ' The pie entry is added and selected before the others, so index 0 is the pie type that
        ' Load builds first.
        Me.cmbSeriesTypes.Items.Add("RadialPieSeries")
        Me.cmbSeriesTypes.SelectedIndex = 0

        Me.cmbSeriesTypes.Items.Add("RadialColumnSeries")
        Me.cmbSeriesTypes.Items.Add("RadialLineSeries")
        Me.cmbSeriesTypes.Items.Add("RadialAreaSeries")

    End Sub

    ''' <summary>
    ''' Builds a new chart with its own pair of axes on every call. Both series of the chosen type
    ''' share one angle axis, with one category step per item, and one radius axis. Each series
    ''' reads its Oil or Gas member from the shared data.
    ''' </summary>
    Public Function CreateChart(ByVal data As EnergyProductionDataSample, ByVal seriesType As String) As UltraDataChart

        ' Create the UltraDataChart, then create Axis and series to add to the UltraDataChart

        Dim chart As New UltraDataChart() With
        {
            .Width = 400,
            .Height = 200,
            .Dock = DockStyle.Fill
        }

        ' Set chart background
        chart.BackColor = System.Drawing.Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With
        {
            .Color = System.Drawing.Color.White
        }
        ' Zooming is enabled on both directions, which gives the Reset Zoom button something to
        ' undo.
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        Dim catAxisAngle As New CategoryAngleAxis() With
        {
            .Interval = 1D,
            .DataSource = data,
            .Label = "Country"
        }

        ' The radius range is fixed at 100 to 500 instead of being derived from the data, so every
        ' series type draws on the same scale; the 0.1 inner extent keeps a small empty ring at
        ' the center.
        Dim numAxisRadius As New NumericRadiusAxis() With
        {
            .MinimumValue = 100D,
            .MaximumValue = 500D,
            .InnerRadiusExtentScale = 0.1,
            .LabelLocation = AxisLabelsLocation.InsideBottom
        }

        ' Every case calls CreateLegend before building its series, so the series bind to the
        ' freshly created ChartLegend.
        Select Case seriesType
            Case "RadialPieSeries"
                CreateLegend()

                ' Oil and Gas series are identical apart from ValueMemberPath and Title, so both
                ' share the same axes and legend.
                Dim radialSeriesOilPie As New RadialPieSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 3,
                .ValueMemberPath = "Oil",
                .Legend = ChartLegend,
                .Title = My.Resources.Resources.Legend_Oil,
                .MarkerType = MarkerType.None
            }

                Dim radialSeriesGasPie As New RadialPieSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 3,
                .ValueMemberPath = "Gas",
                .Title = My.Resources.Resources.Legend_Gas,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.None
            }
                chart.Series.Add(radialSeriesOilPie)
                chart.Series.Add(radialSeriesGasPie)

            Case "RadialColumnSeries"
                CreateLegend()

                ' Columns use thickness 1, while the pie, line and area series use 3.
                Dim radialSeriesOilCol As New RadialColumnSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 1,
                .ValueMemberPath = "Oil",
                .Title = My.Resources.Resources.Legend_Oil,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.None
            }

                Dim radialSeriesGasCol As New RadialColumnSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 1,
                .ValueMemberPath = "Gas",
                .Title = My.Resources.Resources.Legend_Gas,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.None
            }
                chart.Series.Add(radialSeriesOilCol)
                chart.Series.Add(radialSeriesGasCol)

            Case "RadialLineSeries"
                CreateLegend()

                ' Line series are the only type drawn with Circle markers; the others use none.
                Dim radialSeriesOilLine As New RadialLineSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 3,
                .ValueMemberPath = "Oil",
                .Title = My.Resources.Resources.Legend_Oil,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.Circle
            }

                Dim radialSeriesGasLine As New RadialLineSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 3,
                .ValueMemberPath = "Gas",
                .Title = My.Resources.Resources.Legend_Gas,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.Circle
            }
                chart.Series.Add(radialSeriesOilLine)
                chart.Series.Add(radialSeriesGasLine)

            Case "RadialAreaSeries"
                CreateLegend()

                Dim radialSeriesOilArea As New RadialAreaSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 3,
                .ValueMemberPath = "Oil",
                .Title = My.Resources.Resources.Legend_Oil,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.None
            }

                Dim radialSeriesGasArea As New RadialAreaSeries() With
            {
                .DataSource = data,
                .AngleAxis = catAxisAngle,
                .ValueAxis = numAxisRadius,
                .Thickness = 3,
                .ValueMemberPath = "Gas",
                .Title = My.Resources.Resources.Legend_Gas,
                .Legend = ChartLegend,
                .MarkerType = MarkerType.None
            }
                chart.Series.Add(radialSeriesOilArea)
                chart.Series.Add(radialSeriesGasArea)


        End Select

        ' Add Axis to UltraDataChart
        chart.Axes.Add(catAxisAngle)
        ' Axes are added after the series, which already hold direct references to these same axis
        ' objects.
        chart.Axes.Add(numAxisRadius)

        Return chart

    End Function

    Private Sub CreateLegend()
        ' The previous legend is disposed before being replaced, so only one legend control
        ' remains on the form.
        If ChartLegend IsNot Nothing Then
            ChartLegend.Dispose()
        End If

        ' legend
        ChartLegend = New UltraLegend() With
        {
            .Visible = True,
            .BackColor = System.Drawing.Color.White,
            .Size = New System.Drawing.Size(120, 80),
            .Location = New System.Drawing.Point(10, 135)
        }
        ' The legend lives on the form itself, not in the panel, at a fixed 120 by 80 size and
        ' position; BringToFront keeps it above the docked panel and chart.
        Me.Controls.Add(ChartLegend)
        ChartLegend.BringToFront()
    End Sub
End Class
