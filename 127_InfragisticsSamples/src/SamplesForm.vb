' Hosts a radial gauge and lets the user adjust its major and minor tick marks through trackbars
' and color pickers. On load the form applies a theme, fills in its caption and side panels,
' creates the gauge, adds it to the center panel, and then applies starting values. Each control's
' change handler writes its value to the matching gauge property. A trackbar value of 0, or a
' cleared or empty color, restores that property's own default instead. ResetToOriginalValues only
' sets the controls, so it relies on those handlers to update the gauge.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Extension

Public Class SamplesForm
	' Declare variable for the gauge
	Protected ultraRadialGauge As UltraRadialGauge

	''' <summary>
	''' The gauge must exist before ResetToOriginalValues runs, because the change handlers it
	''' triggers dereference ultraRadialGauge.
	''' </summary>
	Private Sub SamplesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Load the theme
		Using stream__1 As Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			' GetTheme may return Nothing, so the style library is loaded only when a stream came
			' back. The Using block disposes the stream after loading.
			If stream__1 IsNot Nothing Then
				Win.AppStyling.StyleManager.Load(stream__1)
			End If
		End Using

		' Initialize Form
		Me.InitializeForm()

		' Inserts the gauge in the center panel
		ultraRadialGauge = CreateUltraRadialGauge()
		Me.PanelCenter.ClientArea.Controls.Add(ultraRadialGauge)

		' Reset to original values
		ResetToOriginalValues()
	End Sub

	#Region "Modify gauge tick marks through events"

	''' <summary>
	''' Extent trackbars hold whole numbers that are divided by 100, so 50 becomes an extent of 0.5.
	''' A value of 0 means "use the gauge default", not an extent of zero.
	''' </summary>
	Private Sub utbTickmarkStartExtent_ValueChanged(sender As Object, e As EventArgs) Handles utbTickmarkStartExtent.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetTickStartExtent()
		Else
			ultraRadialGauge.TickStartExtent = trackbar.Value / 100.0
		End If
	End Sub

	Private Sub utbTickmarkEndExtent_ValueChanged(sender As Object, e As EventArgs) Handles utbTickmarkEndExtent.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetTickEndExtent()
		Else
			ultraRadialGauge.TickEndExtent = trackbar.Value / 100.0
		End If
	End Sub

	''' <summary>
	''' Stroke thickness uses the trackbar value unscaled. A value of 0 resets to the default rather
	''' than hiding the ticks.
	''' </summary>
	Private Sub utbTickmarkStrokeThickness_ValueChanged(sender As Object, e As EventArgs) Handles utbTickmarkStrokeThickness.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetTickStrokeThickness()
		Else
			ultraRadialGauge.TickStrokeThickness = trackbar.Value
		End If
	End Sub

	Private Sub utbMinorTickmarkStartExtent_ValueChanged(sender As Object, e As EventArgs) Handles utbMinorTickmarkStartExtent.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetMinorTickStartExtent()
		Else
			ultraRadialGauge.MinorTickStartExtent = trackbar.Value / 100.0
		End If
	End Sub

	Private Sub utbMinorTickmarkEndExtent_ValueChanged(sender As Object, e As EventArgs) Handles utbMinorTickmarkEndExtent.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetMinorTickEndExtent()
		Else
			ultraRadialGauge.MinorTickEndExtent = trackbar.Value / 100.0
		End If
	End Sub

	''' <summary>
	''' The count is applied as is. Choosing 0 restores the gauge's default minor tick count instead
	''' of removing the minor ticks.
	''' </summary>
	Private Sub utbMinorTickmarkTickCount_ValueChanged(sender As Object, e As EventArgs) Handles utbMinorTickmarkTickCount.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetMinorTickCount()
		Else
			ultraRadialGauge.MinorTickCount = trackbar.Value
		End If
	End Sub

	Private Sub utbMinorTickmarkStrokeThickness_ValueChanged(sender As Object, e As EventArgs) Handles utbMinorTickmarkStrokeThickness.ValueChanged
		Dim trackbar As UltraTrackBar = DirectCast(sender, UltraTrackBar)
		If trackbar.Value = 0 Then
			ultraRadialGauge.ResetMinorTickStrokeThickness()
		Else
			ultraRadialGauge.MinorTickStrokeThickness = trackbar.Value
		End If
	End Sub

	''' <summary>
	''' A cleared picker or empty color resets the brush. Otherwise a new SolidBrush is built from
	''' the chosen color on every change.
	''' </summary>
	Private Sub ucpTickmarkBrush_ColorChanged(sender As Object, e As EventArgs) Handles ucpTickmarkBrush.ColorChanged
		Dim colorPicker As UltraColorPicker = DirectCast(sender, UltraColorPicker)
		If colorPicker.Value Is Nothing OrElse colorPicker.Color.IsEmpty Then
			ultraRadialGauge.ResetTickBrush()
		Else
			ultraRadialGauge.TickBrush = New System.Drawing.SolidBrush(colorPicker.Color)
		End If
	End Sub

	Private Sub ucpMinorTickmarkBrush_ColorChanged(sender As Object, e As EventArgs) Handles ucpMinorTickmarkBrush.ColorChanged
		Dim colorPicker As UltraColorPicker = DirectCast(sender, UltraColorPicker)
		If colorPicker.Value Is Nothing OrElse colorPicker.Color.IsEmpty Then
			ultraRadialGauge.ResetMinorTickBrush()
		Else
			ultraRadialGauge.MinorTickBrush = New System.Drawing.SolidBrush(colorPicker.Color)
		End If
	End Sub

	Private Sub btnResetToOriginalValues_Click(sender As Object, e As EventArgs) Handles btnResetToOriginalValues.Click
		ResetToOriginalValues()
	End Sub

	#End Region ' Modify gauge tick marks through events

	#Region "Form Initialization"

	''' <summary>
	''' Fills the caption, splitter images and code-viewer panel from project resources.
	''' </summary>
	Public Sub InitializeForm()
		' Set the caption
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		' Load Images
		System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		' Initialize All side panels
		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		sampleInfo.SampleTitle = My.Resources.CodeViewer
		sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
	End Sub

	#End Region ' Form Initialization

	#Region "Function to create the gauge control"
	' *** Create the RadialGauge ***
	Private Function CreateUltraRadialGauge() As UltraRadialGauge
		' Create new Gauge
		Dim gauge As New UltraRadialGauge()
		' Align the gauge in the center of the panel
		gauge.Left = CInt((Me.PanelCenter.Width - gauge.Width) / 2.0)
		' Centers the gauge using its default size. For example, a 400-wide panel and a 200-wide
		' gauge give Left = 100. With no anchor, WinForms keeps the gauge in its relative position
		' when the panel resizes.
		gauge.Top = CInt((Me.PanelCenter.Height - gauge.Height) / 2.0)
		' A zero transition duration makes each trackbar or color change show at once.
		gauge.TransitionDuration = 0
		gauge.Anchor = AnchorStyles.None

		Return gauge
	End Function
	#End Region 'Function to create the gauge control

	#Region "Restore tick marks to original gauge values"

	''' <summary>
	''' Starting values as the gauge will see them: major extents 0.5 to 0.57, default major
	''' thickness (0), minor extents 0.57 to 0.54, 3 minor ticks, minor thickness 1. Clearing both
	''' pickers resets both brushes to their defaults.
	''' </summary>
	Private Sub ResetToOriginalValues()
		utbTickmarkStartExtent.Value = 50
		utbTickmarkEndExtent.Value = 57
		utbTickmarkStrokeThickness.Value = 0
		utbMinorTickmarkStartExtent.Value = 57
		utbMinorTickmarkEndExtent.Value = 54
		utbMinorTickmarkTickCount.Value = 3
		utbMinorTickmarkStrokeThickness.Value = 1
		ucpTickmarkBrush.Value = Nothing
		ucpMinorTickmarkBrush.Value = Nothing
	End Sub

	#End Region ' Restore tick marks to original gauge values
End Class
