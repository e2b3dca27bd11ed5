' Builds a scatter chart of BMI sample points, places it in the center panel, and lets track bars
' change the chart's numeric X and Y axes. On Load, the form applies the style theme if one is
' found and sets up the track bars and their labels. It then builds the data and the chart, and
' only after that attaches the ValueChanged handlers. Each handler finds its axis by position in
' DataChart.Axes and relies on the order in which CreateScatterChart adds them. Values shown in
' Y-axis units are stored on the track bars as hundredths and divided by 100 before use.
Imports System.ComponentModel
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.DataVisualization
Imports System.Windows.Forms
Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports System.Collections

Partial Public Class SampleForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The rest of the setup is deferred to Load, so controls created by InitializeComponent
        ' already exist when the chart and handlers are set up.
        AddHandler Load, AddressOf Me.SampleForm_Load

    End Sub

    ''' <summary>
    ''' Stays Nothing until SampleForm_Load calls CreateScatterChart, and the axis handlers read it
    ''' without a null check.
    ''' </summary>
    Protected DataChart As UltraDataChart
    Protected DataCountries As CountryDataList
    Protected ScatterData As ScatterDataList

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' GetTheme can return Nothing, in which case the default styling stays. The Using block
        ' disposes the stream once StyleManager has read it.
        Using strm As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If strm IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(strm)
            End If
        End Using
        ' InitializeForm assigns track bar Values before any ValueChanged handler is attached.
        ' Those assignments therefore do not reach handlers that read DataChart while it is still
        ' Nothing.
        Me.InitializeForm()
        Me.ScatterData = ScatterDataSample.GetBMI(1.6, 1.95, 20, 35)
        Dim dataProvider As New WorldDataProvider
        Me.DataCountries = dataProvider.GetCountriesData(0)
        ' The chart is built from ScatterData, so it must be assigned first. The series reads
        ' properties named X and Y from each item.
        Me.DataChart = Me.CreateScatterChart(Me.ScatterData)

        Me.PanelCenter.ClientArea.Controls.Add(DataChart)

        ' add handler to reset zoom
        AddHandler Me.btnResetZoom.Click, AddressOf Me.btnResetZoom_Click

        ' These handlers are attached only after DataChart exists, since each one dereferences
        ' Me.DataChart.Axes right away.
        AddHandler Me.utbXMin.ValueChanged, AddressOf Me.utbXMin_ValueChanged
        AddHandler Me.utbXMax.ValueChanged, AddressOf Me.utbXMax_ValueChanged
        AddHandler Me.utbXInterval.ValueChanged, AddressOf Me.utbXInterval_ValueChanged
        AddHandler Me.utbXCrossingValue.ValueChanged, AddressOf Me.utbXCrossingValue_ValueChanged
        AddHandler Me.utbYMin.ValueChanged, AddressOf Me.utbYMin_ValueChanged
        AddHandler Me.utbYMax.ValueChanged, AddressOf Me.utbYMax_ValueChanged
        AddHandler Me.utbYInterval.ValueChanged, AddressOf Me.utbYInterval_ValueChanged
        AddHandler Me.utbYCrossingValue.ValueChanged, AddressOf Me.utbYCrossingValue_ValueChanged

    End Sub

    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.DataChart IsNot Nothing Then
            ' Undoes any zoom made with the mouse, because both zoom directions are enabled in
            ' CreateScatterChart.
            Me.DataChart.ResetZoom()
        End If

    End Sub

    Private Sub utbXMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Index 0 is the NumericXAxis because CreateScatterChart adds xAxis to Axes before yAxis.
        ' TryCast returns Nothing if that order changes, and the handler then does nothing.
        Dim xAxis As NumericXAxis = TryCast(Me.DataChart.Axes(0), NumericXAxis)

        If xAxis IsNot Nothing Then
            ' X values are used unscaled: the slider range of 0 to 80 maps directly to axis units.
            xAxis.MinimumValue = utbXMin.Value
            Me.lblXMin.Text = String.Format("{0} = {1}", My.Resources.Min, utbXMin.Value)
        End If

    End Sub

    Private Sub utbXMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xAxis As NumericXAxis = TryCast(Me.DataChart.Axes(0), NumericXAxis)

        If xAxis IsNot Nothing Then
            xAxis.MaximumValue = utbXMax.Value
            Me.lblXMax.Text = String.Format("{0} = {1}", My.Resources.Max, utbXMax.Value)
        End If

    End Sub

    Private Sub utbXInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xAxis As NumericXAxis = TryCast(Me.DataChart.Axes(0), NumericXAxis)

        If xAxis IsNot Nothing Then
            xAxis.Interval = utbXInterval.Value
            Me.lblXInterval.Text = String.Format("{0} = {1}", My.Resources.Interval, utbXInterval.Value)
        End If

    End Sub

    Private Sub utbXCrossingValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xAxis As NumericXAxis = TryCast(Me.DataChart.Axes(0), NumericXAxis)

        If xAxis IsNot Nothing Then
            ' The X axis crosses the Y axis, so its crossing value is in Y units. The slider holds
            ' hundredths, so 140 becomes 1.4 on the Y scale.
            Dim value As Double = utbXCrossingValue.Value / 100
            xAxis.CrossingValue = value
            Me.lblXCrossingValue.Text = String.Format("{0} = {1}", My.Resources.CrossingValue, value)
        End If

    End Sub

    Private Sub utbYMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim yAxis As NumericYAxis = TryCast(Me.DataChart.Axes(1), NumericYAxis)

        If yAxis IsNot Nothing Then
            ' Y axis units are the slider value divided by 100: a value of 160 gives a minimum of
            ' 1.6.
            Dim value As Double = utbYMin.Value / 100
            yAxis.MinimumValue = value
            Me.lblYMin.Text = String.Format("{0} = {1}", My.Resources.Min, value)
        End If

    End Sub

    Private Sub utbYMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim yAxis As NumericYAxis = TryCast(Me.DataChart.Axes(1), NumericYAxis)

        If yAxis IsNot Nothing Then
            Dim value As Double = utbYMax.Value / 100
            yAxis.MaximumValue = value
            Me.lblYMax.Text = String.Format("{0} = {1}", My.Resources.Max, value)
        End If

    End Sub

    Private Sub utbYInterval_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim yAxis As NumericYAxis = TryCast(Me.DataChart.Axes(1), NumericYAxis)

        If yAxis IsNot Nothing Then
            ' Slider values 10 to 100 give a tick spacing of 0.1 to 1.0 on the Y axis.
            Dim value As Double = utbYInterval.Value / 100
            yAxis.Interval = value
            Me.lblYInterval.Text = String.Format("{0} = {1}", My.Resources.Interval, value)
        End If

    End Sub

    Private Sub utbYCrossingValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim yAxis As NumericYAxis = TryCast(Me.DataChart.Axes(1), NumericYAxis)

        If yAxis IsNot Nothing Then
            ' The Y axis crosses at a point on the X axis, so this value is in X units and is not
            ' divided by 100.
            yAxis.CrossingValue = utbYCrossingValue.Value
            Me.lblYCrossingValue.Text = String.Format("{0} = {1}", My.Resources.CrossingValue, utbYCrossingValue.Value)
        End If

    End Sub

    ''' <summary>
    ''' Method for creating the form.
    ''' </summary>
    Public Sub InitializeForm()
        '--------------------------------------------------------------------------
        ' set the title of the sample in form header
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' load images for the form splitters and form header
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' set the sample info control
        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        ' These entries point the sample info control at the C# and VB source shown in its code
        ' viewer.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
        '--------------------------------------------------------------------------
        ' set control fonts
        Me.btnResetZoom.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10)
        ' Bold text sets the two axis group labels apart from the individual slider labels.
        Me.lblNumericXAxis.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10, Drawing.FontStyle.Bold)
        Me.lblNumericYAxis.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10, Drawing.FontStyle.Bold)

        '--------------------------------------------------------------------------
        ' + xMin
        Me.utbXMin.MinValue = 0
        ' The X min range ends at 80, where the X max range begins, so the slider minimum can
        ' never exceed the slider maximum.
        Me.utbXMin.MaxValue = 80
        Me.utbXMin.Value = 20
        Me.lblXMin.Text = String.Format("{0} = {1}", My.Resources.Min, utbXMin.Value)

        ' + xMax
        Me.utbXMax.MinValue = 80
        Me.utbXMax.MaxValue = 160
        Me.utbXMax.Value = 160
        Me.lblXMax.Text = String.Format("{0} = {1}", My.Resources.Max, utbXMax.Value)

        ' + xInterval
        Me.utbXInterval.MinValue = 10
        Me.utbXInterval.MaxValue = 100
        Me.utbXInterval.Value = 10
        Me.lblXInterval.Text = String.Format("{0} = {1}", My.Resources.Interval, utbXInterval.Value)

        ' + xCrossingValue
        Me.utbXCrossingValue.MinValue = 140
        Me.utbXCrossingValue.MaxValue = 200
        Me.utbXCrossingValue.Value = 140
        ' This label shows the scaled value, for example 140 / 100 = 1.4, matching what the
        ' handler writes to the axis.
        Me.lblXCrossingValue.Text = String.Format("{0} = {1}", My.Resources.CrossingValue, utbXCrossingValue.Value / 100)
        '----------------------------------------------------------------
        ' + yMin
        Me.utbYMin.MinValue = 140
        ' The range 140 to 180 maps to 1.4 to 1.8 and meets the Y max range at 180 (1.8), keeping
        ' min at or below max.
        Me.utbYMin.MaxValue = 180
        Me.utbYMin.Value = 160
        Me.lblYMin.Text = String.Format("{0} = {1}", My.Resources.Min, utbYMin.Value / 100)

        ' + yMax
        Me.utbYMax.MinValue = 180
        Me.utbYMax.MaxValue = 200
        ' The slider covers 1.8 to 2.0, and the initial value of 195 shows 1.95.
        Me.utbYMax.Value = 195
        Me.lblYMax.Text = String.Format("{0} = {1}", My.Resources.Max, utbYMax.Value / 100)

        ' + yInterval
        Me.utbYInterval.MinValue = 10
        Me.utbYInterval.MaxValue = 100
        Me.utbYInterval.Value = 50
        Me.lblYInterval.Text = String.Format("{0} = {1}", My.Resources.Interval, utbYInterval.Value / 100)

        ' + yCrossingValue
        Me.utbYCrossingValue.MinValue = 0
        Me.utbYCrossingValue.MaxValue = 160
        ' Zero places the Y axis at the left edge of the X range, matching yAxis.CrossingValue = 0
        ' set in CreateScatterChart.
        Me.utbYCrossingValue.Value = 0
        Me.lblYCrossingValue.Text = String.Format("{0} = {1}", My.Resources.CrossingValue, utbYCrossingValue.Value)

    End Sub

    Public Function CreateScatterChart(ByVal data As IEnumerable) As UltraDataChart

        ' Dock Fill resizes the chart to the panel once it is added, so the width and height apply
        ' only before that.
        Dim chart As New UltraDataChart() With {.Width = 400, .Height = 200, .Dock = DockStyle.Fill}
        chart.BackColor = Drawing.Color.White
        chart.PlotAreaBackground = New Win.DataVisualization.SolidColorBrush With {.Color = Drawing.Color.White}
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        Dim xAxis As New NumericXAxis
        xAxis.MinimumValue = 0
        xAxis.MaximumValue = 160

        Dim yAxis As New NumericYAxis
        yAxis.MinimumValue = 1.4
        yAxis.MaximumValue = 2.0
        ' The label position is set explicitly so Y labels stay outside on the left even when the
        ' crossing value moves the Y axis line.
        yAxis.LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideLeft

        xAxis.CrossingAxis = yAxis
        xAxis.CrossingAxis.Stroke = New SolidColorBrush With {.Color = Drawing.Color.Orange}
        xAxis.CrossingAxis.StrokeThickness = 3

        yAxis.CrossingAxis = xAxis
        yAxis.CrossingAxis.Stroke = New SolidColorBrush With {.Color = Drawing.Color.Green}
        yAxis.CrossingAxis.StrokeThickness = 3

        ' 1.4 equals yAxis.MinimumValue, so the X axis starts along the bottom of the plot.
        xAxis.CrossingValue = 1.4
        yAxis.CrossingValue = 0

        xAxis.Title = My.Resources.NumericXTitle
        yAxis.Title = My.Resources.NumericYTitle

        ' This reserves a fixed width for the Y labels, so the plot area does not shift as label
        ' text changes with the interval.
        yAxis.LabelExtent = 80

        Dim series As New ScatterSeries() With {.DataSource = data, .XMemberPath = "X",
                                                .YMemberPath = "Y", .XAxis = xAxis, .YAxis = yAxis,
                                                .MarkerType = MarkerType.Circle, .IsHighlightingEnabled = True, .Title = "US"}

        chart.Title = My.Resources.ChartTitle
        chart.Series.Add(series)
        ' Adding xAxis first makes it Axes(0) and yAxis Axes(1), the indexes the ValueChanged
        ' handlers rely on.
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)

        Return chart

    End Function

End Class
