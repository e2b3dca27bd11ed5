''' <summary>
''' Loads an app-styling theme from resources, builds the form, then sets its caption, splitter
''' images and code-viewer panel from resource strings. On load, an EnergyUse object is bound to the
''' category chart, and a combo box is filled with every CategoryChartType value, starting at Area.
''' Whenever the combo's selection changes, the chosen value becomes the chart's type.
''' </summary>
Public Class SampleForm

#Region "SampleForm Constructor and Initialization"

#Region " Constructor "

	Public Sub New()
		Dim theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
		If theme IsNot Nothing Then
			Try
				' Runs before InitializeComponent, so the styles are loaded before any control is
				' created.
				Infragistics.Win.AppStyling.StyleManager.Load(theme)
			Finally
				' Finally closes the stream even when Load throws.
				theme.Dispose()
			End Try
		End If
           InitializeComponent()
           InitializeForm()
	End Sub

#End Region 'Constructor 

#Region "Protected methods"

#Region "InitializeForm"

	Public Sub InitializeForm()
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
           FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

           Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
           Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
           Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
           Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
	End Sub

#End Region 'InitializeForm

#End Region 'Protected methods

#End Region 'SampleForm Constructor and Initialization

#Region "Sample Specific Code"


       Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

           Dim data = New EnergyUse

           Me.UltraCategoryChart1.DataSource = data
           ' The items are the enum's own values, so Value always holds a CategoryChartType.
           Me.cboChartType.DataSource = [Enum].GetValues(GetType(Infragistics.Win.DataVisualization.CategoryChartType))
           Me.cboChartType.Value = Infragistics.Win.DataVisualization.CategoryChartType.Area
       End Sub

       Private Sub cboChartType_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChartType.SelectionChanged
           ' Value comes back as Object, so it goes through Integer before the cast back to the
           ' enum.
           Me.UltraCategoryChart1.ChartType = CType(CInt(Me.cboChartType.Value), Infragistics.Win.DataVisualization.CategoryChartType)
       End Sub

#End Region

   End Class
