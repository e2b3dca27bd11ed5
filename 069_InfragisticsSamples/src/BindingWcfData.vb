' Shows world country data as a scatter chart on logarithmic axes, and lets the user choose which
' numeric country properties drive X and Y and which trend line is drawn. The constructor only
' hooks Load. Form1Load applies a theme, fetches the countries, builds the chart through
' CreateChart and then calls InitializeForm, which binds the combo boxes and attaches the change
' handlers. Every handler reaches into DataChart.Series(0), and the axis handler also uses Axes(0)
' and Axes(1), so they rely on the order in which CreateChart adds its axes and series.
' DataProperties, filled in InitializeForm, supplies the axis titles.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.DataVisualization

Imports Infragistics.Extension

Partial Public Class BindingWcfData

    Protected DataChart As Win.DataVisualization.UltraDataChart
    Protected DataCountries As Extension.Models.CountryDataList
    Protected DataProperties As Dictionary(Of String, String)

    Public Sub New()
        InitializeComponent()

        ' Work is deferred to Load so that the designer-created panels and combo boxes exist
        ' before the chart and bindings are attached to them.
        AddHandler Load, New EventHandler(AddressOf Form1Load)
    End Sub

    Private Sub Form1Load(sender As Object, e As EventArgs)

        ' Apply theme
        Using stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme is optional; when no stream is returned the form keeps its default
            ' styling.
            If stream IsNot Nothing Then
                StyleManager.Load(stream)
            End If
        End Using

        ' Load world countries data
        Dim wdp As New WorldDataProvider()
        DataCountries = wdp.GetCountriesData(0.0)

        ' Create chart
        DataChart = CreateChart(DataCountries)
        ' The chart docks to fill the panel's client area, so its Width and Height from
        ' CreateChart are only initial values.
        Me.PanelCenter.ClientArea.Controls.Add(DataChart)

        ' Initialize form components
        InitializeForm()

    End Sub

    ''' <summary>
    ''' Picks a format by magnitude. Each comma placed just before the decimal point divides by
    ''' 1000, so 2,500,000 uses "#,0,,.#" and gives "2.5 M", and 45,300 gives "45.3 K". Negative
    ''' values fall into the first branch, for example -5 gives "-5.00". Values of a quadrillion or
    ''' more use plain ToString.
    ''' </summary>
    Private Shared Function OnNumericAxisFormatLabel(info As AxisLabelInfo) As String

        Const million As Double = 1000000
        Const billion As Double = 1000 * million
        Const trillion As Double = 1000 * billion
        Const quadrillion As Double = 1000 * trillion

        Dim format As String
        Dim val = info.Value
        If val < 0.01 Then
            format = String.Format("{0:0.00#}", val)
        ElseIf val < 0.1 Then
            format = String.Format("{0:0.0#}", val)
        ElseIf val < 1 Then
            format = String.Format("{0:0.0}", val)
        ElseIf val < 1000 Then
            format = String.Format("{0:0.#}", val)
        ElseIf val < million Then
            format = String.Format("{0:#,0,.#} K", val)
        ElseIf val < billion Then
            format = String.Format("{0:#,0,,.#} M", val)
        ElseIf val < trillion Then
            format = String.Format("{0:#,0,,,.#} B", val)
        ElseIf val < quadrillion Then
            format = String.Format("{0:#,0,,,,.#} T", val)
        Else
            format = val.ToString()
        End If

        Return format
    End Function

    Private Sub chbShowSeriesTrendline_CheckedValueChanged(sender As Object, e As EventArgs)

        ' Only a fully checked box counts; an indeterminate state is treated as off.
        Dim showTrendline As Boolean = (chkShowSeriesTrendline.CheckState = CheckState.Checked)

        Dim scatterSeries = TryCast(DataChart.Series(0), ScatterSeries)
        If scatterSeries IsNot Nothing Then
            ' Turning the box on always restores PowerLawFit, whatever cmbTrendline currently
            ' shows.
            scatterSeries.TrendLineType = (If(showTrendline, TrendLineType.PowerLawFit, TrendLineType.None))
        End If
    End Sub

    Private Sub cmbTrendline_ValueChanged(sender As Object, e As EventArgs)

        ' The combo is filled from EnumEx.ToStrings(Of TrendLineType), so its text is expected to
        ' be a TrendLineType name that Enum.Parse can match.
        Dim trendlineType = CType([Enum].Parse(GetType(TrendLineType), cmbTrendline.Text), TrendLineType)

        Dim scatterSeries = TryCast(DataChart.Series(0), ScatterSeries)
        If scatterSeries IsNot Nothing Then
            scatterSeries.TrendLineType = trendlineType
            scatterSeries.RenderSeries(False)
        End If
    End Sub

    Private Sub cmbDataAxis_ValueChanged(sender As Object, e As EventArgs)

        ' These fallbacks apply when a combo has no value yet, for example while the other combo
        ' is first being set in InitializeForm.
        Dim dataAxisXMember As String = "Population"
        Dim dataAxisYMember As String = "DebtPerCaptia"
        If cmbDataAxisX.Value IsNot Nothing Then
            dataAxisXMember = cmbDataAxisX.Value.ToString()
        End If
        If cmbDataAxisY.Value IsNot Nothing Then
            dataAxisYMember = cmbDataAxisY.Value.ToString()
        End If

        Dim scatterSeries = TryCast(DataChart.Series(0), ScatterSeries)
        If scatterSeries IsNot Nothing Then
            scatterSeries.XMemberPath = dataAxisXMember
            scatterSeries.YMemberPath = dataAxisYMember
            scatterSeries.RenderSeries(False)
        End If

        Dim numericaxisX = TryCast(DataChart.Axes(0), NumericXAxis)
        If numericaxisX IsNot Nothing Then
            ' The title is looked up by property name, so the selected key must exist in
            ' DataProperties.
            numericaxisX.Title = (DataProperties(dataAxisXMember))
            numericaxisX.RenderAxis()
        End If

        Dim numericaxisY = TryCast(DataChart.Axes(1), NumericYAxis)
        If numericaxisY IsNot Nothing Then
            numericaxisY.Title = (DataProperties(dataAxisYMember))
            numericaxisY.RenderAxis()
        End If

    End Sub

    Public Sub InitializeForm()

        ' set caption viewer
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        ' Interactions
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.SampleTitle

        ' reduce the font size to fit all controls
        Me.lblDataAxisX.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F)
        Me.lblDataAxisY.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F)
        Me.chkShowSeriesTrendline.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F)

        ' Initialize data comboboxes

        '' Bind the properties of Country object to the ComboBox.
        Me.DataProperties = TypeEx.GetAnnotationNames(GetType(Extension.Models.Country), GetType(Double))
        ' Both combos share one dictionary: its keys are the property names used as member paths,
        ' and its values are the display text.
        Me.cmbDataAxisX.DataSource = Me.DataProperties
        Me.cmbDataAxisY.DataSource = Me.DataProperties

        '' Set some options.
        Me.cmbDataAxisX.DisplayMember = "Value"
        ' Value returns the Key, which is the property name, and that name becomes XMemberPath or
        ' YMemberPath in cmbDataAxis_ValueChanged.
        Me.cmbDataAxisX.ValueMember = "Key"
        Me.cmbDataAxisX.DropDownWidth = Me.cmbDataAxisX.Width

        Me.cmbDataAxisY.DisplayMember = "Value"
        Me.cmbDataAxisY.ValueMember = "Key"
        Me.cmbDataAxisY.DropDownWidth = Me.cmbDataAxisY.Width

        '' Subscribe to value changed events
        AddHandler cmbDataAxisX.ValueChanged, New EventHandler(AddressOf cmbDataAxis_ValueChanged)
        ' The handlers are attached before the defaults are set, so setting them runs
        ' cmbDataAxis_ValueChanged, which titles the axes.
        AddHandler cmbDataAxisY.ValueChanged, New EventHandler(AddressOf cmbDataAxis_ValueChanged)

        '' Set default values
        Me.cmbDataAxisX.Value = "Population"
        ' If this changes the value, the handler replaces the series' initial GdpPerCapita Y
        ' member from CreateChart with DebtPerCaptia.
        Me.cmbDataAxisY.Value = "DebtPerCaptia"

        ' Initialize TrendLineType combobox

        '' bind to all possible values of TrendLineType enumeration
        Dim trendlineTypes As List(Of String) = EnumEx.ToStrings(Of TrendLineType)()
        Me.cmbTrendline.DataSource = trendlineTypes
        ' The first row is selected before the ValueChanged handler is attached, so this initial
        ' selection leaves the series' PowerLawFit from CreateChart untouched.
        If (Me.cmbTrendline.Rows.Count > 0) Then
            Me.cmbTrendline.SelectedRow = cmbTrendline.Rows(0)
        End If

        '' hook up event handler when value is changed
        AddHandler cmbTrendline.ValueChanged, New EventHandler(AddressOf cmbTrendline_ValueChanged)

        '' hook up event handler when the trendline check box is toggled
        AddHandler chkShowSeriesTrendline.CheckedValueChanged, New EventHandler(AddressOf chbShowSeriesTrendline_CheckedValueChanged)

    End Sub

    ''' <summary>
    ''' The handlers above index Axes(0) as the X axis, Axes(1) as the left Y axis and Series(0) as
    ''' the scatter series, so the Add order at the end must stay as it is.
    ''' </summary>
    Public Function CreateChart(data As IEnumerable) As Win.DataVisualization.UltraDataChart
        Dim chart = New Infragistics.Win.DataVisualization.UltraDataChart() With { _
            .Width = 400, _
            .Height = 200, _
            .Dock = DockStyle.Fill _
        }

        ' Set the background.
        chart.BackColor = System.Drawing.Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With { _
            .Color = System.Drawing.Color.White _
        }

        ' Zooming is enabled on both axes; the log axes keep wide ranges of country values
        ' readable.
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' X Axis
        Dim NumericXAxis1 = New Win.DataVisualization.NumericXAxis() With { _
            .LabelExtent = 60, _
            .IsLogarithmic = True _
        }
        ' One shared static formatter serves both logarithmic axes, so their labels use the same
        ' K/M/B/T suffixes.
        AddHandler NumericXAxis1.FormatLabel, AddressOf OnNumericAxisFormatLabel

        ' Left Axis
        Dim NumericYAxis1 = New Win.DataVisualization.NumericYAxis() With { _
            .IsLogarithmic = True _
        }
        AddHandler NumericYAxis1.FormatLabel, AddressOf OnNumericAxisFormatLabel

        ' Right Axis
        Dim NumericYAxis2 = New Win.DataVisualization.NumericYAxis() With { _
            .LabelExtent = 20, _
            .LabelLocation = AxisLabelsLocation.OutsideRight _
        }

        ' Main Series
        Dim ScatterSeries1 = New Win.DataVisualization.ScatterSeries() With { _
            .DataSource = data, _
            .XMemberPath = "Population", _
            .YMemberPath = "GdpPerCapita", _
            .XAxis = NumericXAxis1, _
            .YAxis = NumericYAxis1, _
            .MarkerType = MarkerType.Circle, _
            .IsHighlightingEnabled = True, _
            .TrendLineType = TrendLineType.PowerLawFit, _
            .TrendLineThickness = 5 _
        }

        chart.Axes.Add(NumericXAxis1)
        chart.Axes.Add(NumericYAxis1)
        ' This third axis is not logarithmic and no series uses it; it only adds a label strip on
        ' the outer right.
        chart.Axes.Add(NumericYAxis2)
        chart.Series.Add(ScatterSeries1)

        ' The chart returned here has not yet been added to any form; Form1Load adds it to the
        ' panel.
        Return chart
    End Function
End Class
