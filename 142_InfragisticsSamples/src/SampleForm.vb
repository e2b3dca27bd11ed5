' Shows two scatter data sets in a zoomable Infragistics data chart and lets the user switch the
' series type. On load the form applies a theme, fills captions and the series-type combo, builds
' two BMI data lists, and creates the chart through CreateScatterChart before adding it to the
' centre panel. Changing the combo value disposes the current chart and builds a new one from the
' same stored lists. The reset button acts on whichever chart DataChart holds at click time.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Extension
Imports Infragistics.Extension.Models

Public Class SampleForm

#Region "Fields"

	''' <summary>
	''' Always the chart currently hosted in PanelCenter; it is replaced on every series-type
	''' change, so handlers must read it when they run rather than cache it.
	''' </summary>
	Protected DataChart As UltraDataChart
	Protected DataCountries As CountryDataList
    Protected DataProperties As Dictionary(Of String, String)
    ''' <summary>
    ''' Both lists are kept so each rebuild reuses the same points instead of generating new data.
    ''' </summary>
    Protected ScatterData1 As ScatterDataList
    Protected ScatterData2 As ScatterDataList

#End Region 'Fields 

#Region "Constructor "

	Public Sub New()
		InitializeComponent()

		AddHandler Load, AddressOf SampleForm_Load
	End Sub 'New

#End Region 'Constructor 

#Region "Methods"

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Apply theme
        Using theme As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme resource may be missing, so styling is applied only when a stream comes
            ' back.
            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        ' Initialize form
        Me.InitializeForm()

        ' Get scatter data
        Me.ScatterData1 = ScatterDataSample.GetBMI(1.6, 1.95, 20.0, 35.0)
        Me.ScatterData2 = ScatterDataSample.GetBMI(1.45, 1.75, 15.0, 20.0)

        Dim provider As New WorldDataProvider()
        Me.DataCountries = provider.GetCountriesData(0.0)

        ' "ScatterSeries" matches combo item 0, so the first chart agrees with the initial
        ' selection.
        DataChart = Me.CreateScatterChart(Me.ScatterData1, Me.ScatterData2, "ScatterSeries")
        Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)

        ' Attach events
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click

        ' Attached only after InitializeForm has set SelectedIndex to 0, so that setup does not
        ' trigger a rebuild of the chart created just above.
        AddHandler cmbSeriesTypes.ValueChanged, AddressOf cmbSeriesTypes_ValueChanged

    End Sub 'SampleForm_Load

#Region "Event Handlers"

    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Reset zoom factor of chart
        If Me.DataChart IsNot Nothing Then
            Me.DataChart.ResetZoom()
        End If
    End Sub

    Private Sub cmbSeriesTypes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The cast guards against the handler being wired to a different sender type; anything
        ' else is ignored.
        Dim cmb As UltraComboEditor = TryCast(sender, UltraComboEditor)
        If cmb IsNot Nothing Then
            ' remove series before changing series type
            If Me.PanelCenter.ClientArea.Controls.Count > 0 Then
                ' The chart is detached from the panel before it is disposed, and it is only
                ' disposed when the panel held a control.
                Me.PanelCenter.ClientArea.Controls.Clear()
                If Me.DataChart IsNot Nothing Then Me.DataChart.Dispose()
            End If

            ' The data value is the series-type string added in InitializeForm, passed on as the
            ' type name.
            Dim scatterType As String = cmb.SelectedItem.DataValue.ToString()
            Me.DataChart = Me.CreateScatterChart(Me.ScatterData1, Me.ScatterData2, scatterType)

            Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)
        End If
    End Sub

#End Region

    Public Sub InitializeForm()

    ' Title of sample, which appears in the application designated areas.
    ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

      ' Initialize splitter images
    FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

    '  Brief explanation of sample's purpose and usage.
    sampleInfo.SampleDescription = My.Resources.SampleDescription
    ' CodeViewer sample info.
    sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
    sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

    sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

	'Initialize fonts and series types
	Me.lblSeriesTypes.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
	Me.btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10.0F)

	Me.cmbSeriesTypes.Items.Add("ScatterSeries")
	' Index 0 is valid here because one item already exists; the remaining items are appended
	' after it.
	Me.cmbSeriesTypes.SelectedIndex = 0
	Me.cmbSeriesTypes.Items.Add("ScatterLineSeries")
	Me.cmbSeriesTypes.Items.Add("ScatterSplineSeries")
  End Sub

  	''' <summary>
  	''' Returns a new chart on each call; the caller hosts it and must dispose it when replacing it.
  	''' A type name other than the two matched strings yields spline series.
  	''' </summary>
  	Public Function CreateScatterChart(ByVal data1 As IEnumerable, ByVal data2 As IEnumerable, ByVal scatterType As String) As UltraDataChart
		' Create control
		Dim control = New UltraDataChart()
		control.Width = 400
		control.Height = 200
		control.Dock = DockStyle.Fill
		control.BackColor = Color.White
		control.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}

		' Enable zooming
		control.VerticalZoomable = True
		control.HorizontalZoomable = True

		' Create horizontal axis
		Dim xAxis1 = New NumericXAxis()
		xAxis1.MinimumValue = 0
		xAxis1.MaximumValue = 160

		' The second axis pair is added to the chart but has no series bound to it;
		' zero-thickness, transparent major strokes hide its gridlines so only its labels and
		' title show.
		Dim xAxis2 = New NumericXAxis()
		xAxis2.MinimumValue = 0
		xAxis2.MaximumValue = 350
		xAxis2.LabelLocation = AxisLabelsLocation.OutsideTop

		' Create vertical axes
		Dim yAxis1 = New NumericYAxis()
		yAxis1.MinimumValue = 1.4
		yAxis1.MaximumValue = 2.0
		yAxis1.LabelLocation = AxisLabelsLocation.OutsideLeft

		Dim yAxis2 = New NumericYAxis()
		yAxis2.MinimumValue = 4.9
		yAxis2.MaximumValue = 6.6
		yAxis2.LabelLocation = AxisLabelsLocation.OutsideRight
		yAxis2.Interval = 0.3


		xAxis1.Title = My.Resources.NumericX1Title
		yAxis1.Title = My.Resources.NumericY1Title
        yAxis1.LabelExtent = 80
		xAxis2.Title = My.Resources.NumericX2Title
        yAxis2.Title = My.Resources.NumericY2Title
        yAxis2.LabelExtent = 80

		xAxis2.MajorStrokeThickness = 0
		yAxis2.MajorStrokeThickness = 0

		xAxis2.MajorStroke = New SolidColorBrush() With {.Color = Color.Transparent}
		yAxis2.MajorStroke = New SolidColorBrush() With {.Color = Color.Transparent}

		xAxis2.TitlePosition = AxisTitlePosition.Top
		yAxis2.TitlePosition = AxisTitlePosition.Left

		yAxis2.TitlePosition = AxisTitlePosition.Right
		yAxis1.TitleAngle = 90
		yAxis2.TitleAngle = 90

		Dim series As ScatterBase
		Dim series2 As ScatterBase

		' Create series to be displayed
		If scatterType = "ScatterSeries" Then
			' Adding Series-1
			series = New ScatterSeries()
			series.DataSource = data1
			' Adding Series-2
			series2 = New ScatterSeries()
			series2.DataSource = data2

		ElseIf scatterType = "ScatterLineSeries" Then
			series = New ScatterLineSeries()
			 series.DataSource = data1
			' Adding Series-2
			series2 = New ScatterLineSeries()
			series2.DataSource = data2
		Else
			series = New ScatterSplineSeries()
			' Adding Series-1
			series.DataSource = data1
			' Adding Series-2
			series2 = New ScatterSplineSeries()
			series2.DataSource = data2
		End If

		' Both series read properties named X and Y from each data item, so the list items must
		' expose them.
		series.XMemberPath = "X"
		series.YMemberPath = "Y"
        ' Both series share xAxis1 and yAxis1, so points outside 0 to 160 on X or 1.4 to 2.0 on Y
        ' fall outside the initial view.
        series.XAxis = xAxis1
        series.YAxis = yAxis1
		series.MarkerType = MarkerType.Circle
		series.IsHighlightingEnabled = True

		series2.XMemberPath = "X"
		series2.YMemberPath = "Y"
        series2.XAxis = xAxis1
        series2.YAxis = yAxis1
		series2.MarkerType = MarkerType.Circle
		series2.IsHighlightingEnabled = True

		' These titles are fixed strings, unlike the axis and chart titles, which come from
		' resources.
		series.Title = "US"
		series2.Title = "Japan"

		control.Title = My.Resources.ChartTitle

		' Axes are added to the same chart as the series that reference them, so each series
		' resolves its axes within this control.
		control.Series.Add(series)
		control.Series.Add(series2)
		control.Axes.Add(xAxis1)
		control.Axes.Add(xAxis2)
		control.Axes.Add(yAxis1)
		control.Axes.Add(yAxis2)

		Return control
	End Function 'CreateScatterChart


#End Region 'Methods 

End Class ' SampleForm
