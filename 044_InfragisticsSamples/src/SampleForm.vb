''' <summary>
''' Hosts a sparkline demo: the constructor loads a style theme before the designer builds the
''' controls, the Load handler binds a new TestData to the chart and the null-value combo, and each
''' control handler pushes its setting straight onto UltraSparkline1. The null-value combo and the
''' reload button each bind a newly built TestData, so nulled values from an earlier selection are
''' not carried over.
''' </summary>
Public Class SampleForm

    Sub New()

        ' Loading the theme ahead of InitializeComponent puts it in place before the controls
        ' exist; if no stream comes back, styling is simply skipped.
        Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If themeStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()
    End Sub

    Public Sub InitializeForm()
        UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription

        Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
    End Sub

    Private Sub SampleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim testData As New TestData
        Me.UltraSparkline1.DataSource = testData

        ' The null-value combo is bound to the same items the chart plots.
        Me.comboDataNull.DataSource = testData
        Me.comboChartType.DataSource = [Enum].GetValues(GetType(Infragistics.Win.DataVisualization.SparklineDisplayType))
        Me.comboChartType.Value = Infragistics.Win.DataVisualization.SparklineDisplayType.Line

        ' Gaps from nulled values start out not plotted, matching the DontPlot default.
        Me.comboUnknownValuePlotting.DataSource = [Enum].GetValues(GetType(Infragistics.Win.DataVisualization.UnknownValuePlotting))
        Me.comboUnknownValuePlotting.Value = Infragistics.Win.DataVisualization.UnknownValuePlotting.DontPlot
    End Sub

    Private Sub chkAllMarkers_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllMarkers.CheckedChanged
        ' A checked box maps to Visible, and an unchecked one to Collapsed.
        Me.UltraSparkline1.MarkerVisibility = IIf(Me.chkAllMarkers.Checked = True, Infragistics.Portable.Components.UI.Visibility.Visible, Infragistics.Portable.Components.UI.Visibility.Collapsed)

    End Sub

    Private Sub comboChartType_SelectionChanged(sender As Object, e As EventArgs) Handles comboChartType.SelectionChanged
        Me.UltraSparkline1.DisplayType = CType(Me.comboChartType.Value, Infragistics.Win.DataVisualization.SparklineDisplayType)
    End Sub

    Private Sub comboDataNull_SelectionChanged(sender As Object, e As EventArgs) Handles comboDataNull.SelectionChanged
        ' An empty selection leaves the chart's current data untouched.
        If (CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value) Is Nothing Then Exit Sub

        ' Choosing 5, for example, sets every item whose Value is 5 to Nothing in a new TestData,
        ' so only the latest choice is nulled.
        Dim selectedValue As Integer = Integer.Parse(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value)

        Dim testData As New TestData
        For Each td As TestDataItem In testData
            If td.Value = selectedValue Then
                td.Value = Nothing
            End If
        Next
        Me.UltraSparkline1.DataSource = testData
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        Dim testData As New TestData
        Me.UltraSparkline1.DataSource = testData
        ' Clearing the combo makes the null-value choice match the restored data.
        Me.comboDataNull.Clear()
    End Sub

    Private Sub comboUnknownValuePlotting_ValueChanged(sender As Object, e As EventArgs) Handles comboUnknownValuePlotting.ValueChanged
        ' This choice sets how the chart draws items that were nulled through the other combo.
        Me.UltraSparkline1.UnknownValuePlotting = CType(Me.comboUnknownValuePlotting.Value, Infragistics.Win.DataVisualization.UnknownValuePlotting)
    End Sub
End Class
