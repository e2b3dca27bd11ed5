' Hosts an interactive radial pie chart whose two axes are tuned live through track bars and check
' boxes. Construction only hooks the Load event. On load the form applies an optional theme, sets
' every track bar's range and start value in InitializeForm, then builds the chart in CreateChart
' from those same values, and only afterwards attaches the change handlers. Each handler finds its
' axis by position in DataChart.Axes: index 0 for the angle axis and index 1 for the radius axis,
' matching the order CreateChart adds them. Extent sliders hold tenths, so their value is divided
' by 10 before it reaches the axis.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Extension
Imports System.IO

Public Class SampleForm
	Inherits System.Windows.Forms.Form

       ''' <summary>
       ''' Set once in SampleForm_Load; every handler except the reset button reads it without
       ''' checking for Nothing, so it must be assigned before those handlers are attached.
       ''' </summary>
       Protected DataChart As Infragistics.Win.DataVisualization.UltraDataChart
       ''' <summary>
       ''' Used as DataSource by both the angle axis and the pie series, so categories and slice
       ''' values come from the same items.
       ''' </summary>
       Protected DataSample As Infragistics.Extension.Models.CategoryDataSample
       ''' <summary>
       ''' Read only in CreateChart, where the series takes whatever this holds at that moment;
       ''' nothing in this class assigns it.
       ''' </summary>
       Protected ChartLegend As Infragistics.Win.DataVisualization.UltraLegend

	Public Sub New()
		Me.InitializeComponent()
		' Building is deferred to Load so the controls created by InitializeComponent exist before
		' they are configured.
		AddHandler Me.Load, AddressOf Me.SampleForm_Load
	End Sub

#Region "Standard Methods"
	Private Sub SampleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' The stream can be Nothing; Using tolerates a Nothing resource and skips disposal, and
		' the check below keeps StyleManager.Load from being called without a stream.
		Using themeStream As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If themeStream IsNot Nothing Then
				Win.AppStyling.StyleManager.Load(themeStream)
			End If
		End Using

		' Must run before CreateChart, which copies the track bar values set here into the new
		' axes.
		Me.InitializeForm()

		DataSample = New Models.CategoryDataSample()

		DataChart = CreateChart(DataSample)
		Me.PanelCenter.ClientArea.Controls.Add(DataChart)

		' Handlers are attached only after DataChart exists. Setting Value in InitializeForm can
		' raise ValueChanged, and these handlers index DataChart.Axes directly.
		AddHandler Me.btnResetZoom.Click, AddressOf Me.btnResetZoom_Click
		AddHandler utbAngleInterval.ValueChanged, AddressOf utbAngleInterval_ValueChanged
		AddHandler utbAngleOffset.ValueChanged, AddressOf utbAngleOffset_ValueChanged
		AddHandler utbAngleCrossingValue.ValueChanged, AddressOf utbAngleCrossingValue_ValueChanged
		AddHandler chkAngleInvertedAxis.CheckedChanged, AddressOf chkAngleInvertedAxis_CheckedChanged
		AddHandler utbRadiusMin.ValueChanged, AddressOf utbRadiusMin_ValueChanged
		AddHandler utbRadiusMax.ValueChanged, AddressOf utbRadiusMax_ValueChanged
		AddHandler utbRadiusInterval.ValueChanged, AddressOf utbRadiusInterval_ValueChanged
		AddHandler utbRadiusExtent.ValueChanged, AddressOf utbRadiusExtent_ValueChanged
		AddHandler utbRadiusInnerExtent.ValueChanged, AddressOf utbRadiusInnerExtent_ValueChanged
		AddHandler utbRadiusCrossingValue.ValueChanged, AddressOf utbRadiusCrossingValue_ValueChanged
		AddHandler chkRadiusInverstedAxis.CheckedChanged, AddressOf chkRadiusInverstedAxis_CheckedChanged

	End Sub
#End Region 'Standard Methods


