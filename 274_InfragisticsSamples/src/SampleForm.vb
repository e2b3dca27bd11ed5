' Builds a form that charts the five energy-source values of an EnergyProductionDataSample in an
' UltraDataChart and lets the user switch among series types, reset zoom and set the highlight
' transition time. The Load handler applies the theme, fills the controls, builds the column chart
' and only then wires the control events, because those handlers dereference DataChart. Picking a
' type in the combo either swaps a newly built horizontal BarChart into the centre panel or has
' LoadSeries rebuild DataChart's series and put DataChart back. The data field is the one data
' source shared by every chart, axis and series built here.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Extension
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports System.IO

Imports Infragistics.Extension.Models


Partial Public Class SampleForm

    ''' <summary>
    ''' The main chart made by CreateChart; LoadSeries relies on its axis order, with Axes(0) the
    ''' category X axis and Axes(1) the left numeric Y axis.
    ''' </summary>
    Protected DataChart As UltraDataChart

    ' bar chart to be shown on selecting "BarSeries" (horizontal bar series)
    Protected BarChart As UltraDataChart


    ''' <summary>
    ''' Declared as a list of stock points, but no code in this class reads or assigns it.
    ''' </summary>
    Protected StockData As List(Of DataStockPoint)
    ''' <summary>
    ''' Set once in SampleForm_Load and passed to every chart builder, so every series and category
    ''' axis binds to this same instance.
    ''' </summary>
    Protected data As IEnumerable

    ''' <summary>
    ''' InitializeComponent must run first so that the designer controls exist before the Load
    ''' handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf SampleForm_Load
    End Sub

    ''' <summary>
    ''' Runs once when the form loads, and the order of its steps matters for the event handlers
    ''' wired at the end.
    ''' </summary>
    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Load the theme file
        Using theme As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' A missing theme resource yields Nothing and the form keeps its default styling; the
            ' Using block disposes the stream after the styles are loaded.
            If theme IsNot Nothing Then Infragistics.Win.AppStyling.StyleManager.Load(theme)
        End Using

        ' Initialize Form Manager
        InitializeForm()
        
        ' Shared by CreateChart here and later by CreateBarChart and LoadSeries when the user
        ' changes the series type.
        data = New EnergyProductionDataSample()
        Me.DataChart = Me.CreateChart(data)

        ' DataChart docks to fill the panel, so the panel's size decides the plot size.
        Me.PanelCenter.ClientArea.Controls.Add(DataChart)

        ' The handlers are attached after InitializeForm, so setting the combo's SelectedIndex and
        ' the track bar's Value there raises no handler while DataChart is still Nothing.
        AddHandler btnResetZoom.Click, AddressOf Me.btnResetZoom_Click
        AddHandler cmbSeriesTypes.ValueChanged, AddressOf Me.cmbSeriesTypes_ValueChanged
        AddHandler utbTransitionDuration.ValueChanged, AddressOf Me.utbTransitionDuration_ValueChanged
    End Sub

    ''' <summary>
    ''' Resets the zoom of both charts; BarChart stays Nothing until "BarSeries" is first picked,
    ''' hence the checks.
    ''' </summary>
    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Me.DataChart IsNot Nothing Then Me.DataChart.ResetZoom()

        If Me.BarChart IsNot Nothing Then Me.BarChart.ResetZoom()
    End Sub

    ''' <summary>
    ''' Sets the y-axis label to show with "TWh" after the energy value
    ''' </summary>
    Private Function OnAxisYFormatLabel(ByVal info As AxisLabelInfo) As String
        ' The "0" format rounds to a whole number, so an axis value of 1234.6 is shown as "1235
        ' TWh".
        Dim numVal As Double = info.Value
        Return String.Format("{0:0} {1}", numVal, "TWh")
    End Function

    ''' <summary>
    ''' Switches the displayed chart for the chosen series type; the panel is cleared in both
    ''' branches so that only one chart is ever shown in it.
    ''' </summary>
    Private Sub cmbSeriesTypes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf sender Is UltraComboEditor Then

            ' Removes just the first series here; LoadSeries clears all remaining series itself
            ' when it runs.
            If Me.DataChart.Series.Count > 0 Then Me.DataChart.Series.RemoveAt(0)

            If Me.cmbSeriesTypes.SelectedItem.DataValue.ToString() = "BarSeries" Then
                ' Each selection of "BarSeries" builds a fresh bar chart, so the previous one is
                ' disposed first to release its resources.
                If Me.BarChart IsNot Nothing Then Me.BarChart.Dispose()
                Me.BarChart = CreateBarChart(data)
                Me.PanelCenter.ClientArea.Controls.Clear()
                Me.PanelCenter.ClientArea.Controls.Add(BarChart)
            Else
                ' LoadSeries adds DataChart back to this panel as its last step, so clearing here
                ' does not leave the panel empty.
                Me.PanelCenter.ClientArea.Controls.Clear()
                LoadSeries(data)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The track bar is limited to 5 to 2000 by InitializeForm; only DataChart gets the new
    ''' duration, not BarChart.
    ''' </summary>
    Private Sub utbTransitionDuration_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.DataChart.HighlightingTransitionDuration = Me.utbTransitionDuration.Value
        ' Keeps the label in the same "name = value" text that InitializeForm first writes.
        Me.lblTransitionDuration.Text = String.Format("{0} = {1}", My.Resources.TransitionDuration, Me.utbTransitionDuration.Value)

    End Sub

    ''' <summary>
    ''' Sets the caption, sample information, fonts and control ranges; it runs before DataChart
    ''' exists, so it must not touch the chart.
    ''' </summary>
    Public Sub InitializeForm()
        ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        ' Loads the form's images for the two splitters passed in; the last argument is Nothing.
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        ' Scale font sizes with dpi
        Me.lblSeriesTypes.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        Me.lblTransitionDuration.Font = New Font(FontFamily.GenericSansSerif, 10.0F)
        Me.btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10.0F)

        ' populate combo, put column as selected item
        Me.cmbSeriesTypes.Items.Add("AreaSeries")
        Me.cmbSeriesTypes.Items.Add("BarSeries")
        Me.cmbSeriesTypes.Items.Add("ColumnSeries")
        ' Only three items exist at this point, so index 2 selects "ColumnSeries", which matches
        ' the column series CreateChart builds; items appended later do not shift it.
        Me.cmbSeriesTypes.SelectedIndex = 2

        Me.cmbSeriesTypes.Items.Add("LineSeries")
        Me.cmbSeriesTypes.Items.Add("PointSeries")
        Me.cmbSeriesTypes.Items.Add("RangeAreaSeries")
        Me.cmbSeriesTypes.Items.Add("RangeColumnSeries")
        Me.cmbSeriesTypes.Items.Add("SplineAreaSeries")
        Me.cmbSeriesTypes.Items.Add("SplineSeries")
        Me.cmbSeriesTypes.Items.Add("StepAreaSeries")
        Me.cmbSeriesTypes.Items.Add("WaterfallSeries")

        ' The range is 5 to 2000 and the starting value 50, and this value is what the label below
        ' shows first.
        Me.utbTransitionDuration.MinValue = 5
        Me.utbTransitionDuration.MaxValue = 2000
        Me.utbTransitionDuration.Value = 50

        Me.lblTransitionDuration.Text = String.Format("{0} = {1}", My.Resources.TransitionDuration, Me.utbTransitionDuration.Value)

    End Sub

    ''' <summary>
    ''' Rebuilds DataChart's series for the type chosen in the combo, reusing the axes CreateChart
    ''' created, and then puts DataChart back in the centre panel.
    ''' </summary>
    Public Sub LoadSeries(ByVal data As IEnumerable)

        ' Removes every series, so in each loop below the value of index matches the position of
        ' the series just added, which Series(index) relies on.
        While Me.DataChart.Series.Count > 0
            Me.DataChart.Series.RemoveAt(0)
        End While

        ' Starts as a column series so that the RenderSeries call after the Select always has an
        ' object to call, even in the two range cases that never assign this variable.
        Dim series As Series = New ColumnSeries()

        ' Holds the five property names read from each data item, in this order; the loops use
        ' index 0 to 4 to bind one series to each name.
        Dim Years As List(Of String) = New List(Of String)(New String() {"Coal", "Hydro", "Nuclear", "Gas", "Oil"})

        Select Case Me.cmbSeriesTypes.SelectedItem.DataValue.ToString()

            Case "AreaSeries"
                ' AREA SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As AreaSeries = New AreaSeries()
                    s.DataSource = data

                    ' Each of the five series plots one energy source against the same country
                    ' categories.
                    s.ValueMemberPath = Years(index)
                    s.IsHighlightingEnabled = True
                    ' Axes(0) and Axes(1) are the category X axis and left numeric Y axis, because
                    ' CreateChart adds them in that order.
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    ' Added before the Series(index) lookup on the next line, which needs the
                    ' series to already be in the collection.
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next
                Exit Select

            Case "ColumnSeries"
                ' COLUMN SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As ColumnSeries = New ColumnSeries()
                    s.DataSource = data

                    ' Unlike the other loop cases, this one attaches no FormatLabel handler; it
                    ' relies on the one CreateChart attached to the same Y axis.
                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next
                Exit Select

            Case "LineSeries"
                ' LINE SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As LineSeries = New LineSeries()
                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    ' Highlighting is not enabled for the line series.
                    Me.DataChart.Series.Add(series)
                Next
                Exit Select

            Case "PointSeries"
                ' POINT SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As PointSeries = New PointSeries()
                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True

                Next
                Exit Select

            Case "SplineSeries"
                ' SPLINE SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As SplineSeries = New SplineSeries()
                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next
                Exit Select

            Case "SplineAreaSeries"
                ' SPLINE AREA SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As SplineAreaSeries = New SplineAreaSeries()
                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)


                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next

                Exit Select
            Case "StepAreaSeries"
                ' STEP AREA SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As StepAreaSeries = New StepAreaSeries()
                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)


                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next
                Exit Select

            ' "StepLineSeries" is not among the items InitializeForm puts in the combo.
            Case "StepLineSeries"
                ' STEP LINE SERIES
                For index As Integer = 0 To 5 - 1

                    Dim s As StepLineSeries = New StepLineSeries()
                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next
                Exit Select
            ' Builds two range series instead of five: the first spans the Coal and Oil values of
            ' each country, the second the Hydro and Nuclear values.
            Case "RangeAreaSeries"
                ' RANGE AREA SERIES
                Dim s1 As RangeAreaSeries = New RangeAreaSeries()

                s1.DataSource = data

                s1.LowMemberPath = "Coal"
                s1.HighMemberPath = "Oil"
                s1.XAxis = Me.DataChart.Axes(0)
                s1.YAxis = Me.DataChart.Axes(1)

                ' Right range
                Dim s2 As RangeAreaSeries = New RangeAreaSeries()

                s2.DataSource = data

                s2.LowMemberPath = "Hydro"
                s2.HighMemberPath = "Nuclear"
                s2.XAxis = Me.DataChart.Axes(0)
                s2.YAxis = Me.DataChart.Axes(1)

                ' format the labels on the Y axis to show TWh
                AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel

                Me.DataChart.Series.Add(s1)
                Me.DataChart.Series.Add(s2)

                ' Both range series are rendered here, since the shared series variable still
                ' holds the unattached column series created above.
                s1.RenderSeries(True)
                s2.RenderSeries(True)
                s1.IsHighlightingEnabled = True
                s2.IsHighlightingEnabled = True
                Exit Select

            Case "RangeColumnSeries"

                ' RANGE COLUMN SERIES

                Dim s1 As RangeColumnSeries = New RangeColumnSeries()
                ' Uses the same two ranges as the range area case, drawn as floating columns
                ' between the low and high values.
                s1.DataSource = data


                ' Left range
                s1.LowMemberPath = "Coal"
                s1.HighMemberPath = "Oil"
                s1.XAxis = Me.DataChart.Axes(0)
                s1.YAxis = Me.DataChart.Axes(1)

                ' Right range
                Dim s2 As RangeColumnSeries = New RangeColumnSeries()
                s2.DataSource = data

                s2.LowMemberPath = "Hydro"
                s2.HighMemberPath = "Nuclear"

                s2.XAxis = Me.DataChart.Axes(0)
                s2.YAxis = Me.DataChart.Axes(1)

                ' format the labels on the Y axis to show TWh
                AddHandler DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel

                Me.DataChart.Series.Add(s1)
                Me.DataChart.Series.Add(s2)

                s1.RenderSeries(True)
                s2.RenderSeries(True)
                s1.IsHighlightingEnabled = True
                s2.IsHighlightingEnabled = True
                Exit Select

            ' The bound 0 To 4 gives the same five passes as 0 To 5 - 1 in the other cases.
            Case "WaterfallSeries"
                ' WATERFALL SERIES
                For index As Integer = 0 To 4

                    Dim s As WaterfallSeries = New WaterfallSeries()

                    s.DataSource = data

                    s.ValueMemberPath = Years(index)
                    s.XAxis = Me.DataChart.Axes(0)
                    s.YAxis = Me.DataChart.Axes(1)

                    series = s

                    ' format the labels on the Y axis to show TWh
                    AddHandler Me.DataChart.Axes(1).FormatLabel, AddressOf OnAxisYFormatLabel
                    Me.DataChart.Series.Add(series)
                    Me.DataChart.Series(index).IsHighlightingEnabled = True
                Next
                Exit Select
        End Select

        ' Renders the last series assigned to the shared variable; the range cases rendered their
        ' own series above.
        series.RenderSeries(True)
        ' Returns DataChart to the panel that cmbSeriesTypes_ValueChanged cleared before calling
        ' this method.
        Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)
    End Sub

    ''' <summary>
    ''' Builds the initial column chart with one series per energy source, all on the same category
    ''' X axis and left Y axis, and returns it without adding it to any control.
    ''' </summary>
    Public Function CreateChart(ByVal data As IEnumerable) As UltraDataChart

        Dim chart As UltraDataChart = New UltraDataChart()

        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}

        ' With Dock set to Fill, the parent panel sets the chart's size, so the Width and Height
        ' below are only its starting values.
        chart.Dock = DockStyle.Fill
        chart.Width = 400
        chart.Height = 200
        chart.Padding = New Padding(0, 0, 20, 0)
        ' allow user to zoom in using mousewheel
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Add a CategoryXAxis for the countries (X-Axis in this case)
        Dim xAxis As CategoryXAxis = New CategoryXAxis()
        xAxis.Label = "Country"
        xAxis.LabelFontSize = 12
        xAxis.LabelExtent = 30
        ' The category axis takes its categories from the same data the series bind to, one
        ' category per data item.
        xAxis.DataSource = data
        xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom

        ' Add a NumericYAxis for energy totals (Y-Axis in this case)
        Dim yAxis As NumericYAxis = New NumericYAxis()
        yAxis.LabelFontSize = 12

        yAxis.LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right

        ' format the labels on the Y axis to show TWh
        AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        ' A third axis with labels on the right; no series here is bound to it.
        Dim rightYAxis As NumericYAxis = New NumericYAxis()
        rightYAxis.LabelExtent = 50

        rightYAxis.LabelFontSize = 12
        rightYAxis.LabelLocation = AxisLabelsLocation.OutsideRight

        Dim Years As List(Of String) = New List(Of String)(New String() {"Coal", "Hydro", "Nuclear", "Gas", "Oil"})

        For index As Integer = 0 To 5 - 1
            Dim s1 As ColumnSeries = New ColumnSeries()

            s1.DataSource = data
            s1.ValueMemberPath = Years(index)
            s1.XAxis = xAxis
            s1.YAxis = yAxis
            s1.IsHighlightingEnabled = True
            ' Each column series animates in when first shown, and highlighting is on so the
            ' transition duration set from the track bar applies to it.
            s1.IsTransitionInEnabled = True

            chart.Series.Add(s1)
        Next

        ' The order in which the axes are added is what lets LoadSeries reach the X axis as
        ' Axes(0) and the left Y axis as Axes(1).
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)
        chart.Axes.Add(rightYAxis)

        Return chart
    End Function

    ' create the Bar chart (for horizontal bar series)
    Public Function CreateBarChart(ByVal data As IEnumerable) As UltraDataChart
        ' Uses the same look, zoom and docking as CreateChart, but swaps the axes so the bars run
        ' horizontally; each call returns a new chart, and the caller disposes the old one.
        Dim barChart As UltraDataChart = New UltraDataChart()

        barChart.BackColor = Color.White
        barChart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        barChart.Dock = DockStyle.Fill
        barChart.Width = 400
        barChart.Height = 200
        barChart.Padding = New Padding(0, 0, 20, 0)
        ' allow user to zoom in using mousewheel
        barChart.VerticalZoomable = True
        barChart.HorizontalZoomable = True

        ' Add a NumericXAxis for energy totals (X-Axis in this case)
        Dim xAxis As NumericXAxis = New NumericXAxis()
        ' The numeric axis is horizontal here, so the TWh formatter is attached to it instead of
        ' to a Y axis.
        xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom

        ' format the labels on the X axis to show TWh
        AddHandler xAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        ' put countries on Y axis
        Dim yAxis As CategoryYAxis = New CategoryYAxis()
        yAxis.Label = "Country"
        ' Countries are listed down the vertical axis, one category per data item.
        yAxis.DataSource = data

        yAxis.LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right

        Dim Years As List(Of String) = New List(Of String)(New String() {"Coal", "Hydro", "Nuclear", "Gas", "Oil"})

        ' One horizontal bar series per energy source, in the same order used by CreateChart and
        ' LoadSeries.
        For index As Integer = 0 To 5 - 1
            Dim s1 As BarSeries = New BarSeries()

            s1.DataSource = data
            s1.ValueMemberPath = Years(index)
            s1.XAxis = xAxis
            s1.YAxis = yAxis
            s1.IsHighlightingEnabled = True
            s1.IsTransitionInEnabled = True

            barChart.Series.Add(s1)
        Next

        ' The bar series already point to these axes; adding them to the chart lets it lay them
        ' out and draw their labels.
        barChart.Axes.Add(xAxis)
        barChart.Axes.Add(yAxis)

        Return barChart
    End Function

End Class
