' Shows a pie chart of financial data whose radius, start angle and explosion distance are tuned
' by three track bars. On load it applies a theme stylesheet when one is found, sets the caption
' and labels, builds the data collection, then creates the chart and docks it into the center
' panel. The track bar handlers are wired in the constructor, before any chart exists, so each one
' checks PieChart for Nothing first. Clicking a slice toggles whether it is pulled out.
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension
Imports Infragistics.Portable.Components.UI
Imports System.Drawing.Font

Public Class SamplesForm

    Protected PieChart As UltraPieChart = Nothing
    Dim data As Models.FinancialDataCollection = Nothing

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()


        AddHandler utbRadiusFactor.ValueChanged, AddressOf Me.utbRadiusFactor_ValueChanged
        AddHandler utbStartAngle.ValueChanged, AddressOf Me.utbStartAngle_ValueChanged
        AddHandler utbExplodedRadius.ValueChanged, AddressOf Me.utbExplodedRadius_ValueChanged
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub SamplesFormLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The stream is disposed once the styles are read; a missing theme leaves the default
        ' look.
        Using stream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If stream IsNot Nothing Then AppStyling.StyleManager.Load(stream)
        End Using

        Me.InitializeForm()

        ' This must come before CreatePieChart, which binds the chart to this collection.
        data = New Models.FinancialDataCollection()

        PieChart = CreatePieChart()

        PanelCenter.ClientArea.Controls.Add(PieChart)

    End Sub

    Private Sub PieChart_SliceClick(sender As Object, e As SliceClickEventArgs)
        ' Flipping the flag explodes a flat slice and pulls back an exploded one on each click.
        e.IsExploded = Not e.IsExploded
    End Sub

    Private Sub utbExplodedRadius_ValueChanged(sender As Object, e As EventArgs)
        ' The track bar value is scaled down by 10, so a value of 5 gives an exploded radius of
        ' 0.5.
        If PieChart IsNot Nothing Then PieChart.ExplodedRadius = utbExplodedRadius.Value / 10
    End Sub

    Private Sub utbStartAngle_ValueChanged(sender As Object, e As EventArgs)
        ' The track bar value is used directly as the start angle.
        If PieChart IsNot Nothing Then PieChart.StartAngle = utbStartAngle.Value
    End Sub

    Private Sub utbRadiusFactor_ValueChanged(sender As Object, e As EventArgs)
        ' The value is scaled down by 100, so a value of 60 gives a radius factor of 0.6.
        If PieChart IsNot Nothing Then PieChart.RadiusFactor = utbRadiusFactor.Value / 100
    End Sub

    Public Sub InitializeForm()

        ' Set Form Caption
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        'Initialize sampleInfo...
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        'Initialize code snippet manager
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        lblRadiusFactor.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblStartAngle.Font = New Font(FontFamily.GenericSansSerif, 10)
        lblExplodedRadius.Font = New Font(FontFamily.GenericSansSerif, 10)

        lblExplodedRadius.Text = My.Resources.Resources.ExplodedRadius
        lblStartAngle.Text = My.Resources.Resources.StartAngle
        lblRadiusFactor.Text = My.Resources.Resources.RadiusFactor

    End Sub

    Private Function CreatePieChart() As UltraPieChart

        Dim chart As New UltraPieChart() With { _
            .Width = 400, _
            .Height = 200, _
            .Dock = DockStyle.Fill _
        }

        chart.BackColor = Color.White


        chart.DataSource = data
        ' Labels and slice sizes come from these named properties of each item in the data.
        chart.LabelMemberPath = "Label"
        chart.ValueMemberPath = "Spending"

        '// Makes the tooltips automatically appear
        chart.ShowDefaultTooltip = True

        chart.AllowSliceExplosion = True
        ' The first three slices start out exploded.
        chart.ExplodedSlices = New IndexCollection() From {0, 1, 2}

        chart.LeaderLineVisibility = Visibility.Visible

        '// Configures the fonts
        chart.FontSize = 9.4

        ' Add a legend to the chart
        Dim legend As LegendBase = New UltraItemLegend()
        ' Clearing first keeps the panel to a single legend if the chart is built again.
        pnlLegend.Controls.Clear()
        pnlLegend.Controls.Add(legend)
        chart.Legend = legend

        AddHandler chart.SliceClick, AddressOf Me.PieChart_SliceClick

        Return chart
    End Function
	
End Class
