' Drives the composite chart's first legend from the form's controls. Three check boxes choose
' which keyed chart layers the legend lists, a position editor places the legend and resizes the
' first chart area around it, and two color editors set the legend's fill and border. Each control
' event calls only its matching update method. The form's Load handler runs all three through
' UpdateLegend, so the legend matches the controls before it is first shown.
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Data
Imports Infragistics.UltraChart.Core.Layers

Namespace Composite
Public Class CompositeLegend
	Inherits System.Windows.Forms.Form

	Public Sub New()
		'
		' Required for Windows Form Designer support
		'
		Me.InitializeComponent()
	End Sub

    ''' <summary>
    ''' Toggling any of the three check boxes rebuilds the legend's whole layer list, not just the
    ''' layer that changed.
    ''' </summary>
    Private Sub checkedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles includeScatterLayer.CheckedChanged, includeLineLayer.CheckedChanged, includeColumnLayer.CheckedChanged
        UpdateLayers()
    End Sub

    Private Sub legendPositionEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles legendPositionEditor.ValueChanged
        UpdateLegendLocation()
    End Sub

    Private Sub colorEditors_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles legendFillColorEditor.ValueChanged, legendBorderColorEditor.ValueChanged
        UpdateLegendColors()
    End Sub

    ''' <summary>
    ''' Each step sets its own legend or chart area properties, so the order of these calls doesn't
    ''' change the result.
    ''' </summary>
    Private Sub UpdateLegend()
        UpdateLegendColors()
        UpdateLayers()
        UpdateLegendLocation()
    End Sub

    Private Sub UpdateLegendColors()
        ultraChart1.CompositeChart.Legends(0).PE.Fill = Me.legendFillColorEditor.Color
        ultraChart1.CompositeChart.Legends(0).Border.Color = Me.legendBorderColorEditor.Color
    End Sub

    ''' <summary>
    ''' The layers are looked up by the keys "columnLayer", "scatterLayer" and "lineLayer", so those
    ''' keys must match the layers defined on the chart.
    ''' </summary>
    Private Sub UpdateLayers()
        Dim columnLayer As ChartLayerAppearance = ultraChart1.CompositeChart.ChartLayers.FromKey("columnLayer")
        Dim scatterLayer As ChartLayerAppearance = ultraChart1.CompositeChart.ChartLayers.FromKey("scatterLayer")
        Dim lineLayer As ChartLayerAppearance = ultraChart1.CompositeChart.ChartLayers.FromKey("lineLayer")
        Dim legend As Infragistics.UltraChart.Resources.Appearance.CompositeLegend = ultraChart1.CompositeChart.Legends(0)
        ' Clearing first stops repeated calls from adding duplicate entries. The list is always
        ' rebuilt in column, line, scatter order, whatever order the boxes were ticked in.
        legend.ChartLayers.Clear()

        If includeColumnLayer.Checked Then legend.ChartLayers.Add(columnLayer)
        If includeLineLayer.Checked Then legend.ChartLayers.Add(lineLayer)
        If includeScatterLayer.Checked Then legend.ChartLayers.Add(scatterLayer)
    End Sub

    ''' <summary>
    ''' Uses fixed percentage rectangles (x, y, width, height) for the legend and the first chart
    ''' area. Text that matches none of the four cases leaves both unchanged.
    ''' </summary>
    Private Sub UpdateLegendLocation()
        Dim legend As Infragistics.UltraChart.Resources.Appearance.CompositeLegend = ultraChart1.CompositeChart.Legends(0)

        Select Case legendPositionEditor.Text
            Case "Left"
                legend.BoundsMeasureType = MeasureType.Percentage
                ' Bounds are percentages of the chart: the legend spans x 0–30, and the chart area
                ' starts at x 30.
                legend.Bounds = New Rectangle(0, 5, 30, 20)

                ' chart area appears to the right of the legend
                ultraChart1.CompositeChart.ChartAreas(0).BoundsMeasureType = MeasureType.Percentage
                ultraChart1.CompositeChart.ChartAreas(0).Bounds = New Rectangle(30, 0, 70, 100)
            Case "Right"
                legend.BoundsMeasureType = MeasureType.Percentage
                ' The legend spans x 68–100 while the chart area ends at x 70, so the two overlap
                ' by 2 percent of the width.
                legend.Bounds = New Rectangle(68, 5, 32, 20)

                ' chart area appears to the left of the legend
                ultraChart1.CompositeChart.ChartAreas(0).BoundsMeasureType = MeasureType.Percentage
                ultraChart1.CompositeChart.ChartAreas(0).Bounds = New Rectangle(0, 0, 70, 100)
            Case "Top"
                legend.BoundsMeasureType = MeasureType.Percentage
                ' The legend covers y 5–20, and the chart area starts at y 20, directly beneath
                ' it.
                legend.Bounds = New Rectangle(25, 5, 50, 15)

                ' chart area appears beneath the legend
                ultraChart1.CompositeChart.ChartAreas(0).BoundsMeasureType = MeasureType.Percentage
                ultraChart1.CompositeChart.ChartAreas(0).Bounds = New Rectangle(0, 20, 100, 80)
            Case "Bottom"
                legend.BoundsMeasureType = MeasureType.Percentage
                ' The legend covers y 80–95, starting where the chart area's bottom edge sits at y
                ' 80 (0 + 80).
                legend.Bounds = New Rectangle(25, 80, 50, 15)

                ' chart area is above the legend
                ultraChart1.CompositeChart.ChartAreas(0).BoundsMeasureType = MeasureType.Percentage
                ultraChart1.CompositeChart.ChartAreas(0).Bounds = New Rectangle(0, 0, 100, 80)
        End Select
    End Sub

    ''' <summary>
    ''' Applies all three updates once, so the initial chart reflects the editors' starting values.
    ''' </summary>
    Private Sub CompositeLegend_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        UpdateLegend()
    End Sub
End Class
End Namespace
