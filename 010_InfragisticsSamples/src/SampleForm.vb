' Builds a chart of generated stock prices, drawn as two spline lines for the High and Low values,
' and lets the user adjust each axis's labels with a checkbox, trackbars and a color picker. The
' constructor only runs InitializeComponent and hooks Load. The Load handler applies the theme,
' runs InitializeForm to set control ranges, start values and captions, creates the chart and adds
' it to the center panel, and only then subscribes the control events. Handlers reach the axes by
' index: Axes(0) is the X axis and Axes(1) the Y axis, because that is the order CreateChart adds
' them.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.AppStyling
Imports Infragistics.Extension
Imports Infragistics.Extension.Models

Public Partial Class SampleForm
    Inherits Form

    ''' <summary>
    ''' Assigned only in the Load handler, so it is Nothing before the form loads; every control
    ''' handler checks for that before touching the axes.
    ''' </summary>
    Protected DataChart As UltraDataChart

#Region " INIT "
    Public Sub New()
        ' INITIALIZE SAMPLE FORM
        Me.InitializeComponent()

        ' SUBSCRIBE TO LOAD EVENT
        AddHandler Load, AddressOf Me.SampleForm_Load
    End Sub

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs)

        ' APPLY THEME
        Using stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' GetTheme can return Nothing here, in which case no style library is loaded and the
            ' form keeps its default look.
            If stream IsNot Nothing Then StyleManager.Load(stream)
        End Using

        ' INITIALIZE FEATURES FORM
        InitializeForm()

        Dim thisYear As Integer = DateTime.Now.Year

        Dim tickerSettings = New DataStockSettings(100)
        tickerSettings.PriceStart = 100
        tickerSettings.PriceVariance = 50

        ' The one list is the data source of the X axis and of both series, so each category on
        ' the axis lines up by index with the High and Low values plotted above it.
        Dim data1 As List(Of DataStockPoint) = DataStockSample.Generate(tickerSettings)

        ' DEFINE AND ADD DATA CHART
        Me.DataChart = Me.CreateChart(data1)
        ' The chart docks Fill inside the panel's client area, so the panel's size, not the Width
        ' and Height set in CreateChart, decides how large it is drawn.
        Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)

        ' SUBSCRIBE TO EVENTS
        AddHandler chkXAxisLabels.CheckedChanged, AddressOf chkXAxisLabels_CheckedChanged
        AddHandler utbXAngle.ValueChanged, AddressOf utbXAngle_ValueChanged
        AddHandler utbXExtent.ValueChanged, AddressOf utbXExtent_ValueChanged
        AddHandler utbXMargin.ValueChanged, AddressOf utbXMargin_ValueChanged
        AddHandler utbXFontSize.ValueChanged, AddressOf utbXFontSize_ValueChanged
        AddHandler clrXForeground.ColorChanged, AddressOf clrXForeground_ColorChanged

        AddHandler chkYAxisLabels.CheckedChanged, AddressOf chkYAxisLabels_CheckedChanged
        AddHandler utbYAngle.ValueChanged, AddressOf utbYAngle_ValueChanged
        AddHandler utbYExtent.ValueChanged, AddressOf utbYExtent_ValueChanged
        AddHandler utbYMargin.ValueChanged, AddressOf utbYMargin_ValueChanged
        AddHandler utbYFontSize.ValueChanged, AddressOf utbYFontSize_ValueChanged
        AddHandler clrYForeground.ColorChanged, AddressOf clrYForeground_ColorChanged
    End Sub
#End Region

