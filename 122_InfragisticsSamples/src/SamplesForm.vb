' Draws a doughnut chart of spending per financial item, with a hidden side box for each item that
' shows while its slice is exploded. On load the form applies a theme, sets captions, builds the
' shared data, binds a ring series to it and adds the chart to the centre panel. Each slice click
' toggles that slice's explosion and sets its box's visibility to match.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win

Imports System.Windows.Forms
Imports System.Drawing

Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension.Models

Public Class SamplesForm

    ''' <summary>
    ''' Shared by the load handler and CreateRingSeries; it must be set before the series is built,
    ''' or the series binds to Nothing.
    ''' </summary>
    Private data As FinancialDataCollection = Nothing
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using resourceStream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' If the theme resource is not found, the form keeps its default styling.
            If resourceStream IsNot Nothing Then Infragistics.Win.AppStyling.StyleManager.Load(resourceStream)
        End Using
        InitializeForm()

        ' Created before CreateRingSeries runs, because the series reads this field as its
        ' DataSource.
        data = New FinancialDataCollection()

        Dim ringSeries As RingSeries = CreateRingSeries()
        Dim doughnutChart As UltraDoughnutChart = CreateDoughnutChart()
        doughnutChart.Series.Add(ringSeries)
        Me.PanelCenter.ClientArea.Controls.Add(doughnutChart)


        For Each fdp As FinancialDataPoint In data
            Dim sb As New SliceBox(fdp.Label, fdp.Budget, fdp.Spending)
            ' Boxes start hidden since no slice is exploded yet.
            sb.Visible = False
            flowLSelected.Controls.Add(sb)
        Next

    End Sub

    Private Sub DoughnutChart_SliceClick(ByVal sender As Object, ByVal e As Win.DataVisualization.DoughnutSliceClickEventArgs)
        ' A second click on the same slice pulls it back in and hides its box again.
        e.IsExploded = Not e.IsExploded
        Dim dataItem As FinancialDataPoint = DirectCast(e.DataContext, FinancialDataPoint)
        ' Finds the box by the item's Label as the collection key, so each box must be keyed by
        ' its item's Label.
        flowLSelected.Controls(dataItem.Label).Visible = e.IsExploded
    End Sub

#Region "Initialize Form"

    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        uGBSelectedSlices.Text = My.Resources.Resources.SelectedSlices
    End Sub

#End Region

#Region "Sample Methods"

    Private Function CreateRingSeries() As RingSeries
        Dim series As New RingSeries
        series.DataSource = data
        series.LabelMemberPath = "Label"
        ' Slice sizes come from Spending; Budget reaches only the side boxes.
        series.ValueMemberPath = "Spending"
        series.LabelsPosition = LabelsPosition.BestFit
        series.ShowDefaultTooltip = True

        Return series
    End Function

    Private Function CreateDoughnutChart() As UltraDoughnutChart
        Dim chart As New UltraDoughnutChart()
        chart.Dock = DockStyle.Fill 'Fill the Parent Container. You can resize the window and see the pieChart resizing along with it.
        chart.BackColor = Color.White

        ' Enables the explosion that the slice click handler toggles.
        chart.AllowSliceExplosion = True
        AddHandler chart.SliceClick, AddressOf DoughnutChart_SliceClick
        Return chart
    End Function
#End Region
End Class
