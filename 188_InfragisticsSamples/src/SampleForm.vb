Imports Infragistics.Extension

#Region "Imports"
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win.Misc
#End Region

Public Class SampleForm

#Region "New"

	''' <summary>
	''' Constructor.
	''' </summary>
	Public Sub New()

        ' Loads a startup theme that will be used throughout the Sample Browser.
        Dim ms = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' If the theme resource is missing, the form keeps its default styling.
        If ms IsNot Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(ms)
            ms.Dispose()
        End If

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
		' This must follow InitializeComponent, because it sets properties on controls that are
		' still Nothing before that call.
		InitializeForm()

		' Add any initialization after the InitializeComponent() call.

	End Sub

#End Region

#Region "Form Event Handlers"
    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Each scale label gets a "K" suffix, so the 0 to 25 scale reads 0K to 25K, the value 17
        ' reads 17K, and the target 21 reads 21K.
        AddHandler ultraBulletGraph1.FormatLabel, Sub(graph, args) args.Label = String.Format("{0}K", args.Value)
    End Sub
#End Region

#Region "Methods"

	Public Sub InitializeForm()
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
		FormManager.LoadImagesFor(Me, SplitterTop, Nothing, Nothing)

		'sets SampleDescription
		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

		'Update Labels
        lblSampleName.Text = My.Resources.SamplesBrowser.Title
        lblSampleDescription.Text = My.Resources.SamplesBrowser.Summary
	End Sub

#End Region	' Methods

End Class
