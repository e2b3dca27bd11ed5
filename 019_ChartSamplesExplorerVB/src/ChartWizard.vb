' Shows one chart control whose type the user picks from a combo box holding every name in the
' ChartType enumeration. On load, twelve OLE DB adapters fill one shared typed dataset, and
' BindData then points the chart at the table that suits the chosen type. Changing the selection
' sets ChartType first and then calls BindData again. Five track bars copy their values straight
' into the chart's 3D rotation, scale and perspective settings.
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinChart
Imports System.Data.OleDb

Public Class ChartWizard

	Public Sub New()
		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()


	End Sub

	''' <summary>
	''' Fills the combo box before anything else, so BindData always receives a string that is a
	''' valid enum name.
	''' </summary>
	Private Sub ChartWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		For Each charttype As String In System.Enum.GetNames(GetType(Infragistics.UltraChart.Shared.Styles.ChartType))
			comboBox1.Items.Add(charttype)
		Next charttype


		' Selects the list entry whose text begins with the chart's current type name. This
		' changes the selected index, so comboBox1_SelectedIndexChanged runs here, before any
		' adapter has filled the dataset.
		comboBox1.SelectedItem = comboBox1.Items(comboBox1.FindString(System.Enum.GetName(GetType(Infragistics.UltraChart.Shared.Styles.ChartType), ultraChart1.ChartType), 0))

		' All twelve adapters fill the same dataset, each into its own table. Adapter 12 runs
		' before adapter 11.
		oleDbDataAdapter1.Fill(dataSet11)
		oleDbDataAdapter2.Fill(dataSet11)
		oleDbDataAdapter3.Fill(dataSet11)
		oleDbDataAdapter4.Fill(dataSet11)
		oleDbDataAdapter5.Fill(dataSet11)
		oleDbDataAdapter6.Fill(dataSet11)
		oleDbDataAdapter7.Fill(dataSet11)
		oleDbDataAdapter8.Fill(dataSet11)
		oleDbDataAdapter9.Fill(dataSet11)
		oleDbDataAdapter10.Fill(dataSet11)
		oleDbDataAdapter12.Fill(dataSet11)
		oleDbDataAdapter11.Fill(dataSet11)

		BindData(comboBox1.SelectedItem.ToString())
	End Sub

	''' <summary>
	''' Takes a ChartType name as a string and applies a common axis and title baseline. It then
	''' picks the dataset table for that name and rebinds the chart. comboBox1_SelectedIndexChanged
	''' sets ultraChart1.ChartType before calling here, so this method only supplies the data and
	''' layout tweaks.
	''' </summary>
	Private Sub BindData(ByVal charttype As String)
		ultraChart1.Tooltips.HighlightDataPoint = False

		' Tick styles on all six axes go back to Smart on every call, so a Percentage style set by
		' an earlier ColumnChart, AreaChart or ColumnLineChart choice is cleared. Y.Extent is not
		' reset here.
		ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		ultraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart

		ultraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		ultraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		ultraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart

		ultraChart1.Axis.X.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		ultraChart1.Axis.Y.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		ultraChart1.Axis.Z.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		ultraChart1.Axis.X2.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		ultraChart1.Axis.Y2.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		ultraChart1.Axis.Z2.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle

		ultraChart1.Axis.X.LineThickness = 1
		ultraChart1.Axis.Y.LineThickness = 1
		ultraChart1.Axis.Z.LineThickness = 1

		ultraChart1.Axis.X2.LineThickness = 1
		ultraChart1.Axis.Y2.LineThickness = 1
		ultraChart1.Axis.Z2.LineThickness = 1

		' All four titles are hidden on every call, whatever the chart type.
		ultraChart1.TitleBottom.Visible = False
		ultraChart1.TitleTop.Visible = False
		ultraChart1.TitleLeft.Visible = False
		ultraChart1.TitleRight.Visible = False

		' Matches the exact enum name. A name with no case, or with an empty case such as
		' "Composite" or "ProbablityChart", leaves DataSource as it was, so the chart keeps the
		' previous type's data.
		Select Case charttype
			Case "ColumnChart"
				' Column and bar charts set Y.Extent to 30, and heat maps set it to 40. Any other
				' type keeps whatever extent was last set.
				ultraChart1.Axis.Y.Extent = 30
				ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
				ultraChart1.Data.DataSource = dataSet11.BarColumnData
				ultraChart1.Data.DataBind()
			Case "BarChart"
				ultraChart1.Axis.Y.Extent = 30
				' Cases with and without DirectCast(..., Object) hand DataSource the same table,
				' so the cast does not change what gets bound.
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "AreaChart"
				ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
				' AreaChart binds BarColumnData, while AreaChart3D, the line and spline types,
				' PolarChart and ScatterLineChart all bind LineAreaData.
				ultraChart1.Data.DataSource = dataSet11.BarColumnData
				ultraChart1.Data.DataBind()
			Case "LineChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			' Pie and doughnut types, both 2D and 3D, share PieData. Bubble and scatter share
			' BubbleScatterData.
			Case "PieChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.PieData, Object)
				ultraChart1.Data.DataBind()
			Case "BubbleChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BubbleScatterData, Object)
				ultraChart1.Data.DataBind()
			Case "ScatterChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BubbleScatterData, Object)
				ultraChart1.Data.DataBind()
			Case "HeatMapChart"
				ultraChart1.Axis.Y.Extent = 40
				ultraChart1.Data.DataSource = DirectCast(dataSet11.HeatData, Object)
				ultraChart1.Data.DataBind()
			Case "BarChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "ColumnChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "AreaChart3D"
				ultraChart1.Data.DataSource = dataSet11.LineAreaData
				ultraChart1.Data.DataBind()
			Case "LineChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			Case "HeatMapChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.HeatData, Object)
				ultraChart1.Data.DataBind()
			Case "PieChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.PieData, Object)
				ultraChart1.Data.DataBind()
			Case "CandleChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.CandleData, Object)
				ultraChart1.Data.DataBind()
			Case "StackBarChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "StackColumnChart"
				ultraChart1.Data.DataSource = dataSet11.BarColumnData
				ultraChart1.Data.DataBind()
			Case "Stack3DColumnChart"
				ultraChart1.Data.DataSource = dataSet11.BarColumnData
				ultraChart1.Data.DataBind()
			Case "Stack3DBarChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "RadarChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.RadarData, Object)
				ultraChart1.Data.DataBind()
			Case "DoughnutChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.PieData, Object)
				ultraChart1.Data.DataBind()
			Case "SplineChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			Case "SplineAreaChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			' Both the primary and secondary X axes get Percentage ticks here, the only case that
			' overrides X2.
			Case "ColumnLineChart"
				ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
				ultraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
				ultraChart1.Data.DataSource = dataSet11.BarColumnData
				ultraChart1.Data.DataBind()
			Case "ScatterLineChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			' Step line and step area share StepAreaData.
			Case "StepLineChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.StepAreaData, Object)
				ultraChart1.Data.DataBind()
			Case "StepAreaChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.StepAreaData, Object)
				ultraChart1.Data.DataBind()
			' Gantt and box charts each have a table of their own.
			Case "GanttChart"
				ultraChart1.Data.DataSource = dataSet11.GanttData
				ultraChart1.Data.DataBind()
			Case "PolarChart"
				ultraChart1.Data.DataSource = dataSet11.LineAreaData
				ultraChart1.Data.DataBind()
			Case "ParetoChart"
				ultraChart1.Data.DataSource = dataSet11.BarColumnData
				ultraChart1.Data.DataBind()
			Case "StackAreaChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			Case "StackLineChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			Case "StackSplineChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()
			Case "StackSplineAreaChart"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.LineAreaData, Object)
				ultraChart1.Data.DataBind()

			Case "Composite"

			Case "DoughnutChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.PieData, Object)
				ultraChart1.Data.DataBind()
			' The four cylinder variants reuse BarColumnData, like the flat and stacked bar and
			' column types.
			Case "CylinderStackColumnChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "CylinderStackBarChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "CylinderColumnChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "CylinderBarChart3D"
				ultraChart1.Data.DataSource = DirectCast(dataSet11.BarColumnData, Object)
				ultraChart1.Data.DataBind()
			Case "BoxChart"
				ultraChart1.Data.DataSource = dataSet11.BoxData
				ultraChart1.Data.DataBind()
			Case "ProbablityChart"

		End Select
	End Sub

	''' <summary>
	''' The item text came from Enum.GetNames, so Enum.Parse turns it back into the matching
	''' ChartType value.
	''' </summary>
	Private Sub comboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged
		Dim chartname As Infragistics.UltraChart.Shared.Styles.ChartType = CType([Enum].Parse(GetType(Infragistics.UltraChart.Shared.Styles.ChartType), comboBox1.SelectedItem.ToString()), Infragistics.UltraChart.Shared.Styles.ChartType)

		' The type is assigned before BindData, so the new data source is bound to a chart that
		' already has the new type.
		ultraChart1.ChartType = chartname
		BindData(comboBox1.SelectedItem.ToString())
	End Sub

	''' <summary>
	''' Scroll fires only when the user moves the bar. The chart keeps its own XRotation until the
	''' first move, even if the bar starts at a different value.
	''' </summary>
	Private Sub trackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackBar1.Scroll
		ultraChart1.Transform3D.XRotation = trackBar1.Value
	End Sub

	''' <summary>
	''' Each move copies the bar value into YRotation unchanged.
	''' </summary>
	Private Sub trackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackBar2.Scroll
		ultraChart1.Transform3D.YRotation = trackBar2.Value
	End Sub

	''' <summary>
	''' trackBar4, not trackBar3, drives ZRotation.
	''' </summary>
	Private Sub trackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackBar4.Scroll
		ultraChart1.Transform3D.ZRotation = trackBar4.Value
	End Sub

	''' <summary>
	''' trackBar3 drives Scale. Its value is passed on with no conversion.
	''' </summary>
	Private Sub trackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackBar3.Scroll
		ultraChart1.Transform3D.Scale = trackBar3.Value
	End Sub

	''' <summary>
	''' trackBar5 drives Perspective, again with the raw bar value.
	''' </summary>
	Private Sub trackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trackBar5.Scroll
		ultraChart1.Transform3D.Perspective = trackBar5.Value
	End Sub
End Class
