' Works on the series primitives already in the chart scene and redraws the rows labelled "Y2"
' against the secondary value axis, then draws a two-entry legend to the right of the grid.
' FillSceneGraph chooses the line or scatter pass from the component's chart type and then adds
' the legend. Both passes look up axes in the Grid hashtable by the keys "X", "Y" and "Y2", so the
' host must fill that table before the scene is drawn. Series colors and draw styles come from
' each axis's appearance, and the remaining properties only store what the host assigns.
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.ColorModel
Imports Infragistics.UltraChart.Data

''' <summary>
''' This layer provides a custom renderer for either of the Line or Scatter chart.
''' </summary>
Public Class MyLayer
	Implements ILayer
	''' <summary>
	''' Backing fields for the ILayer chart references; they stay Nothing until the host sets the
	''' matching properties.
	''' </summary>
	Private component As IChartComponent = Nothing
	Private core As ChartCore = Nothing
	Private colorModel As IColorModel
	Private data As IChartData

	''' <summary>
	''' Axis table keyed by axis name; the Grid setter can replace it with another table.
	''' </summary>
	Dim theGrid As New Hashtable()

	Public Sub FillSceneGraph(ByVal scene As Infragistics.UltraChart.Core.SceneGraph) Implements ILayer.FillSceneGraph
		' Other chart types get no series pass but still receive the legend below.
		Select Case ChartComponent.ChartType
			Case ChartType.LineChart
				FillSceneGraphLine(scene)
			Case ChartType.ScatterChart
				FillSceneGraphScatter(scene)
		End Select
		FillSceneGraphLegend(scene)
	End Sub

	Public Sub FillSceneGraphLegend(ByVal scene As Infragistics.UltraChart.Core.SceneGraph)
		' The legend starts 45 pixels right of the grid and ends 5 pixels short of the border
		' layer's width; with a grid right edge of 400 and a border width of 600, startX is 445
		' and lw is 150.
		Dim startX As Integer = ChartCore.GridLayerBounds.Right + 45
		Dim lw As Integer = CType(ChartCore.GetBorderLayer(), Layer).OuterBound.Width - startX - 5
		Dim y As Integer = 20
		' The legend keeps a 20 pixel margin above and below, so its height is this layer's height
		' minus 40.
		Dim h As Integer = OuterBound.Height - y * 2
		Dim r As New System.Drawing.Rectangle(startX, y, lw, h)

		Dim gc As New GraphicsContext()
		' Clearing the clip before the legend primitives lets them draw in the area outside the
		' grid bounds.
		gc.ResetClip()
		scene.Add(gc)

		Dim b As New Box(r, New LineStyle())
		Dim bLegendBorder As New PaintElement()

		bLegendBorder.ElementType = PaintElementType.Gradient

		bLegendBorder.Fill = Color.White
		bLegendBorder.FillStopColor = Color.Silver
		bLegendBorder.FillOpacity = 255
		bLegendBorder.FillStopOpacity = 255
		bLegendBorder.FillGradientStyle = GradientStyle.ForwardDiagonal

		b.PE = bLegendBorder
		scene.Add(b)

		' Each legend entry is a 20 by 20 swatch inset 10 pixels, with its caption 25 pixels to
		' the right; the second entry sits 25 pixels lower.
		Dim bLine As New Box(New System.Drawing.Point(r.X + 10, r.Y + 10), 20, 20, New LineStyle())
		bLine.PE.Fill = Color.Blue
		scene.Add(bLine)
		Dim txtLine As New Text(New System.Drawing.Point(r.X + 35, r.Y + 20), My.Resources.PlottedOnYAxis)
		txtLine.labelStyle.Font = New Font("Arial", 11)
		txtLine.labelStyle.FontColor = Color.Blue

		scene.Add(txtLine)

		Dim hatchBox As New Box(New System.Drawing.Point(r.X + 10, r.Y + 35), 20, 20, New LineStyle())
		hatchBox.PE = New PaintElement()
		hatchBox.PE.ElementType = PaintElementType.Hatch
		hatchBox.PE.Fill = Color.Red
		hatchBox.PE.FillStopColor = Color.Transparent
		hatchBox.PE.Hatch = FillHatchStyle.SmallConfetti

		scene.Add(hatchBox)
		Dim txtBar As New Text(New System.Drawing.Point(r.X + 35, r.Y + 45), My.Resources.PlottedOnY2Axis)
		txtBar.labelStyle.Font = New Font("Arial", 11)
		txtBar.labelStyle.FontColor = Color.Red
		scene.Add(txtBar)
	End Sub

	Public Sub FillSceneGraphLine(ByVal scene As Infragistics.UltraChart.Core.SceneGraph)
		Dim yAxis As IAdvanceAxis = CType(Grid("Y"), IAdvanceAxis)
		Dim y2Axis As IAdvanceAxis = CType(Grid("Y2"), IAdvanceAxis)
		Dim yAxAp As AxisAppearance = CType(CType(Grid("Y"), Global.Infragistics.UltraChart.Core.Axis.Axis).GetAppearance(), AxisAppearance)
		Dim y2AxAp As AxisAppearance = CType(CType(Grid("Y2"), Global.Infragistics.UltraChart.Core.Axis.Axis).GetAppearance(), AxisAppearance)
		Dim xAxis As IAdvanceAxis = CType(Grid("X"), IAdvanceAxis)

		' With a custom range, copying RangeMin and RangeMax into Minimum and Maximum makes Map
		' below use that range instead of the computed one.
		If y2AxAp.RangeType = AxisRangeType.Custom Then
			y2Axis.Minimum = y2Axis.RangeMin
			y2Axis.Maximum = y2Axis.RangeMax
		End If

		Dim primitive As Infragistics.UltraChart.Core.Primitives.Primitive
		For Each primitive In scene
			If TypeOf primitive Is Polyline Then
				Dim line As Polyline = CType(primitive, Polyline)
				' A series is matched by the row label of its first point, which must be exactly
				' "Y2"; indexing points(0) assumes the polyline has at least one point.
				If Me.ChartData.GetRowLabel(line.points(0).Row) = "Y2" Then
					line.PE.Fill = y2AxAp.LineColor
					line.PE.Stroke = y2AxAp.LineColor
					line.lineStyle.DrawStyle = y2AxAp.LineDrawStyle
					Dim dp As DataPoint
					For Each dp In line.points
						' Only the vertical position is remapped onto the Y2 axis; each point
						' keeps the horizontal position the chart already gave it.
						dp.point.Y = CInt(y2Axis.Map(dp.Value))
					Next dp
				Else
					line.PE.Fill = yAxAp.LineColor
					line.PE.Stroke = yAxAp.LineColor
					line.lineStyle.DrawStyle = yAxAp.LineDrawStyle
				End If
			End If
		Next
	End Sub

	Public Sub FillSceneGraphScatter(ByVal scene As Infragistics.UltraChart.Core.SceneGraph)

		' The cast requires the chart layer's appearance to be a ScatterChartAppearance, which
		' holds in the scatter case.
		Dim csApp As ScatterChartAppearance = CType(ChartCore.GetChartLayer().GetAppearance(), ScatterChartAppearance)

		'  By default, the first data column is assigned to the x axis
		'  and the second data column is assigned to the y axis
		Dim xytables As Integer = csApp.ColumnX 'Set X Column
		Dim xytable2 As Integer = csApp.ColumnY 'Set Y Column
		Dim yAxis As IAdvanceAxis = CType(Grid("Y"), IAdvanceAxis)
		Dim y2Axis As IAdvanceAxis = CType(Grid("Y2"), IAdvanceAxis)
		Dim yAxAp As AxisAppearance = CType(CType(Grid("Y"), Global.Infragistics.UltraChart.Core.Axis.Axis).GetAppearance(), AxisAppearance)
		Dim y2AxAp As AxisAppearance = CType(CType(Grid("Y2"), Global.Infragistics.UltraChart.Core.Axis.Axis).GetAppearance(), AxisAppearance)
		Dim xAxis As IAdvanceAxis = CType(Grid("X"), IAdvanceAxis)

		'  Enumerate through the scene and look for point sets
		Dim primitive As Primitive
		For Each primitive In scene
			If TypeOf primitive Is PointSet Then
				Dim ptSet As PointSet = CType(primitive, PointSet)

				' The style is set on the parent polyline of the first point, so sets with no
				' first point or no parent are skipped.
				If ptSet.points(0) Is Nothing Then
					Continue For
				End If
				If ptSet.points(0).PolylineParent Is Nothing Then
					Continue For
				End If
				'  If the data series belongs to the second value axis,
				'  set the the line and fill color to the line color of the
				'  second value axis and draw the points using the y2Axis
				'  instance to map values to coordinates
				If ChartData.GetRowLabel(ptSet.points(0).Row) = "Y2" Then
					ptSet.points(0).PolylineParent.PE.Fill = y2AxAp.LineColor
					ptSet.points(0).PolylineParent.PE.Stroke = y2AxAp.LineColor
					ptSet.points(0).PolylineParent.lineStyle.DrawStyle = y2AxAp.LineDrawStyle
					'  Enumerate through the point set and map the x,y values to
					'  a display coordinate using the appropriate axis instance
					Dim dp As DataPoint
					For Each dp In ptSet.points
						If Not dp Is Nothing Then
							Dim x, y As Double

							' Coordinates are read again from the data table using the configured
							' X and Y columns, rather than from the point's own value.
							x = ChartData.GetValue(dp.Row, xytables)
							y = ChartData.GetValue(dp.Row, xytable2)
							' Both axes are remapped and CInt rounds the mapped values to whole
							' pixels.
							dp.point = New Point(CInt(xAxis.Map(x)), CInt(y2Axis.Map(y)))
						End If
					Next
				Else
					' Primary-axis series get their color but keep their existing draw style.
					ptSet.points(0).PolylineParent.PE.Fill = yAxAp.LineColor
					ptSet.points(0).PolylineParent.PE.Stroke = yAxAp.LineColor
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Returns the same fixed text regardless of the data.
	''' </summary>
	Public Function GetDataInvalidMessage() As String Implements ILayer.GetDataInvalidMessage
		Return "My Layer 3D"
	End Function

	''' <summary>
	''' Equals OuterBound unless CalculateInnerBounds is overridden.
	''' </summary>
	Public Function GetInnerBounds() As Rectangle
		Return innerBounds
	End Function

	Public Property Grid() As System.Collections.Hashtable Implements ILayer.Grid
		Get
			Return theGrid
		End Get
		Set(ByVal Value As System.Collections.Hashtable)
			theGrid = Value
		End Set
	End Property

	Dim layerName As String = String.Empty
	Public Property LayerID() As String Implements ILayer.LayerID
		Get
			Return layerName
		End Get
		Set(ByVal Value As String)
			layerName = Value
		End Set
	End Property

	Dim outerBounds As New Rectangle(0, 0, 0, 0)
	Dim innerBounds As New Rectangle(0, 0, 0, 0)
	Public Property OuterBound() As Rectangle Implements ILayer.OuterBound
		Get
			Return outerBounds
		End Get
		Set(ByVal Value As Rectangle)
			outerBounds = Value
			' Inner bounds are recomputed on every assignment, so they always follow the latest
			' outer bounds.
			CalculateInnerBounds()
		End Set
	End Property

	''' <summary>
	''' The layer starts hidden until the host sets Visible.
	''' </summary>
	Dim amVisible As Boolean = False
	Public Property Visible() As Boolean Implements ILayer.Visible
		Get
			Return amVisible
		End Get
		Set(ByVal Value As Boolean)
			amVisible = Value
		End Set
	End Property

	''' <summary>
	''' Copies the outer rectangle unchanged; a subclass can override this to inset the drawing
	''' area.
	''' </summary>
	Protected Overridable Sub CalculateInnerBounds()
		innerBounds = New Rectangle(outerBounds.X, outerBounds.Y, outerBounds.Width, outerBounds.Height)
	End Sub


#Region "IHasChartData Members"
	Public Property ChartColorModel() As IColorModel Implements ILayer.ChartColorModel
		Get
			Return colorModel
		End Get
		Set(ByVal Value As IColorModel)
			colorModel = Value
		End Set
	End Property

	Public Property ChartComponent() As IChartComponent Implements ILayer.ChartComponent
		Get
			Return component
		End Get
		Set(ByVal Value As IChartComponent)
			component = Value
		End Set
	End Property

	Public Property ChartCore() As ChartCore Implements ILayer.ChartCore
		Get
			Return core
		End Get
		Set(ByVal Value As ChartCore)
			core = Value
		End Set
	End Property

	''' <summary>
	''' Both series passes read row labels and, for scatter, cell values through this reference, so
	''' it must be set before FillSceneGraph runs.
	''' </summary>
	Public Property ChartData() As IChartData Implements ILayer.ChartData
		Get
			Return data
		End Get
		Set(ByVal Value As IChartData)
			data = Value
		End Set
	End Property

#End Region
End Class