#Region " EVENT HANDLERS "
    Private Sub chkXAxisLabels_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            ' Index 0 is the CategoryXAxis, the first axis added in CreateChart.
            DataChart.Axes(0).LabelsVisible = chkXAxisLabels.Checked
        End If
    End Sub

    Private Sub utbXAngle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            ' The trackbar value is converted to Double for the axis, while the label shows the
            ' raw value after the localized caption and two spaces.
            DataChart.Axes(0).LabelAngle = CDbl(utbXAngle.Value)
            lblXAngle.Text = String.Format("{0}  {1}", My.Resources.Resources.Angle, utbXAngle.Value)
        End If
    End Sub

    Private Sub utbXExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            DataChart.Axes(0).LabelExtent = CDbl(utbXExtent.Value)
            lblXExtent.Text = String.Format("{0}  {1}", My.Resources.Resources.Extent, utbXExtent.Value)
        End If
    End Sub

    Private Sub utbXMargin_ValueChanged(sender As Object, e As EventArgs)
        If Not DataChart Is Nothing Then
            ' Padding takes left, top, right, bottom, so the X margin goes into the top slot and
            ' pushes the bottom-side labels away from the plot.
            DataChart.Axes(0).LabelMargin = New System.Windows.Forms.Padding(0, utbXMargin.Value, 0, 0)
            Me.lblXMargin.Text = String.Format("{0}  {1}", My.Resources.Resources.Margin, utbXMargin.Value)
        End If
    End Sub

    Private Sub utbXFontSize_ValueChanged(sender As Object, e As EventArgs)
        If Not DataChart Is Nothing Then
            ' Unlike angle and extent, the font size is assigned without a CDbl conversion.
            DataChart.Axes(0).LabelFontSize = utbXFontSize.Value
            Me.lblXFontSize.Text = String.Format("{0}  {1}", My.Resources.Resources.FontSize, utbXFontSize.Value)
        End If
    End Sub

    Private Sub clrXForeground_ColorChanged(sender As Object, e As EventArgs)
        If Not DataChart Is Nothing Then
            ' A new brush is made on each color change; DirectCast throws an InvalidCastException
            ' if the picker's Value is not a Color.
            Dim brush As New SolidColorBrush()
            brush.Color = DirectCast(clrXForeground.Value, Color)
            DataChart.Axes(0).LabelTextColor = brush
        End If
    End Sub

    Private Sub chkYAxisLabels_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            ' Index 1 is the NumericYAxis, the second axis added in CreateChart.
            DataChart.Axes(1).LabelsVisible = chkYAxisLabels.Checked
        End If
    End Sub

    Private Sub utbYAngle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            DataChart.Axes(1).LabelAngle = CDbl(utbYAngle.Value)
            lblYAngle.Text = String.Format("{0}  {1}", My.Resources.Resources.Angle, utbYAngle.Value)
        End If
    End Sub

    Private Sub utbYExtent_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            DataChart.Axes(1).LabelExtent = CDbl(utbYExtent.Value)
            lblYExtent.Text = String.Format("{0}  {1}", My.Resources.Resources.Extent, utbYExtent.Value)
        End If
    End Sub

    Private Sub utbYMargin_ValueChanged(sender As Object, e As EventArgs)
        If Not DataChart Is Nothing Then
            ' For the Y axis the margin goes into the left slot of the Padding, since its labels
            ' sit outside the right edge of the plot.
            DataChart.Axes(1).LabelMargin = New System.Windows.Forms.Padding(utbYMargin.Value, 0, 0, 0)
            Me.lblYMargin.Text = String.Format("{0}  {1}", My.Resources.Resources.Margin, utbYMargin.Value)
        End If
    End Sub

    Private Sub utbYFontSize_ValueChanged(sender As Object, e As EventArgs)
        If Not DataChart Is Nothing Then
            DataChart.Axes(1).LabelFontSize = utbYFontSize.Value
            Me.lblYFontSize.Text = String.Format("{0}  {1}", My.Resources.Resources.FontSize, utbYFontSize.Value)
        End If
    End Sub

    Private Sub clrYForeground_ColorChanged(sender As Object, e As EventArgs)
        If Not DataChart Is Nothing Then
            Dim brush As New SolidColorBrush()
            brush.Color = DirectCast(clrYForeground.Value, Color)
            DataChart.Axes(1).LabelTextColor = brush
        End If
    End Sub
#End Region

#Region " DATA OPERATIONS "
    Private Function OnAxisXFormatLabel(ByVal info As AxisLabelInfo) As String
        ' Item carries the data object for the category; when it is a DataStockPoint its Date is
        ' formatted with the localized DateFormat resource.
        Dim item As DataStockPoint = TryCast(info.Item, DataStockPoint)
        If item IsNot Nothing Then
            Return item.Date.ToString(My.Resources.Resources.DateFormat)
        Else
            ' Any item that is not a DataStockPoint falls back to the label info's own ToString.
            Return info.ToString()
        End If
    End Function

    Private Function OnAxisYFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim value As Double = info.Value

        ' The format "00" rounds to a whole number with at least two digits, so 7.4 becomes "07"
        ' and 123.6 becomes "124".
        Return String.Format("{0:00}", value)
    End Function
#End Region

