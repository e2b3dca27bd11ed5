Public Class SampleForm

	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' Create the data collection 
		Dim testData As New TestData()

		' Assign it as the data source for the sparkline. 
		UltraSparkline1.DataSource = testData

		' ChartTypes combo.

		cboChartTypes.DataSource = GetType(Infragistics.Win.DataVisualization.SparklineDisplayType).GetEnumValues()
		cboChartTypes.Value = Infragistics.Win.DataVisualization.SparklineDisplayType.Line

		' TrendlineTypes combo.
		cboTrendlineTypes.DataSource = GetType(Infragistics.Win.DataVisualization.TrendLineType).GetEnumValues()
		' CubicFit matches the trend line type the designer sets on the sparkline, so the combo
		' and the chart agree at start.
		cboTrendlineTypes.Value = Infragistics.Win.DataVisualization.TrendLineType.CubicFit
	End Sub
    
	Private Sub cboChartTypes_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboChartTypes.SelectionChanged
		' The combo is bound to the enum's own values, so a selected Value casts directly.
		UltraSparkline1.DisplayType = CType(cboChartTypes.Value, Infragistics.Win.DataVisualization.SparklineDisplayType)
	End Sub

	Private Sub cboTrendlineTypes_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTrendlineTypes.SelectionChanged
		UltraSparkline1.TrendLineType = CType(cboTrendlineTypes.Value, Infragistics.Win.DataVisualization.TrendLineType)
	End Sub    

	Private Sub tbTrendlinePeriod_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbTrendlinePeriod.ValueChanged
		' The trackbar minimum is 1, so the period sent here is never below 1.
		UltraSparkline1.TrendLinePeriod = CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar).Value
	End Sub

    ''' <summary>
    ''' The theme is loaded before InitializeComponent, so it is already in place when the controls
    ''' are created.
    ''' </summary>
    Public Sub New()

        ' Load the .isl theme for the project
        Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' A missing theme resource is skipped and the form keeps its default styling.
            If themeStream IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
            End If
        End Using

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeForm()
    End Sub

    Public Sub InitializeForm()

        ' Set the UltraFormManager's Caption Area caption text
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' Load splitter images (normally done by the designer)
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Set the UI Elements from the resource file
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        ' Replaces the designer's default title text.
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub

End Class
