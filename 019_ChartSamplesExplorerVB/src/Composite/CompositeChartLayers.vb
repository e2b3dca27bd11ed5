' Builds a composite chart from four layers: area, line, spline and spline area. Each layer draws
' one of the first four series of ultraChart1. On load, every layer is placed in the "topArea"
' chart area on that area's X and Y axes. Four editors then choose top or bottom for each layer,
' and any change to one of them re-places all four layers and redraws the chart.
#Region "Imports"
Imports Infragistics.UltraChart.Resources.Appearance
#End Region ' Imports

Namespace Composite

	Public Class CompositeChartLayers

		''' <summary>
		''' The chart keeps these layer objects after load, so later moves change the layers it
		''' already shows.
		''' </summary>
		Private areaLayer As ChartLayerAppearance = New ChartLayerAppearance()
		Private lineLayer As ChartLayerAppearance = New ChartLayerAppearance()
		Private splineLayer As ChartLayerAppearance = New ChartLayerAppearance()
		Private splineAreaLayer As ChartLayerAppearance = New ChartLayerAppearance()

		Public Sub New()
			Me.InitializeComponent()
		End Sub

		Private Sub CompositeChartLayers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
			areaLayer.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
			lineLayer.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
			splineLayer.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.SplineChart
			splineAreaLayer.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.SplineAreaChart

			' Series indexes 0 through 3 must already exist on the chart, and each layer gets
			' exactly one of them.
			areaLayer.Series.Add(ultraChart1.Series(0))
			lineLayer.Series.Add(ultraChart1.Series(1))
			splineLayer.Series.Add(ultraChart1.Series(2))
			splineAreaLayer.Series.Add(ultraChart1.Series(3))

			ultraChart1.CompositeChart.ChartLayers.Add(areaLayer)
			ultraChart1.CompositeChart.ChartLayers.Add(lineLayer)
			ultraChart1.CompositeChart.ChartLayers.Add(splineLayer)
			ultraChart1.CompositeChart.ChartLayers.Add(splineAreaLayer)

			' These keys must match chart areas and axes already defined on the chart.
			Dim topArea As ChartArea = ultraChart1.CompositeChart.ChartAreas.FromKey("topArea")
			Dim topAxisX As AxisItem = topArea.Axes.FromKey("axisX")
			Dim topAxisY As AxisItem = topArea.Axes.FromKey("axisY")

			' All layers start in the top area, whatever the editors first show.
			MoveLayer(areaLayer, topArea, topAxisX, topAxisY)
			MoveLayer(lineLayer, topArea, topAxisX, topAxisY)
			MoveLayer(splineLayer, topArea, topAxisX, topAxisY)
			MoveLayer(splineAreaLayer, topArea, topAxisX, topAxisY)
		End Sub

		''' <summary>
		''' The axes passed in should belong to the chart area passed in.
		''' </summary>
		Private Sub MoveLayer(ByVal layer As ChartLayerAppearance, ByVal chartArea As ChartArea, ByVal axisX As AxisItem, ByVal axisY As AxisItem)
			layer.ChartArea = chartArea
			layer.AxisX = axisX
			layer.AxisY = axisY
		End Sub

		Private Sub MoveLayer(ByVal layer As ChartLayerAppearance, ByVal chartAreaDescription As Integer)
			' Index 0 selects the top area and 1 the bottom area; any other value, such as -1,
			' leaves the layer where it was.
			Select Case chartAreaDescription
				Case 0
					Dim topArea As ChartArea = ultraChart1.CompositeChart.ChartAreas.FromKey("topArea")
					Dim topAxisX As AxisItem = topArea.Axes.FromKey("axisX")
					Dim topAxisY As AxisItem = topArea.Axes.FromKey("axisY")

					MoveLayer(layer, topArea, topAxisX, topAxisY)

				Case 1
					Dim bottomArea As ChartArea = ultraChart1.CompositeChart.ChartAreas.FromKey("bottomArea")
					Dim bottomAxisX As AxisItem = bottomArea.Axes.FromKey("axisX")
					Dim bottomAxisY As AxisItem = bottomArea.Axes.FromKey("axisY")

					MoveLayer(layer, bottomArea, bottomAxisX, bottomAxisY)

			End Select
		End Sub

		Private Sub editors_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles areaLayerEditor.ValueChanged, lineLayerEditor.ValueChanged, splineLayerEditor.ValueChanged, splineAreaLayerEditor.ValueChanged
			' Every layer is recomputed from its own editor, so the handler does not need to know
			' which editor raised the event.
			MoveLayer(areaLayer, areaLayerEditor.SelectedIndex)
			MoveLayer(lineLayer, lineLayerEditor.SelectedIndex)
			MoveLayer(splineLayer, splineLayerEditor.SelectedIndex)
			MoveLayer(splineAreaLayer, splineAreaLayerEditor.SelectedIndex)
			ultraChart1.InvalidateLayers()
		End Sub
	End Class
End Namespace
