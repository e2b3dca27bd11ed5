' Builds a stacked chart of five energy sources per country and rebuilds it whenever a series kind
' is picked in the combo box. Load applies the theme and creates the shared
' EnergyProductionDataSample before calling InitializeForm, because InitializeForm selects the
' first combo item and the ValueChanged handler that builds charts reads that sample. Bar kinds go
' to CreateVerticalStackedChart and every other name goes to CreateStackedChart. Both builders
' bind the same sample and the same five column names.
Imports Infragistics.Extension.Models
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors

Public Class SamplesForm

    ''' <summary>
    ''' Holds the chart currently shown in the center panel. It stays Nothing until the first
    ''' selection, which is why the reset-zoom and replace paths check it first.
    ''' </summary>
    Protected DataChart As UltraDataChart
    Protected energyProductionDataSample As EnergyProductionDataSample
    ''' <summary>
    ''' Each entry serves as both the fragment's ValueMemberPath and its legend title, and the list
    ''' order sets the stacking order. Both builders loop 0 To 4, so they read exactly these five
    ''' entries.
    ''' </summary>
    Dim dataColumns As List(Of String) = New List(Of String) From {"Coal", "Hydro", "Nuclear", "Gas", "Oil"}

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the theme resource comes back as Nothing, the default styling is kept.
        Using s = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If s IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(s)
            End If
        End Using

        energyProductionDataSample = New EnergyProductionDataSample()
        InitializeForm()
    End Sub

    Private Sub btnResetZoom_Click(sender As Object, e As EventArgs) Handles btnResetZoom.Click
        If DataChart IsNot Nothing Then
            DataChart.ResetZoom()
        End If
    End Sub

    Private Sub cmbSeriesTypes_ValueChanged(sender As Object, e As EventArgs) Handles cmbSeriesTypes.ValueChanged
        ' The rebuild runs only when the sender really is an UltraComboEditor.
        Dim comboBox = TryCast(sender, UltraComboEditor)
        If comboBox IsNot Nothing Then
            ' The old chart is taken out of the panel before it is disposed, so the panel never
            ' holds a disposed control.
            If PanelCenter.ClientArea.Controls.Count > 0 Then
                PanelCenter.ClientArea.Controls.Clear()
            End If

            ' Items are added as plain strings, so DataValue is the series type name that the
            ' builders switch on.
            Dim stack = comboBox.SelectedItem.DataValue.ToString()
            If DataChart IsNot Nothing Then
                ' The previous chart is released before a new one replaces it, and a completely
                ' new chart is built for each selection.
                DataChart.ResetAxes()
                DataChart.Dispose()
            End If
            ' For example, "Stacked100BarSeries" goes to the vertical builder, while
            ' "StackedAreaSeries" goes to the horizontal one.
            DataChart = If(IsVerticalStack(stack), CreateVerticalStackedChart(stack), CreateStackedChart(stack))

            PanelCenter.ClientArea.Controls.Add(DataChart)
        End If
    End Sub

    ''' <summary>
    ''' Shared label formatter for whichever axis carries the values, so a value of 250 shows as
    ''' "250 TWh".
    ''' </summary>
    Private Function numericAxis_FormatLabel(info As AxisLabelInfo) As String
        Return String.Format("{0} TWh", info.Value)
    End Function

    Public Sub InitializeForm()

        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        ' Set the samples description at the right pane of the form
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        ' Set the code viewer file path
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        sampleInfo.SampleTitle = My.Resources.CodeViewer

        'Setting Fonts For Controls
        lblSeriesTypes.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10)
        btnResetZoom.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10)

        cmbSeriesTypes.Items.Add("StackedBarSeries")
        ' The first item is selected as soon as it is added, so StackedBarSeries becomes the
        ' initial chart while the remaining items are appended after it.
        cmbSeriesTypes.SelectedIndex = 0

        cmbSeriesTypes.Items.Add("StackedAreaSeries")
        cmbSeriesTypes.Items.Add("StackedColumnSeries")
        cmbSeriesTypes.Items.Add("StackedLineSeries")
        cmbSeriesTypes.Items.Add("StackedSplineSeries")
        cmbSeriesTypes.Items.Add("StackedSplineAreaSeries")
        cmbSeriesTypes.Items.Add("Stacked100BarSeries")
        cmbSeriesTypes.Items.Add("Stacked100AreaSeries")
        cmbSeriesTypes.Items.Add("Stacked100ColumnSeries")
        cmbSeriesTypes.Items.Add("Stacked100LineSeries")
        cmbSeriesTypes.Items.Add("Stacked100SplineSeries")
        cmbSeriesTypes.Items.Add("Stacked100SplineAreaSeries")
    End Sub

    ''' <summary>
    ''' Lays out countries as categories along X and values along Y, so the stacks grow upward. Any
    ''' name not matched below, including "StackedBarSeries", produces a StackedColumnSeries.
    ''' </summary>
    Public Function CreateStackedChart(stackedType As String) As UltraDataChart
        Dim data = New UltraDataChart() With { _
             .Width = 400, _
             .Height = 200, _
             .Dock = DockStyle.Fill _
        }
        data.BackColor = Drawing.Color.White
        data.PlotAreaBackground = New SolidColorBrush() With { _
             .Color = Drawing.Color.White _
        }
        data.VerticalZoomable = True
        data.HorizontalZoomable = True

        Dim xAxis As CategoryXAxis = New CategoryXAxis()
        Dim numericAxis As NumericYAxis = New NumericYAxis()
        ' The value axis is vertical here, so the TWh formatter is attached to the Y axis.
        AddHandler numericAxis.FormatLabel, AddressOf numericAxis_FormatLabel

        ' The category axis reads its country labels from the same sample that the series reads
        ' its values from.
        xAxis.DataSource = energyProductionDataSample
        xAxis.Label = "Country"
        xAxis.LabelsVisible = True

        data.Axes.Add(xAxis)
        data.Axes.Add(numericAxis)

        xAxis.LabelLocation = AxisLabelsLocation.OutsideLeft

        Dim stackedSeries As HorizontalStackedSeriesBase
        Select Case stackedType
            Case "StackedAreaSeries"
                stackedSeries = New StackedAreaSeries()
            Case "StackedColumnSeries"
                stackedSeries = New StackedColumnSeries()
            Case "StackedLineSeries"
                stackedSeries = New StackedLineSeries()
            Case "StackedSplineSeries"
                stackedSeries = New StackedSplineSeries()
            Case "StackedSplineAreaSeries"
                stackedSeries = New StackedSplineAreaSeries()
            Case "Stacked100AreaSeries"
                stackedSeries = New Stacked100AreaSeries()
            Case "Stacked100ColumnSeries"
                stackedSeries = New Stacked100ColumnSeries()
            Case "Stacked100LineSeries"
                stackedSeries = New Stacked100LineSeries()
            Case "Stacked100SplineSeries"
                stackedSeries = New Stacked100SplineSeries()
            Case "Stacked100SplineAreaSeries"
                stackedSeries = New Stacked100SplineAreaSeries()
            ' Unknown names fall back to columns instead of leaving the series unassigned.
            Case Else
                stackedSeries = New StackedColumnSeries()
        End Select

        stackedSeries.XAxis = xAxis
        stackedSeries.YAxis = numericAxis
        stackedSeries.DataSource = energyProductionDataSample

        ' Adds one fragment per energy source, giving each country a stack of five segments.
        For i As Integer = 0 To 4
            Dim multiSeriesColumn As New StackedFragmentSeries()
            multiSeriesColumn.ValueMemberPath = dataColumns(i)

            ' Assign the fragment series the value to use for the legend item text.
            multiSeriesColumn.Title = dataColumns(i)

            ' Add the fragment to the stacked series.
            stackedSeries.Series.Add(multiSeriesColumn)
        Next i

        stackedSeries.IsHighlightingEnabled = True
        stackedSeries.ShowDefaultTooltip = True

        ' The same resource string titles both the series and the chart.
        stackedSeries.Title = My.Resources.ChartTitle
        data.Title = My.Resources.ChartTitle

        data.Series.Add(stackedSeries)
        Return data
    End Function

    ''' <summary>
    ''' Mirrors CreateStackedChart with the axes swapped, using numeric values along X and country
    ''' categories along Y, so the stacks grow sideways. The variable named numericAxis here
    ''' actually holds the category axis.
    ''' </summary>
    Public Function CreateVerticalStackedChart(stackedType As String) As UltraDataChart
        Dim data = New UltraDataChart() With { _
             .Width = 400, _
             .Height = 200, _
             .Dock = DockStyle.Fill _
        }
        data.BackColor = Drawing.Color.White
        data.PlotAreaBackground = New SolidColorBrush() With { _
             .Color = Drawing.Color.White _
        }
        data.VerticalZoomable = True
        data.HorizontalZoomable = True

        Dim xAxis As NumericXAxis = New NumericXAxis()
        ' The value axis is horizontal in this layout, so the TWh formatter goes on X.
        AddHandler xAxis.FormatLabel, AddressOf numericAxis_FormatLabel

        Dim numericAxis As CategoryYAxis = New CategoryYAxis()
        numericAxis.DataSource = energyProductionDataSample
        numericAxis.Label = "Country"
        numericAxis.LabelsVisible = True

        data.Axes.Add(xAxis)
        data.Axes.Add(numericAxis)

        numericAxis.LabelLocation = AxisLabelsLocation.OutsideLeft

        Dim stackedSeries As VerticalStackedSeriesBase
        ' Only the two bar kinds are distinguished, and any other name produces a plain
        ' StackedBarSeries.
        Select Case stackedType
            Case "StackedBarSeries"
                stackedSeries = New StackedBarSeries()
            Case "Stacked100BarSeries"
                stackedSeries = New Stacked100BarSeries()
            Case Else
                stackedSeries = New StackedBarSeries()
        End Select

        stackedSeries.XAxis = xAxis
        stackedSeries.YAxis = numericAxis
        stackedSeries.DataSource = energyProductionDataSample

        ' Uses the same five fragments as the horizontal builder, so the legend matches across
        ' layouts.
        For i As Integer = 0 To 4
            Dim multiSeriesColumn As New StackedFragmentSeries()
            multiSeriesColumn.ValueMemberPath = dataColumns(i)

            ' Assign the fragment series the value to use for the legend item text.
            multiSeriesColumn.Title = dataColumns(i)

            ' Add the fragment to the stacked series.
            stackedSeries.Series.Add(multiSeriesColumn)
        Next i

        stackedSeries.IsHighlightingEnabled = True
        stackedSeries.ShowDefaultTooltip = True

        stackedSeries.Title = My.Resources.ChartTitle
        data.Title = My.Resources.ChartTitle

        data.Series.Add(stackedSeries)
        Return data
    End Function

    ''' <summary>
    ''' Only these two exact names count as vertical, so "StackedColumnSeries" returns False and is
    ''' drawn by the horizontal builder.
    ''' </summary>
    Private Function IsVerticalStack(seriesType As String) As Boolean
        Return seriesType = "StackedBarSeries" OrElse seriesType = "Stacked100BarSeries"
    End Function

End Class
