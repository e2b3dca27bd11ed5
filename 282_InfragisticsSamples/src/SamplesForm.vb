' Shows a bubble chart whose legend style is picked from a combo box. On load it applies a
' style-library theme if one is found, fills captions and combo items, and sets up two random
' bubble data models with the same bounds. It then builds the first chart with a scale legend.
' When the combo value changes, the old chart and legend controls are disposed and
' CreateBubbleChart runs again with the selected item's key; that call also rebuilds the legend in
' pnlLegend and resizes the panel. The reset-zoom button acts on whatever chart DataChart holds,
' so DataChart is reassigned on every rebuild.
Imports Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinForm

Imports Infragistics.Win
Imports Infragistics.Extension.Models
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Extension

Public Partial Class SamplesForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the chart now shown in the center panel; btnResetZoom_Click zooms out whichever chart
    ''' this refers to.
    ''' </summary>
    Protected DataChart As UltraDataChart
    ''' <summary>
    ''' Data source for the first bubble series, which every legend type shows.
    ''' </summary>
    Protected bubbleDataRandomSample As BubbleDataRandomSample
    ''' <summary>
    ''' Data source for the second bubble series, which CreateBubbleChart adds only for the "Legend"
    ''' key.
    ''' </summary>
    Protected bubbleDataRandomSample2 As BubbleDataRandomSample
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' When no theme stream comes back, styling is skipped and the form loads with its default
        ' look.
        Using styleLibraryStream As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If styleLibraryStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(styleLibraryStream)
            End If
        End Using

        ' Runs before the ValueChanged handler is attached further down, so setting SelectedIndex
        ' inside InitializeForm does not rebuild a chart while both data models are still Nothing.
        Me.InitializeForm()

        ' initialize model
        bubbleDataRandomSample = New BubbleDataRandomSample()
        ' Twenty points with X and Y held to 20..180 sit inside the 0..200 axes built in
        ' CreateBubbleChart, leaving a 20-unit margin on each side.
        bubbleDataRandomSample.Settings.DataPoints = 20
        bubbleDataRandomSample.Settings.XMin = 20
        bubbleDataRandomSample.Settings.XMax = 180
        bubbleDataRandomSample.Settings.YMin = 20
        bubbleDataRandomSample.Settings.YMax = 180

        ' initialize model
        bubbleDataRandomSample2 = New BubbleDataRandomSample()
        ' Uses the same bounds as the first model, so both series share one coordinate range on
        ' the shared axes.
        bubbleDataRandomSample2.Settings.DataPoints = 20
        bubbleDataRandomSample2.Settings.XMin = 20
        bubbleDataRandomSample2.Settings.XMax = 180
        bubbleDataRandomSample2.Settings.YMin = 20
        bubbleDataRandomSample2.Settings.YMax = 180

        ' "ScaleLegend" matches the key of the combo's first item, which InitializeForm selects,
        ' so the first chart agrees with the shown selection.
        DataChart = CreateBubbleChart("ScaleLegend")
        Me.PanelCenter.ClientArea.Controls.Add(DataChart)
        ' Handlers are wired by hand here, after the first chart exists, not through Handles
        ' clauses.
        AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
        AddHandler cmbLegendTypes.ValueChanged, AddressOf cmbLegendTypes_ValueChanged
    End Sub

    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        If DataChart IsNot Nothing Then
            DataChart.ResetZoom()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the chart and legend from scratch for the selected legend key rather than changing
    ''' the existing chart.
    ''' </summary>
    Private Sub cmbLegendTypes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim legendTypes As UltraComboEditor = TryCast(sender, UltraComboEditor)
        If legendTypes IsNot Nothing Then

            If Me.PanelCenter.ClientArea.Controls.Count > 0 Then
                ' Removes and releases the previous chart and legend so only the newly built ones remain.
                For i As Integer = Me.PanelCenter.ClientArea.Controls.Count - 1 To 0 Step -1
                    Me.PanelCenter.ClientArea.Controls(i).Dispose()
                Next
                For i As Integer = Me.pnlLegend.Controls.Count - 1 To 0 Step -1
                    Me.pnlLegend.Controls(i).Dispose()
                Next
            End If

            ' DataValue is the key string given to Items.Add, such as "ItemLegend", which
            ' CreateBubbleChart matches in its Select Case.
            Dim legendType As String = legendTypes.SelectedItem.DataValue.ToString()
            DataChart = CreateBubbleChart(legendType)
            Me.PanelCenter.ClientArea.Controls.Add(DataChart)
        End If

    End Sub

    ''' <summary>
    ''' Sets captions, code-viewer paths, fonts and the legend combo items; it is called once from
    ''' the Load handler.
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        'Sample Description
        sampleInfo.SampleDescription = My.Resources.SampleDescription
        sampleInfo.SampleTitle = My.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath

        Me.lblLegendTypes.Font = New Font(FontFamily.GenericSansSerif, 10)
        Me.btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10)

        Me.cmbLegendTypes.Items.Add("ScaleLegend", My.Resources.ScaleLegend)
        ' Selecting index 0 right after the first Add makes "ScaleLegend" the initial choice; the
        ' later Adds do not change the selection.
        Me.cmbLegendTypes.SelectedIndex = 0
        Me.cmbLegendTypes.Items.Add("ItemLegend", My.Resources.ItemLegend)
        Me.cmbLegendTypes.Items.Add("Legend", My.Resources.Legend)


    End Sub

    ''' <summary>
    ''' Creates Bubble chart and Legend for visualization.
    ''' </summary>
    ''' <param name="legendType"> The type of legend to be created.</param>
    ''' <returns> UltraDataChart.</returns>
    Private Function CreateBubbleChart(ByVal legendType As String) As UltraDataChart

        ' Set only for the "Legend" key; it decides whether a second series is added and whether
        ' the first series gets the custom gradient brushes.
        Dim isCombinedLegend As Boolean = False

        ' create the chart
        Dim chart As New UltraDataChart() With { _
            .Width = 400, _
            .Height = 200, _
            .Dock = DockStyle.Fill _
        }
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With { _
            .Color = Color.White _
        }
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Editing legend type and adjusting the size of legend.
        Dim chartLegend As LegendBase = Nothing
        ' ScaleLegend and Legend fill a fixed 185x155 panel. ItemLegend sizes itself, and the
        ' panel stretches from its top to the bottom of PanelRight. For example, a PanelRight
        ' height of 600 and a pnlLegend.Top of 100 give a panel 500 pixels tall.
        Select Case legendType
            Case "ScaleLegend"
                ' create ScaleLegend
                chartLegend = New UltraScaleLegend()
                chartLegend.AutoSize = False
                chartLegend.Dock = DockStyle.Fill
                Me.pnlLegend.Size = New System.Drawing.Size(185, 155)
            Case "ItemLegend"
                ' create ItemLegend
                chartLegend = New UltraItemLegend()
                chartLegend.AutoSize = True
                chartLegend.Dock = DockStyle.None
                Me.pnlLegend.Size = New System.Drawing.Size(185, Me.PanelRight.Height - Me.pnlLegend.Top)
            Case "Legend"
                ' create Legend
                chartLegend = New UltraLegend()
                chartLegend.AutoSize = False
                chartLegend.Dock = DockStyle.Fill
                Me.pnlLegend.Size = New System.Drawing.Size(185, 155)
                isCombinedLegend = True
            Case Else
        End Select

        ' Create Legend and add to Panel
        Me.pnlLegend.Controls.Clear()
        ' The legend control must be in pnlLegend before the series point to it; each series
        ' assigned to it then appears in that one legend.
        Me.pnlLegend.Controls.Add(chartLegend)


        ' create XAxis
        Dim xAxis As New NumericXAxis() With { _
            .MinimumValue = 0, _
            .MaximumValue = 200, _
            .Interval = 20 _
        }
        ' create YAxis
        Dim yAxis As New NumericYAxis() With { _
            .MinimumValue = 0, _
            .MaximumValue = 200, _
            .Interval = 20 _
        }

        ' Both axes run from 0 to 200 in steps of 20, which gives 11 labeled ticks each. Every
        ' series built below references these same axis objects.
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)

        ' Adding first bubbleSeries for BubbleChart
        Dim bubbleSeries As New BubbleSeries() With { _
            .DataSource = bubbleDataRandomSample, _
            .XAxis = xAxis, _
            .YAxis = yAxis, _
            .XMemberPath = "X", _
            .YMemberPath = "Y", _
            .RadiusMemberPath = "Radius", _
            .RadiusScale = New SizeScale() With { _
                .IsLogarithmic = False, _
                .LogarithmBase = 10, _
                .MaximumValue = 120, _
                .MinimumValue = 30 _
            }, _
            .LabelMemberPath = "Label", _
            .FillMemberPath = "Radius", _
            .FillScale = New ValueBrushScale() With { _
                .IsLogarithmic = False, _
                .MaximumValue = 50, _
                .MinimumValue = 5 _
            }, _
            .IsHighlightingEnabled = True, _
            .ShowDefaultTooltip = True _
        }

        ' Only the non-combined legends get these four gradient brushes. The fill scale maps each
        ' point's Radius value between 5 and 50 onto them, while RadiusScale sizes bubbles between
        ' 30 and 120.
        If Not isCombinedLegend Then
            With bubbleSeries.FillScale
                .Brushes = New BrushCollection() From { _
                    New LinearGradientBrush(Color.FromArgb(255, 73, 73, 73), Color.FromArgb(255, 51, 51, 51), New Infragistics.Win.DataVisualization.Point(0.5, 0), New Infragistics.Win.DataVisualization.Point(0.5, 1)), _
                    New LinearGradientBrush(Color.FromArgb(255, 168, 168, 168), Color.FromArgb(255, 128, 128, 128), New Infragistics.Win.DataVisualization.Point(0.5, 0), New Infragistics.Win.DataVisualization.Point(0.5, 1)), _
                    New LinearGradientBrush(Color.FromArgb(255, 164, 186, 41), Color.FromArgb(255, 135, 153, 34), New Infragistics.Win.DataVisualization.Point(0.5, 0), New Infragistics.Win.DataVisualization.Point(0.5, 1)), _
                    New LinearGradientBrush(Color.FromArgb(255, 253, 189, 72), Color.FromArgb(255, 247, 170, 27), New Infragistics.Win.DataVisualization.Point(0.5, 0), New Infragistics.Win.DataVisualization.Point(0.5, 1)) _
                }
            End With
        End If

        ' The series title is the text the legend shows for this series.
        bubbleSeries.Title = "BubbleSeries I"
        chart.Title = My.Resources.ChartTitle
        chart.Series.Add(bubbleSeries)

        ' set legend for bubbleseries
        bubbleSeries.Legend = chartLegend

        ' The combined "Legend" case adds a second series over the same axes, with a black circle
        ' marker. It also reports to the same legend control, so one legend lists both titles.
        If isCombinedLegend Then

            ' Adding second bubbleSeries for the BubbleChart
            Dim bubbleSeries2 As New BubbleSeries() With { _
                .DataSource = bubbleDataRandomSample2, _
                .XAxis = xAxis, _
                .YAxis = yAxis, _
                .XMemberPath = "X", _
                .YMemberPath = "Y", _
                .RadiusMemberPath = "Radius", _
                .RadiusScale = New SizeScale() With { _
                    .IsLogarithmic = False, _
                    .LogarithmBase = 10, _
                    .MaximumValue = 120, _
                    .MinimumValue = 30 _
                }, _
                .LabelMemberPath = "Label", _
                .FillMemberPath = "Radius", _
                .MarkerType = Infragistics.Win.DataVisualization.MarkerType.Circle, _
                .MarkerBrush = Color.Black, _
                .Brush = Color.Black, _
                .FillScale = New ValueBrushScale() With { _
                    .IsLogarithmic = False, _
                    .MaximumValue = 50, _
                    .MinimumValue = 5 _
                }, _
                .IsHighlightingEnabled = True, _
                .ShowDefaultTooltip = True _
            }
            bubbleSeries2.Title = "BubbleSeries II"
            chart.Series.Add(bubbleSeries2)

            ' set legend for bubbleseries II
            bubbleSeries2.Legend = chartLegend
        End If

        ' The caller adds the returned chart to PanelCenter and stores it in DataChart; this
        ' function only puts the legend into pnlLegend.
        Return chart
    End Function

End Class