#Region "Control State Changed Methods"

	Private Sub btnResetZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' This is the only handler with a guard, so a click before the chart exists does nothing.
		If (DataChart IsNot Nothing) Then
			DataChart.ResetZoom()
		End If
	End Sub
	Private Sub utbAngleInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' TryCast yields Nothing if position 0 holds a different axis type; in that case both the
		' axis change and the label update are skipped.
		Dim axis = TryCast(Me.DataChart.Axes(0), Infragistics.Win.DataVisualization.CategoryAngleAxis)
		If axis IsNot Nothing Then
			axis.Interval = CDbl(Me.utbAngleInterval.Value)
			Me.lblAngleInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, Me.utbAngleInterval.Value)
		End If
	End Sub

	Private Sub utbAngleOffset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(0), Infragistics.Win.DataVisualization.CategoryAngleAxis)
		If axis IsNot Nothing Then
			axis.StartAngleOffset = CDbl(Me.utbAngleOffset.Value)
			Me.lblAngleOffset.Text = String.Format("{0} = {1}", My.Resources.Resources.AngleOffset, Me.utbAngleOffset.Value)
		End If
	End Sub

	Private Sub utbAngleCrossingValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(0), Infragistics.Win.DataVisualization.CategoryAngleAxis)
		If axis IsNot Nothing Then
			axis.CrossingValue = CDbl(Me.utbAngleCrossingValue.Value)
			Me.lblAngleCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, Me.utbAngleCrossingValue.Value)
		End If
	End Sub

	Private Sub chkAngleInvertedAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(0), Infragistics.Win.DataVisualization.CategoryAngleAxis)
		If axis IsNot Nothing Then
			' Check boxes have no label to refresh, so only the axis flag changes.
			axis.IsInverted = Me.chkAngleInvertedAxis.Checked
		End If
	End Sub

	Private Sub utbRadiusMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' Position 1 is the radius axis because CreateChart adds it second.
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			axis.MinimumValue = CDbl(Me.utbRadiusMin.Value)
			Me.lblRadiusMin.Text = String.Format("{0} = {1}", My.Resources.Resources.Min, Me.utbRadiusMin.Value)
		End If
	End Sub

	Private Sub utbRadiusMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			axis.MaximumValue = CDbl(Me.utbRadiusMax.Value)
			Me.lblRadiusMax.Text = String.Format("{0} = {1}", My.Resources.Resources.Max, Me.utbRadiusMax.Value)
		End If
	End Sub

	Private Sub utbRadiusInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			axis.Interval = CDbl(Me.utbRadiusInterval.Value)
			Me.lblRadiusInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, Me.utbRadiusInterval.Value)
		End If
	End Sub

	Private Sub utbRadiusExtent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			' The slider stores tenths, so 8 becomes 0.8 and the 5 to 10 range gives scales from
			' 0.5 to 1.0; VB's / operator keeps the fraction.
			Dim radiusExtent As Double = Me.utbRadiusExtent.Value / 10
			axis.RadiusExtentScale = radiusExtent
			Me.lblRadiusExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusExtent, radiusExtent)
		End If
	End Sub

	Private Sub utbRadiusInnerExtent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			' Same tenths scheme: the 0 to 5 range gives inner scales from 0.0 to 0.5, and the
			' default 2 gives 0.2, never above the smallest outer scale of 0.5.
			Dim radiusInnerExtent As Double = Me.utbRadiusInnerExtent.Value / 10
			axis.InnerRadiusExtentScale = radiusInnerExtent
			Me.lblRadiusInnerExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusInnerExtent, radiusInnerExtent)
		End If
	End Sub

	Private Sub utbRadiusCrossingValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			axis.CrossingValue = CDbl(Me.utbRadiusCrossingValue.Value)
			Me.lblRadiusCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, Me.utbRadiusCrossingValue.Value)
		End If
	End Sub

	Private Sub chkRadiusInverstedAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim axis = TryCast(Me.DataChart.Axes(1), Infragistics.Win.DataVisualization.NumericRadiusAxis)
		If axis IsNot Nothing Then
			axis.IsInverted = Me.chkRadiusInverstedAxis.Checked
		End If
	End Sub
