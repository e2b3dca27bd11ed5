' Sets up a sample form whose category chart is bound to weather data and whose gridlines are
' driven by the checkboxes and trackbars beside it. The constructor applies an application style,
' builds the designer controls, then fills in the caption and sample information. On Load the
' chart gets its data, its category label member and its titles from resources. Each checkbox
' handler swaps a gridline stroke between a colour and transparent, and each trackbar handler
' copies its value into a thickness or interval property.
Imports System.IO
Imports Infragistics.Extension
Imports Infragistics.Win.AppStyling

Partial Public Class SampleForm

	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		'Set Data Source                       
		Dim source As New WeatherData()
		Me.ultraCategoryChart1.DataSource = source
		' The string names a member of the bound weather items, so the X axis shows day-of-month
		' labels.
		Me.ultraCategoryChart1.XAxisLabel = "DayOfMonth"

		Me.ultraCategoryChart1.Title = My.Resources.SamplesBrowser.ChartTitle
		Me.ultraCategoryChart1.Subtitle = My.Resources.SamplesBrowser.ChartSubTitle
		Me.ultraCategoryChart1.XAxisTitle = My.Resources.SamplesBrowser.XAxisTitle
		Me.ultraCategoryChart1.YAxisTitle = My.Resources.SamplesBrowser.YAxisTitle
	End Sub

	Private Sub chkXMajorVisible_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkXMajorVisible.CheckedChanged
		If chkXMajorVisible.Checked Then
			' Hiding uses a transparent brush rather than clearing the stroke, so the thickness
			' chosen on the trackbar still applies when the box is checked again.
			Me.ultraCategoryChart1.XAxisMajorStroke = New SolidBrush(Color.Green)
		Else
			Me.ultraCategoryChart1.XAxisMajorStroke = New SolidBrush(Color.Transparent)
		End If
	End Sub

	Private Sub utbXMajorThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbXMajorThickness.ValueChanged
		Me.ultraCategoryChart1.XAxisMajorStrokeThickness = utbXMajorThickness.Value
	End Sub
	Private Sub chkXMinorVisible_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkXMinorVisible.CheckedChanged
		If chkXMinorVisible.Checked Then
			Me.ultraCategoryChart1.XAxisMinorStroke = New SolidBrush(Color.Red)
		Else
			Me.ultraCategoryChart1.XAxisMinorStroke = New SolidBrush(Color.Transparent)
		End If
	End Sub

	Private Sub utbXMinorThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbXMinorThickness.ValueChanged
		Me.ultraCategoryChart1.XAxisMinorStrokeThickness = utbXMinorThickness.Value
	End Sub

	Private Sub utbXMinorInterval_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbXMinorInterval.ValueChanged
		' The trackbar value is divided by 10 with Decimal division, so a value of 5 gives an X
		' minor interval of 0.5, allowing fractional category spacing.
		Me.ultraCategoryChart1.XAxisMinorInterval = utbXMinorInterval.Value / 10D
	End Sub

	Private Sub chkYMajorVisible_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYMajorVisible.CheckedChanged
		If chkYMajorVisible.Checked Then
			Me.ultraCategoryChart1.YAxisMajorStroke = New SolidBrush(Color.Green)
		Else
			Me.ultraCategoryChart1.YAxisMajorStroke = New SolidBrush(Color.Transparent)
		End If
	End Sub

	Private Sub utbYMajorThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbYMajorThickness.ValueChanged
		Me.ultraCategoryChart1.YAxisMajorStrokeThickness = utbYMajorThickness.Value
	End Sub
	Private Sub chkYMinorVisible_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYMinorVisible.CheckedChanged
		If chkYMinorVisible.Checked Then
			Me.ultraCategoryChart1.YAxisMinorStroke = New SolidBrush(Color.Red)
		Else
			Me.ultraCategoryChart1.YAxisMinorStroke = New SolidBrush(Color.Transparent)
		End If
	End Sub

	Private Sub utbYMinorThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbYMinorThickness.ValueChanged
		Me.ultraCategoryChart1.YAxisMinorStrokeThickness = utbYMinorThickness.Value
	End Sub

	Private Sub utbYMinorInterval_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles utbYMinorInterval.ValueChanged
		' Unlike the X axis, the Y minor interval takes the trackbar value unscaled, so 5 gives an
		' interval of 5.
		Me.ultraCategoryChart1.YAxisMinorInterval = utbYMinorInterval.Value
	End Sub

#Region "New Code"

    Public Sub New()

        ' Check for platform style
        Dim stylesheet As Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        ' GetTheme can yield Nothing, in which case no style is loaded and the form keeps its
        ' default look. The style is loaded before InitializeComponent, so it is already in place
        ' when the controls are created.
        If stylesheet IsNot Nothing Then
            StyleManager.Load(stylesheet)
            ' The stream is disposed once StyleManager.Load has read it.
            stylesheet.Dispose()
        End If

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeForm()

    End Sub

    ''' <summary>
    ''' Performs common form tasks like initializing controls with default or session properties, and populating the sample title.
    ''' </summary>
    Public Sub InitializeForm()

        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)
        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer

        ' The sample information gets separate C# and VB source paths, one for each language the
        ' code viewer can show.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

    End Sub

#End Region 'New Code

End Class
