' Shows a doughnut chart with one ring series bound to a financial data collection, plus track
' bars and a combo box that adjust the ring while it is displayed. The constructor wires the track
' bar handlers. The Load handler then applies a theme, sets captions, fills the combo, and builds
' the series before the chart, adding the series to the chart and the chart to the center panel.
' Each ValueChanged handler writes straight to myDoughnutChart or myRingSeries, so it relies on
' the Load handler having created them first.
Option Strict On
Option Explicit On

Imports Infragistics.Extension.Models
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension

Public Class SamplesForm

    ''' <summary>
    ''' Stays Nothing until SamplesForm_Load runs CreateDoughnutChart, as does myRingSeries below.
    ''' </summary>
    Protected myDoughnutChart As Infragistics.Win.DataVisualization.UltraDoughnutChart = Nothing

    Protected myRingSeries As Infragistics.Win.DataVisualization.RingSeries = Nothing

    ' Declare variable(s) for sales force data
    Dim data As Infragistics.Extension.Models.FinancialDataCollection = Nothing

    Public Sub New()
        Me.InitializeComponent()
        ' The combo box handler is not attached here; the Load handler attaches it after the
        ' combo's first value is set.
        AddHandler Me.Load, AddressOf Me.SamplesForm_Load
        AddHandler Me.uTracInnerExtent.ValueChanged, AddressOf Me.uTracInnerExtent_ValueChanged
        AddHandler Me.uTracRadiusFactor.ValueChanged, AddressOf Me.uTracRadiusFactor_ValueChanged
        AddHandler Me.uTracLabelExtent.ValueChanged, AddressOf Me.uTracLabelExtent_ValueChanged
        AddHandler Me.uTracStartAngle.ValueChanged, AddressOf Me.uTracStartAngle_ValueChanged
        AddHandler Me.uTracOthersCategoryThreshold.ValueChanged, AddressOf Me.uTracOthersCategoryThreshold_ValueChanged
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Load Themes for SampleBrowser.
        Dim stream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' The theme is optional: without a stream the form keeps its default look. The stream is
        ' disposed as soon as StyleManager.Load returns.
        If stream IsNot Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(stream)
            stream.Dispose()
        End If
        Me.InitializeForm()
        ' The combo lists every LabelsPosition value, so any choice casts back cleanly in
        ' uComLabelsPosition_ValueChanged.
        Me.uComLabelsPosition.DataSource = System.Enum.GetValues(GetType(Infragistics.Win.DataVisualization.LabelsPosition))
        ' Set the Labels' position to BestFit.
        Me.uComLabelsPosition.Value = Infragistics.Win.DataVisualization.LabelsPosition.BestFit
        ' Attached only after Value is set to BestFit, so that assignment does not run the handler
        ' while myRingSeries is still Nothing (it is created below).
        AddHandler Me.uComLabelsPosition.ValueChanged, AddressOf Me.uComLabelsPosition_ValueChanged
        ' Populate the FinancialDataCollection with sales data
        Me.data = New Infragistics.Extension.Models.FinancialDataCollection()
        ' The series is built before the chart because CreateRingSeries binds to Me.data, which is
        ' set just above, and also fills the legend panel.
        Me.myRingSeries = CreateRingSeries()
        Me.myDoughnutChart = CreateDoughnutChart()
        Me.myDoughnutChart.Series.Add(Me.myRingSeries)
        Me.PanelCenter.ClientArea.Controls.Add(Me.myDoughnutChart)
    End Sub

    ''' <summary>
    ''' Toggling works because CreateDoughnutChart sets AllowSliceExplosion to True; a second click
    ''' on the same slice pulls it back in.
    ''' </summary>
    Private Sub DoughnutChart_SliceClick(ByVal sender As System.Object, ByVal e As DoughnutSliceClickEventArgs)
        ' Handles clicking on a slice
        e.IsExploded = Not e.IsExploded
    End Sub

    Private Sub uTracInnerExtent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Handles changing the inner extent
        Me.myDoughnutChart.InnerExtent = ((Me.uTracInnerExtent.Value / 100))
    End Sub

    Private Sub uTracRadiusFactor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Handles changing the radius factor
        Me.myRingSeries.RadiusFactor = ((Me.uTracRadiusFactor.Value / 1000))
    End Sub

    Private Sub uComLabelsPosition_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        ' Handles changing the labels' position
        Me.myRingSeries.LabelsPosition = CType(Me.uComLabelsPosition.Value, LabelsPosition)
        ' The label extent slider and its caption are shown only for OutsideEnd and BestFit, and
        ' hidden for every other position.
        Dim isVisible As Boolean = Me.myRingSeries.LabelsPosition = LabelsPosition.OutsideEnd OrElse Me.myRingSeries.LabelsPosition = LabelsPosition.BestFit
        Me.uTracLabelExtent.Visible = isVisible
        Me.uLabLabelExtent.Visible = isVisible
    End Sub

    Private Sub uTracLabelExtent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Handles changing the label extent
        Me.myRingSeries.LabelExtent = ((Me.uTracLabelExtent.Value / 100))
    End Sub

    Private Sub uTracStartAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Handles changing the start angle
        Me.myRingSeries.StartAngle = Me.uTracStartAngle.Value
    End Sub

    Private Sub uTracOthersCategoryThreshold_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Handles changing the others' category threshold
        Me.myRingSeries.OthersCategoryThreshold = ((Me.uTracOthersCategoryThreshold.Value / 100))
    End Sub

    Public Sub InitializeForm()
        ' Captions and label texts all come from the project resources. The Load handler calls
        ' this after the theme is applied.
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.uLabInnerExtent.Text = My.Resources.InnerExtentLabel
        Me.uLabLabelExtent.Text = My.Resources.LabelExtentLabel
        Me.uLabLabelsPosition.Text = My.Resources.LabelsPositionLabel
        Me.uLabOthersCategoryThreshold.Text = My.Resources.OthersCategoryThresholdLabel
        Me.uLabRadiusFactor.Text = My.Resources.RadiusFactorLabel
        Me.uLabStartAngle.Text = My.Resources.StartAngleLabel
    End Sub

    Public Function CreateDoughnutChart() As Infragistics.Win.DataVisualization.UltraDoughnutChart
        Dim ringChart As Infragistics.Win.DataVisualization.UltraDoughnutChart = New Infragistics.Win.DataVisualization.UltraDoughnutChart()
        ringChart.Width = 400
        ringChart.Height = 200
        ' Fill docking sizes the chart to its parent panel once it is added, so the Width and
        ' Height above are only the starting size.
        ringChart.Dock = System.Windows.Forms.DockStyle.Fill
        ringChart.BackColor = System.Drawing.Color.White
        ringChart.AllowSliceExplosion = True
        AddHandler ringChart.SliceClick, New Infragistics.Win.DataVisualization.DoughnutSliceClickEventHandler(AddressOf DoughnutChart_SliceClick)
        Return ringChart
    End Function

    Private Function CreateRingSeries() As Infragistics.Win.DataVisualization.RingSeries
        Dim ringSeries As Infragistics.Win.DataVisualization.RingSeries = New Infragistics.Win.DataVisualization.RingSeries()
        ' Me.data must already exist. LabelMemberPath and ValueMemberPath name properties on its
        ' items, so renaming those properties breaks the binding.
        ringSeries.DataSource = Me.data
        ringSeries.LabelMemberPath = "Label"
        ringSeries.ValueMemberPath = "Spending"
        ringSeries.ShowDefaultTooltip = True
        ringSeries.LabelsPosition = Infragistics.Win.DataVisualization.LabelsPosition.BestFit
        ringSeries.LabelExtent = 20
        ringSeries.OthersCategoryType = Infragistics.Win.DataVisualization.OthersCategoryType.Number
        ringSeries.OthersCategoryText = My.Resources.OthersCategoryText
        ringSeries.OthersCategoryThreshold = 35
        ringSeries.RadiusFactor = 0.8
        ringSeries.LeaderLineVisibility = Infragistics.Portable.Components.UI.Visibility.Visible
        Dim legend As LegendBase = New UltraItemLegend()
        ' The panel is cleared first, so each call leaves exactly one legend, the one linked to
        ' the new series.
        Me.uPanLegend.Controls.Clear()
        Me.uPanLegend.Controls.Add(legend)
        ringSeries.Legend = legend
        Return ringSeries
    End Function
End Class