#End Region 'Control State Changed Methods

	''' <summary>
	''' Fills captions and sample info from resources, then gives each track bar its range and
	''' starting value and writes the matching label. The labels are therefore correct before any
	''' handler is attached.
	''' </summary>
	Public Sub InitializeForm()

		'Sample Title
		Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

		'Set Images
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		'Sample Info Description
		Me.sampleInfo.SampleDescription = My.Resources.Resources.SampleDescription
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
		Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

		Me.btnResetZoom.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)

		' MinValue and MaxValue are set before Value so that the start value lies inside the new
		' range.
		utbAngleInterval.MinValue = 0
		utbAngleInterval.MaxValue = 30
		utbAngleInterval.Value = 0
		Me.lblAngleInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, Me.utbAngleInterval.Value)

		utbAngleOffset.MinValue = 0
		utbAngleOffset.MaxValue = 360
		utbAngleOffset.Value = 0
		Me.lblAngleOffset.Text = String.Format("{0} = {1}", My.Resources.Resources.AngleOffset, Me.utbAngleOffset.Value)

		utbAngleCrossingValue.MinValue = 0
		utbAngleCrossingValue.MaxValue = 150
		utbAngleCrossingValue.Value = 0
		Me.lblAngleCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, Me.utbAngleCrossingValue.Value)

		utbRadiusMin.MinValue = 0
		utbRadiusMin.MaxValue = 50
		utbRadiusMin.Value = 0
		Me.lblRadiusMin.Text = String.Format("{0} = {1}", My.Resources.Resources.Min, Me.utbRadiusMin.Value)

		' The maximum range starts at 100, above the minimum slider's top of 50, so the radius
		' minimum always stays below the maximum.
		utbRadiusMax.MinValue = 100
		utbRadiusMax.MaxValue = 150
		utbRadiusMax.Value = 150
		Me.lblRadiusMax.Text = String.Format("{0} = {1}", My.Resources.Resources.Max, Me.utbRadiusMax.Value)

		utbRadiusInterval.MinValue = 20
		utbRadiusInterval.MaxValue = 60
		utbRadiusInterval.Value = 50
		Me.lblRadiusInterval.Text = String.Format("{0} = {1}", My.Resources.Resources.Interval, Me.utbRadiusInterval.Value)

		utbRadiusExtent.MinValue = 5
		utbRadiusExtent.MaxValue = 10
		utbRadiusExtent.Value = 8
		Dim radiusExtent As Double = Me.utbRadiusExtent.Value / 10
		Me.lblRadiusExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusExtent, radiusExtent)

		utbRadiusInnerExtent.MinValue = 0
		utbRadiusInnerExtent.MaxValue = 5
		utbRadiusInnerExtent.Value = 2
		Dim radiusInnerExtent As Double = Me.utbRadiusInnerExtent.Value / 10
		Me.lblRadiusInnerExtent.Text = String.Format("{0} = {1}", My.Resources.Resources.RadiusInnerExtent, radiusInnerExtent)

		utbRadiusCrossingValue.MinValue = 0
		utbRadiusCrossingValue.MaxValue = 360
		' The radius crossing starts at the top of its range, 360, while the angle crossing starts
		' at 0.
		utbRadiusCrossingValue.Value = 360
		Me.lblRadiusCrossingValue.Text = String.Format("{0} = {1}", My.Resources.Resources.CrossingValue, Me.utbRadiusCrossingValue.Value)

	End Sub


	''' <summary>
	''' Builds a zoomable chart with one angle axis and one radius axis crossing each other, plus a
	''' single RadialPieSeries over data. Every axis setting is read from the current track bar
	''' values, so the chart matches the labels InitializeForm wrote.
	''' </summary>
	Public Function CreateChart(ByVal data As Models.CategoryDataSample) As Infragistics.Win.DataVisualization.UltraDataChart
		Dim chart As New Infragistics.Win.DataVisualization.UltraDataChart()
		chart.Width = 400
		chart.Height = 200
           ' Dock Fill resizes the chart to its container, so the fixed 400 by 200 size only holds
           ' until the chart is added to the panel.
           chart.Dock = DockStyle.Fill
           chart.BackColor = Color.White
           chart.PlotAreaBackground = New Infragistics.Win.DataVisualization.SolidColorBrush() With {.Color = Color.White}

		chart.VerticalZoomable = True
		chart.HorizontalZoomable = True

		Dim categoryAngleAxis As New Infragistics.Win.DataVisualization.CategoryAngleAxis()

		categoryAngleAxis.Interval = CDbl(utbAngleInterval.Value)
		categoryAngleAxis.StartAngleOffset = CDbl(utbAngleOffset.Value)
		categoryAngleAxis.DataSource = data

		categoryAngleAxis.Label = "Category"

		Dim numericRadiusAxis As New Infragistics.Win.DataVisualization.NumericRadiusAxis()

		numericRadiusAxis.MinimumValue = CDbl(utbRadiusMin.Value)
		numericRadiusAxis.MaximumValue = CDbl(utbRadiusMax.Value)
		numericRadiusAxis.Interval = CDbl(utbRadiusInterval.Value)
		' Same divide-by-10 conversion as the extent handlers, so the initial chart gets 0.2 and
		' 0.8 from the defaults.
		numericRadiusAxis.InnerRadiusExtentScale = Me.utbRadiusInnerExtent.Value / 10
		numericRadiusAxis.RadiusExtentScale = Me.utbRadiusExtent.Value / 10
		numericRadiusAxis.LabelLocation = Infragistics.Win.DataVisualization.AxisLabelsLocation.InsideBottom
		' Each axis names the other as its crossing axis, and each crossing value comes from its
		' own slider.
		categoryAngleAxis.CrossingAxis = numericRadiusAxis
		categoryAngleAxis.CrossingValue = CDbl(utbAngleCrossingValue.Value)
		numericRadiusAxis.CrossingAxis = categoryAngleAxis
		numericRadiusAxis.CrossingValue = CDbl(utbRadiusCrossingValue.Value)

		Dim series As New Infragistics.Win.DataVisualization.RadialPieSeries()
		series.DataSource = data

		series.AngleAxis = categoryAngleAxis
		series.ValueAxis = numericRadiusAxis
		series.Thickness = 3
		' The series reads a property named Value from each item of data for the length of each
		' slice along the radius axis.
		series.ValueMemberPath = "Value"
		series.Legend = Me.ChartLegend
		series.MarkerType = Infragistics.Win.DataVisualization.MarkerType.Circle

		chart.Series.Add(series)
		' Add order fixes the indexes the handlers rely on: the angle axis at 0 and the radius
		' axis at 1. Swapping these two lines would make every TryCast in the handlers return
		' Nothing, so slider changes would silently do nothing.
		chart.Axes.Add(categoryAngleAxis)
		chart.Axes.Add(numericRadiusAxis)

		Return chart
	End Function

End Class
