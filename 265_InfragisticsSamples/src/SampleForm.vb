' Builds a chart demo form. The constructor loads an optional style theme before the designer
' controls exist, then sets the caption, form images and sample info text. On load, an EnergyUse
' instance becomes the chart's data source, and three combo boxes are filled with enum values and
' given starting selections. Each selection handler, and the duration trackbar, writes its value
' straight into the matching chart property.
Option Explicit On
Option Strict On
Imports System.Windows.Forms
Imports System.Drawing
Imports System
Imports Infragistics.Extension

Imports Infragistics.Win.DataVisualization


Public Class SampleForm

	Public Sub New()

        ' The theme is loaded before InitializeComponent so its styles are already registered when
        ' the controls are created. If the resource is not found, the Load call is skipped.
        Using theme As IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If theme IsNot Nothing Then Infragistics.Win.AppStyling.StyleManager.Load(theme)
		End Using

		'Required for Windows Form Designer support
		InitializeComponent()

		' This runs after InitializeComponent because it uses UltraFormManager1, the splitters and
		' sampleInfo, which that call sets up.
		InitializeForm()


    End Sub

    Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim src As New EnergyUse()
        Me.UltraCategoryChart1.DataSource = src

        Me.cboChartType.DataSource = [Enum].GetValues(GetType(CategoryChartType))
        Me.cboChartType.Value = CategoryChartType.Line

        Me.cboTransitionType.DataSource = [Enum].GetValues(GetType(CategoryTransitionInMode))
        Me.cboTransitionType.Value = CategoryTransitionInMode.Auto

        Me.cboTransitionSpeedType.DataSource = [Enum].GetValues(GetType(TransitionInSpeedType))
        Me.cboTransitionSpeedType.Value = TransitionInSpeedType.Auto
    End Sub

    Private Sub cboChartType_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboChartType.SelectionChanged
        Me.UltraCategoryChart1.ChartType = CType(Me.cboChartType.Value,CategoryChartType)
    End Sub

    Private Sub cboTransitionType_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTransitionType.SelectionChanged
        Me.UltraCategoryChart1.TransitionInMode = CType(Me.cboTransitionType.Value,CategoryTransitionInMode)
    End Sub

    Private Sub cboTransitionSpeedType_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTransitionSpeedType.SelectionChanged
        Me.UltraCategoryChart1.TransitionInSpeedType = CType(Me.cboTransitionSpeedType.Value, TransitionInSpeedType)
    End Sub

    Private Sub utbTransitionDuration_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbTransitionDuration.ValueChanged
        ' The trackbar value is scaled by 1000, so a value of 2 sets TransitionInDuration to 2000.
        Me.UltraCategoryChart1.TransitionInDuration = Me.utbTransitionDuration.Value * 1000
    End Sub

    Private Sub btnReplayTransition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReplayTransition.Click
        ' Each index change raises SelectionChanged, so ChartType is set twice and ends on the
        ' original type. Index 0 has no entry before it, so that case steps up and then back down
        ' instead of down and then up.
        If Me.cboChartType.SelectedIndex > 0 Then
            Me.cboChartType.SelectedIndex -= 1
            Me.cboChartType.SelectedIndex += 1
        Else
            Me.cboChartType.SelectedIndex += 1
            Me.cboChartType.SelectedIndex -= 1
        End If
    End Sub

#Region "InitializeForm"
    Public Sub InitializeForm()
        ' If you want to set a custom title for your sample, you should set the Caption property of the FormStyleSettings for the UltraFormManager1 like this
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

        ' Load images for the form (including the Resize Grip Images which is not done by default when you set the Form.Icon = in VB.Net)


        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        ' Initialize the Sample Info User Control
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
    End Sub
#End Region ' InitializeForm
End Class
