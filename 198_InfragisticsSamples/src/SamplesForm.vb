' Builds a form that shows one doughnut chart with two rings drawn from a shared financial data
' collection. On load it applies a style library from an embedded theme, then fills the caption
' and code-viewer settings from resources. It then creates the data and both rings, and docks the
' chart in the center panel. The data field must be set before CreateRingSeries runs, because each
' ring binds to it when it is created.
Imports Infragistics.Extension.Models
Imports Infragistics.Win.DataVisualization

Public Class SamplesForm
    ''' <summary>
    ''' Stays Nothing until the Load handler fills it, and CreateRingSeries reads it as the data
    ''' source for each ring.
    ''' </summary>
    Private data As FinancialDataCollection = Nothing

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub SamplesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Using stream As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            ' When no theme stream is found, styling is skipped and the form keeps its default
            ' look.
            If stream IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(stream)
            End If
        End Using

        InitializeForm()

        data = New FinancialDataCollection()
        Dim series As RingSeries = Nothing
        series = CreateRingSeries()
        series.ValueMemberPath = "Spending"
        series.LabelsPosition = Win.DataVisualization.LabelsPosition.None

        Dim series2 As RingSeries = Nothing
        series2 = CreateRingSeries()
        series2.ValueMemberPath = "Budget"
        series2.LabelsPosition = Win.DataVisualization.LabelsPosition.OutsideEnd

        Dim doughnutChart As UltraDoughnutChart = Nothing
        doughnutChart = CreateDoughnutChart()
        ' The spending ring, which has no labels, is added before the budget ring, whose labels
        ' sit outside.
        doughnutChart.Series.Add(series)
        doughnutChart.Series.Add(series2)
        PanelCenter.ClientArea.Controls.Add(doughnutChart)
    End Sub

    Public Sub InitializeForm()

        UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)

        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

        'Set the source code relative path
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub

    Private Function CreateRingSeries() As RingSeries
        Dim series As New RingSeries()
        series.DataSource = data
        series.LabelMemberPath = "Label"

        series.ShowDefaultTooltip = True
        ' With the Number type, slices whose value is below 15 are grouped into a single others
        ' slice.
        series.OthersCategoryType = OthersCategoryType.Number
        series.OthersCategoryThreshold = 15
        series.LeaderLineVisibility = Portable.Components.UI.Visibility.Visible
        series.StartAngle = 90
        Return series
    End Function

    Private Function CreateDoughnutChart() As UltraDoughnutChart
        Dim chart As New UltraDoughnutChart()
        chart.Dock = DockStyle.Fill
        chart.BackColor = Color.White
        Return chart
    End Function

End Class
