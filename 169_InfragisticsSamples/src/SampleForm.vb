Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Portable.Components.UI

Public Partial Class SampleForm
	Inherits System.Windows.Forms.Form
	Public Sub New()
		If (True) Then
			' The style library is loaded before InitializeComponent so the controls are
			' created with it already in effect. When no theme resource is found, the form
			' keeps its default look.
			Using embeddedStream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

				If (Not embeddedStream Is Nothing) Then
						Infragistics.Win.AppStyling.StyleManager.Load(embeddedStream)
				End If
			End Using

		End If

		' Call the InitializeComponent method to instantate the sub controls.
		InitializeComponent()

		' Perform any other initialization tasks on the form that is not inserted by 
		' the visual designer, call the startup initialization code.
		InitializeForm()

	End Sub

#Region "Form Load Event"

	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
           Dim dataSource As New EnergyUse()
           Me.UltraCategoryChart1.DataSource = dataSource
           Me.cboAlignment.DataSource = [Enum].GetValues(GetType(VerticalAlignment))
           ' Setting Value after binding the list raises ValueChanged, so the chart's title
           ' starts out centered without a separate call.
           Me.cboAlignment.Value = VerticalAlignment.Center

       End Sub

       Private Sub utbRotation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles utbRotation.ValueChanged
           With Me.UltraCategoryChart1
               ' The slider allows -180 to 180 and starts at -90, the same angle the chart is
               ' given at design time, so the two begin in step.
               .YAxisTitleAngle = utbRotation.Value
           End With
	End Sub

       Private Sub utbFontSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles utbFontSize.ValueChanged
           With Me.UltraCategoryChart1
               .YAxisTitleFontSize = utbFontSize.Value
           End With
       End Sub

       Private Sub utbMargin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles utbMargin.ValueChanged

           With Me.UltraCategoryChart1
               .YAxisTitleRightMargin = utbMargin.Value
               ' One slider drives both margins (1 to 20), so the title always keeps equal space
               ' on each side.
               .YAxisTitleLeftMargin = utbMargin.Value
           End With
       End Sub

       Private Sub cboAlignment_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAlignment.ValueChanged
           With Me.UltraCategoryChart1
               .YAxisTitleAlignment = cboAlignment.Value
           End With
       End Sub

#End Region

#Region "Initialization"

	''' <summary>
	''' This must run after InitializeComponent because it uses sampleInfo and both splitters.
	''' </summary>
	Public Sub InitializeForm()
           'Set the caption for the Form.
           Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

           ' Load the resources for splitters and dock areas which is used to 
           ' set any of the properties like PaintAppearance on the controls 
           ' created in design view.
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

           Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
           Me.sampleInfo.SampleTitle = My.Resources.CodeViewer
           Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
           Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
       End Sub

#End Region

   End Class