#Region " APPLY RESOURCES "
    Public Sub InitializeForm()
        ' INITIALIZE STYLE MANAGER
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        ' Runs first so the caption and images are set before the sample info and trackbar
        ' settings below.
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' SET CODE VIEWER INFO
        Me.sampleInfo.SampleDescription = My.Resources.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle


        Me.chkXAxisLabels.Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold)
        Me.chkYAxisLabels.Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold)

        ' MinValue and MaxValue are set before Value so the start value falls inside the range;
        ' each start value matches the matching axis setting in CreateChart, such as X angle 1,
        ' extent 50 and font size 12.
        utbXAngle.MinValue = 1
        utbXAngle.MaxValue = 90
        utbXAngle.Value = 1

        utbXExtent.MinValue = 40
        utbXExtent.MaxValue = 100
        utbXExtent.Value = 50

        utbXMargin.MinValue = 0
        utbXMargin.MaxValue = 20
        utbXMargin.Value = 0


        utbXFontSize.MinValue = 5
        utbXFontSize.MaxValue = 20
        utbXFontSize.Value = 12

        ' The Y angle can be negative, from -90 to 90, and starts at -30 to match the LabelAngle
        ' given to the Y axis.
        utbYAngle.MinValue = -90
        utbYAngle.MaxValue = 90
        utbYAngle.Value = -30

        utbYExtent.MinValue = 40
        ' The Y extent goes up to 200, while the X extent stops at 100.
        utbYExtent.MaxValue = 200
        utbYExtent.Value = 50

        utbYMargin.MinValue = 0
        utbYMargin.MaxValue = 20
        utbYMargin.Value = 0

        utbYFontSize.MinValue = 5
        utbYFontSize.MaxValue = 20
        utbYFontSize.Value = 12


        ' The labels are filled here by hand because no handler is attached yet to update them
        ' when the Value assignments above run.
        Me.lblXAngle.Text = String.Format("{0}  {1}", My.Resources.Resources.Angle, utbXAngle.Value)
        Me.lblXExtent.Text = String.Format("{0}  {1}", My.Resources.Resources.Extent, utbXExtent.Value)
        Me.lblXMargin.Text = String.Format("{0}  {1}", My.Resources.Resources.Margin, utbXMargin.Value)
        Me.lblXFontSize.Text = String.Format("{0}  {1}", My.Resources.Resources.FontSize, utbXFontSize.Value)
        Me.lblYAngle.Text = String.Format("{0}  {1}", My.Resources.Resources.Angle, utbYAngle.Value)
        Me.lblYExtent.Text = String.Format("{0}  {1}", My.Resources.Resources.Extent, utbYExtent.Value)
        Me.lblYMargin.Text = String.Format("{0}  {1}", My.Resources.Resources.Margin, utbYMargin.Value)
        Me.lblYFontSize.Text = String.Format("{0}  {1}", My.Resources.Resources.FontSize, utbYFontSize.Value)
    End Sub


#End Region

#Region "CREATE CHART"
    ''' <summary>
    ''' Builds a new chart with one category X axis, one numeric Y axis and two spline series that
    ''' share the same data source.
    ''' </summary>
    Public Function CreateChart(ByVal data1 As IEnumerable) As UltraDataChart
        ' DEFINE DATA CHART
        Dim chart As New UltraDataChart()
        With chart
            ' BACKGROUND
            .BackColor = Color.White
            .PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}

            .Dock = DockStyle.Fill
            .Width = 400
            .Height = 200
            .DefaultAxisMajorStroke = Nothing
        End With
        chart.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        ' Zooming is turned off in both directions.
        chart.VerticalZoomable = False
        chart.HorizontalZoomable = False
        ' DEFINE X AXIS
        Dim xAxis = New CategoryXAxis() With { _
            .Label = "Date", _
            .LabelFontSize = 12, _
            .LabelExtent = 50, _
            .Interval = 25, _
            .LabelAngle = 1, _
            .LabelHorizontalAlignment = HorizontalAlignment.Center, _
            .DataSource = data1, _
            .LabelLocation = AxisLabelsLocation.OutsideBottom _
        }
        ' Interval 25 shows a label every 25 categories; FormatLabel swaps the default text for
        ' the item's date from OnAxisXFormatLabel.
        AddHandler xAxis.FormatLabel, AddressOf Me.OnAxisXFormatLabel

        ' DEFINE Y AXIS
        Dim yAxis = New NumericYAxis() With { _
            .LabelFontSize = 12, _
            .LabelExtent = 50, _
            .LabelAngle = -30, _
            .LabelHorizontalAlignment = HorizontalAlignment.Right, _
            .LabelVerticalAlignment = VerticalAlignment.Center, _
            .LabelLocation = AxisLabelsLocation.OutsideRight _
        }
        ' Y labels are formatted by OnAxisYFormatLabel as whole numbers.
        AddHandler yAxis.FormatLabel, AddressOf Me.OnAxisYFormatLabel
        ' DEFINE SERIES
        Dim series1 = New SplineSeries() With { _
            .DataSource = data1, _
            .ValueMemberPath = "High", _
            .XAxis = xAxis, _
            .YAxis = yAxis, _
            .Brush = New SolidColorBrush() With { _
                .Color = Color.CadetBlue _
            }, _
            .MarkerType = MarkerType.None, _
            .Thickness = 2, _
            .IsHighlightingEnabled = True _
        }
        ' Same data and axes as the first series, but it plots the Low property in a second color,
        ' where the first plots High.
        Dim series2 = New SplineSeries() With { _
            .DataSource = data1, _
            .ValueMemberPath = "Low", _
            .XAxis = xAxis, _
            .YAxis = yAxis, _
            .Brush = New SolidColorBrush() With { _
                .Color = Color.MediumVioletRed _
            }, _
            .MarkerType = MarkerType.None, _
            .Thickness = 2, _
            .IsHighlightingEnabled = True _
        }
        ' ADD AXES & SERIES TO CHART
        chart.Axes.Add(xAxis)
        ' The add order fixes the indexes the handlers use: X at 0, Y at 1.
        chart.Axes.Add(yAxis)
        chart.Series.Add(series1)
        ' Both series draw against the same pair of axes, so the High and Low lines share one
        ' value scale.
        chart.Series.Add(series2)

        Return chart
    End Function
#End Region

End Class
