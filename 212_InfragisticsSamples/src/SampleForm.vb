' Shows a generated stock price and volume series in a zoomable chart, with combo boxes that
' choose how each axis formats its labels. On Load, the form applies the theme, then fills and
' selects the combo boxes, then generates data and builds the chart, and only after that wires up
' the control events. The three FormatLabel handlers read the combo selection each time a label is
' formatted. This means InitializeForm must run before the chart exists, because a combo with no
' selected item would make SelectedItem.ToString fail inside a handler.
Imports Infragistics.Extension.Models
Imports Infragistics.Win.DataVisualization

Public Partial Class SampleForm
    Inherits Form
    Protected DataChart As UltraDataChart

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form1Load
    End Sub

    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
        ' GetTheme may return Nothing, and the If skips styling in that case; the Using block
        ' still disposes the stream.
        Using theme As IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        ' Must come before CreateChart, because it gives each format combo a selected item that
        ' the label handlers dereference.
        InitializeForm()

        Dim year As Integer = Date.Now.Year
        ' The start and end years come from the current year, so the generated range moves with
        ' the clock; the settings also take a 30-day step.
        Dim dataSettings As DataStockSettings = New DataStockSettings(year - 2, year, TimeSpan.FromDays(30))
        dataSettings.PriceStart = 10000
        dataSettings.PriceVariance = 1000
        dataSettings.VolumeStart = 100000
        dataSettings.VolumeVariance = 10000

        Dim data As List(Of DataStockPoint) = DataStockSample.Generate(dataSettings)

        DataChart = CreateChart(data)

        PanelCenter.ClientArea.Controls.Add(DataChart)

        ' The handlers are attached only now because DataChart is assigned above; an earlier
        ' ValueChanged, such as the one raised by setting SelectedIndex in InitializeForm, would
        ' otherwise index into a chart that is still Nothing.
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        AddHandler cmbXAxisLabel.ValueChanged, AddressOf cmbXAxisLabel_ValueChanged
        AddHandler cmbYAxisLabel.ValueChanged, AddressOf cmbYAxisLabel_ValueChanged
        AddHandler cmbY2AxisLabel.ValueChanged, AddressOf cmbY2AxisLabel_ValueChanged
    End Sub

    ''' <summary>
    ''' Items that are DataStockPoint are formatted with the chosen date pattern; with "yyyy", for
    ''' example, each label shows only the four-digit year. Anything else falls back to
    ''' info.ToString().
    ''' </summary>
    Private Function OnAxisXFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim axisXItem As DataStockPoint = TryCast(info.Item, DataStockPoint)

        If axisXItem IsNot Nothing Then
            Return axisXItem.Date.ToString(Me.cmbXAxisLabel.SelectedItem.ToString())
        Else
            Return info.ToString()
        End If
    End Function

    ''' <summary>
    ''' The selected combo string is used as a composite format with the axis value as argument 0;
    ''' for example, "{0:#,0}" applied to 123456 gives "123,456".
    ''' </summary>
    Private Function OnAxisYFormatLabel(ByVal info As AxisLabelInfo) As String
        Dim axisYItem As Double = info.Value

        Return String.Format(Me.cmbYAxisLabel.SelectedItem.ToString(), axisYItem)
    End Function

    Private Function OnAxisY2FormatLabel(ByVal info As AxisLabelInfo) As String
        Dim axisY2Item As Double = info.Value

        Return String.Format(cmbY2AxisLabel.SelectedItem.ToString, axisY2Item)
    End Function

    Private Sub cmbXAxisLabel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        ' Axes(0) is the category axis only because CreateChart adds it first; if that order
        ' changes, TryCast returns Nothing and the step is skipped.
        Dim axisX As CategoryXAxis = TryCast(DataChart.Axes(0), CategoryXAxis)

        If Not axisX Is Nothing Then
            AddHandler axisX.FormatLabel, AddressOf OnAxisXFormatLabel
        End If
    End Sub

    Private Sub cmbYAxisLabel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 1 matches the price axis, which is the second axis added in CreateChart.
        Dim axisY As NumericYAxis = TryCast(DataChart.Axes(1), NumericYAxis)

        If Not axisY Is Nothing Then
            AddHandler axisY.FormatLabel, AddressOf OnAxisYFormatLabel
        End If
    End Sub

    Private Sub cmbY2AxisLabel_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 2 matches the volume axis, which is the third axis added in CreateChart.
        Dim axisY2 As NumericYAxis = TryCast(DataChart.Axes(2), NumericYAxis)

        If Not axisY2 Is Nothing Then
            AddHandler axisY2.FormatLabel, AddressOf OnAxisY2FormatLabel
        End If
    End Sub

    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        DataChart.ResetZoom()
    End Sub

    Public Sub InitializeForm()
        ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        lblXAxis.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblYAxis.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblY2Axis.Font = New Font(FontFamily.GenericSansSerif, 10)
        btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10)

        lblYAxis.UseAppStyling = False
        lblYAxis.Appearance.ForeColor = Color.CadetBlue
        lblYAxis.Appearance.BackColor = Color.Transparent

        lblY2Axis.UseAppStyling = False
        lblY2Axis.Appearance.ForeColor = Color.MediumVioletRed
        lblY2Axis.Appearance.BackColor = Color.Transparent

        cmbXAxisLabel.Items.Add("yyyy/MM/dd")
        cmbXAxisLabel.Items.Add("yyyy")
        cmbXAxisLabel.Items.Add("MMM yyyy")
        ' Selecting index 0 here ensures that SelectedItem is never Nothing when the label
        ' handlers first run.
        cmbXAxisLabel.SelectedIndex = 0

        ' Items.Add receives two strings for each entry, and the second one is the text shown in
        ' the list.
        cmbYAxisLabel.Items.Add("{{0:c0}}", "{0:c0}")
        cmbYAxisLabel.Items.Add("{${0:#,0,.0}} K", "${0:#,0,.0} K")
        cmbYAxisLabel.SelectedIndex = 0

        cmbY2AxisLabel.Items.Add("{{0:#,0}}", "{0:#,0}")
        cmbY2AxisLabel.Items.Add("{{0:#,.#}} K", "{0:#,.#} K")
        cmbY2AxisLabel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The same data source feeds the X axis and both series, so each category lines up with one
    ''' price bar and one volume point.
    ''' </summary>
    Public Function CreateChart(ByVal data1 As IEnumerable) As UltraDataChart
        Const AxisYWidth As Double = 12

        Dim ultraChart1 As New UltraDataChart()

        ultraChart1.BackColor = Color.White
        ultraChart1.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
        ' Setting the default major stroke to Nothing removes the shared gridline brush, and the
        ' volume axis also sets its own stroke to transparent below.
        ultraChart1.DefaultAxisMajorStroke = Nothing
        ' The 20-pixel right padding leaves room beside the right-hand volume labels.
        ultraChart1.Padding = New Padding(0, 0, 20, 0)
        ultraChart1.Subtitle = My.Resources.StockVolume

        ultraChart1.VerticalZoomable = True
        ultraChart1.HorizontalZoomable = True

        'Set chart size
        ultraChart1.Dock = DockStyle.Fill
        ' The width and height only set a starting size, because Dock Fill resizes the chart to
        ' the panel.
        ultraChart1.Width = 400
        ultraChart1.Height = 200

        'Setup Axes
        Dim catAxisX As New CategoryXAxis() With {
            .Label = "Date",
            .LabelFontSize = 12,
            .LabelExtent = 30,
            .DataSource = data1,
            .LabelLocation = AxisLabelsLocation.OutsideBottom
        }

        AddHandler catAxisX.FormatLabel, AddressOf OnAxisXFormatLabel
        ' An interval of 10 labels every tenth category rather than every point.
        catAxisX.Interval = 10

        ' The price axis takes the default left placement, and its CadetBlue label colour matches
        ' the price series and lblYAxis.
        Dim numAxisY As New NumericYAxis() With {
            .LabelFontSize = AxisYWidth,
            .LabelTextColor = New SolidColorBrush() With {.Color = Color.CadetBlue},
            .LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right
        }

        AddHandler numAxisY.FormatLabel, AddressOf OnAxisYFormatLabel

        ' The volume axis sits on the right with an 80-pixel label extent, and its MediumVioletRed
        ' colour matches the volume line and lblY2Axis.
        Dim numAxisY2 As New NumericYAxis() With {
            .MajorStroke = New SolidColorBrush() With {.Color = Color.Transparent},
            .LabelExtent = 80,
            .LabelFontSize = AxisYWidth,
            .LabelTextColor = New SolidColorBrush() With {.Color = Color.MediumVioletRed},
            .LabelLocation = AxisLabelsLocation.OutsideRight
        }

        AddHandler numAxisY2.FormatLabel, AddressOf OnAxisY2FormatLabel

        'Setup Series 
        Dim s As New FinancialPriceSeries() With {
            .DataSource = data1,
            .OpenMemberPath = "Open",
            .CloseMemberPath = "Close",
            .HighMemberPath = "High",
            .LowMemberPath = "Low",
            .XAxis = catAxisX,
            .YAxis = numAxisY,
            .Brush = New SolidColorBrush() With {
                .Color = Color.CadetBlue
            },
            .IsHighlightingEnabled = True,
            .IsTransitionInEnabled = False
        }

        ' The volume series is drawn against the second numeric axis, so its scale stays separate
        ' from price.
        Dim s1 As New LineSeries() With {
            .DataSource = data1,
            .ValueMemberPath = "Volume",
            .XAxis = catAxisX,
            .YAxis = numAxisY2,
            .Brush = New SolidColorBrush() With {
                .Color = Color.MediumVioletRed
            },
            .MarkerType = MarkerType.None,
            .IsHighlightingEnabled = True
        }

        ' The order of these Add calls sets the Axes indices 0, 1 and 2 that the combo handlers
        ' rely on.
        ultraChart1.Axes.Add(catAxisX)
        ultraChart1.Axes.Add(numAxisY)
        ultraChart1.Axes.Add(numAxisY2)

        ultraChart1.Series.Add(s)
        ultraChart1.Series.Add(s1)

        Return ultraChart1
    End Function
End Class
