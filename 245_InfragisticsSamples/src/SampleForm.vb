Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Demonstration form pairing one sparkline with controls for its chart kind and axis visibility;
''' the layout is in the designer file.
''' </summary>
Public Class SampleForm

#Region "Sample Initialization"
	' This function sets up the form and loads our images from file
	Public Sub InitializeForm()

		' Set the title that will be shown in the header
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		' Loads images and stylizes the splitters.
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		' Assign the sample parameters to the SampleInfoControl
		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		Me.sampleInfo.SampleTitle = My.Resources.CodeViewer


		' These replace the null code paths that InitializeComponent assigns to the info control.
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
	End Sub
#End Region

#Region "Form Lifecycle Management"

	Public Sub New()

		' This call is required by the designer.
		MyBase.New()
		'Create stream to read the style library file from sample resources
		Dim resource As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
		' The theme is optional: when no stream is found, the form keeps its default styling.
		If resource IsNot Nothing Then
			Try
				Infragistics.Win.AppStyling.StyleManager.Load(resource)
			Finally
				resource.Dispose()
			End Try
		End If
		' Add any initialization after the InitializeComponent() call.
		InitializeComponent()

		' Must follow InitializeComponent, because it uses the form manager, splitters and info
		' control created there.
		InitializeForm()

	End Sub

	' Internal form load event, handle setup of the 
	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim testData As New TestData()

		'----------------------------------------------------------------------------------------
		'  Added to support data binding
		'----------------------------------------------------------------------------------------
		' So first, we need to set up a couple of things.
		' First, set the sparkline's data source.
		Me.UltraSparkline1.DataSource = testData
		' Determine the property names that contain the data that we want to use for the value axis.
		' In this case the actual property name is "Value" (no secrets there). The SparklineBase objects
		' all have a ValueMemberPath property. Set that property to the name of the property that represents
		' your data.
		Me.UltraSparkline1.ValueMemberPath = "Value"
		' Now set the name of the property whose value we want to use the label the items. In this case we are 
		' labeling the items with the values they represent.
		Me.UltraSparkline1.LabelMemberPath = "Value"
		' -----------------------------------------------------------------------------------------

		' Pipe the list of display types to the combo editor. Each of these types
		' correlates to a concrete sparkline chart type.
		Me.comboChartType.DataSource = System.Enum.GetValues(GetType(SparklineDisplayType))

		' Default the display type to column chart on initial form load.
		Me.comboChartType.Value = SparklineDisplayType.Column

	End Sub

#End Region

#Region "Control Event Handlers"
	Private Sub comboChartType_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboChartType.SelectionChanged
		' The combo is bound to the SparklineDisplayType values in Load, so Value holds an enum
		' member; CInt goes through its integer. A Nothing value converts to 0, the first display
		' type.
		Me.UltraSparkline1.DisplayType = CType(CInt(Me.comboChartType.Value), SparklineDisplayType)
	End Sub

	''' <summary>
	''' This runs only when the check changes, so until the user toggles it the axis keeps the
	''' sparkline's own setting.
	''' </summary>
	Private Sub chkShowHoriz_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowHoriz.CheckedChanged
		If Me.chkShowHoriz.Checked Then
			Me.UltraSparkline1.HorizontalAxisVisibility = Visibility.Visible
		Else
			Me.UltraSparkline1.HorizontalAxisVisibility = Visibility.Collapsed
		End If
	End Sub

	Private Sub chkShowVert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowVert.CheckedChanged
		If Me.chkShowVert.Checked Then
			Me.UltraSparkline1.VerticalAxisVisibility = Visibility.Visible
		Else
			Me.UltraSparkline1.VerticalAxisVisibility = Visibility.Collapsed
		End If
	End Sub

#End Region

End Class
