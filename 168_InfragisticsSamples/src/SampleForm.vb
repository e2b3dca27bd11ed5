' Sets up a demo form that shows four linear gauges, each with its own needle style, label format
' and coloured bands. The constructor first loads an optional style theme, then builds the
' designer controls, then fills the caption, sample info and explorer bar group titles from
' resources. When the form loads, NeedleSettings configures every gauge in code. InitializeForm
' depends on the controls that InitializeComponent creates, so the constructor must keep that
' order.
#Region "Code Namespace directives"
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.DataVisualization
#End Region ' Code Namespace directives

Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	''' <summary>
	''' The theme is applied before InitializeComponent, so it is in place before any designer
	''' control exists. InitializeForm runs last because it reads controls that only exist after
	''' InitializeComponent.
	''' </summary>
	Public Sub New()

		' GetTheme can return Nothing, so the If below skips loading rather than passing a null
		' stream to StyleManager.Load.
		Dim theme As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

		If theme IsNot Nothing Then
			'   This call allows you to load a theme.
			Infragistics.Win.AppStyling.StyleManager.Load(theme)
			' The stream is disposed straight after loading and is not used again in this form.
			theme.Dispose()
		End If
		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call
		InitializeForm()
	End Sub
#End Region

#Region " Form overrrides "
	''' <summary>
	''' Gauge setup happens once per Load. NeedleSettings never clears Ranges or removes handlers,
	''' so calling it a second time would add duplicate bands and duplicate FormatLabel handlers.
	''' </summary>
	Private Sub SampleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		NeedleSettings()
	End Sub
#End Region ' Form overrrides

#Region "InitializeForm"
	''' <summary>
	''' Fills user-visible text from resources. It indexes explorer bar groups 0 to 3, so the
	''' designer must have created at least four groups, one title per gauge sample.
	''' </summary>
	Public Sub InitializeForm()
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
		FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)
		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
		Me.ultraExplorerBar1.Groups(0).Text = My.Resources.SamplesBrowser.LinearGauge1Title
		Me.ultraExplorerBar1.Groups(1).Text = My.Resources.SamplesBrowser.LinearGauge2Title
		Me.ultraExplorerBar1.Groups(2).Text = My.Resources.SamplesBrowser.LinearGauge3Title
		Me.ultraExplorerBar1.Groups(3).Text = My.Resources.SamplesBrowser.LinearGauge4Title
	End Sub
#End Region ' InitializeForm

#Region "NeedleSettings"
	''' <summary>
	''' Each gauge follows the same steps: scale limits, starting value, needle look, a FormatLabel
	''' handler, and then three bands added in ascending order.
	''' </summary>
	Private Sub NeedleSettings()
		Me.ultraLinearGauge1.Height = 80
		' Gauge 1 runs from 0 to 10000, and its three bands (0–5200, 5200–6400, 6400–10000) share
		' their endpoints, so together they cover the whole scale with no gap. The value 6000
		' falls in the middle band.
		Me.ultraLinearGauge1.MinimumValue = 0.0
		Me.ultraLinearGauge1.MaximumValue = 10000.0
		Me.ultraLinearGauge1.Value = 6000
		Me.ultraLinearGauge1.NeedleShape = LinearGraphNeedleShape.Rectangle
		Me.ultraLinearGauge1.NeedleBrush = New SolidColorBrush(System.Drawing.Color.Orange)
		Me.ultraLinearGauge1.NeedleOutline = New SolidColorBrush(System.Drawing.Color.FromArgb(128, 62, 1))
		Me.ultraLinearGauge1.NeedleStrokeThickness = 2
		' The label shows the raw scale value with "K" appended and does not divide it. A tick at
		' 2000 therefore reads "2000K", not "2K".
		AddHandler Me.ultraLinearGauge1.FormatLabel, Sub(sender As Object, args As FormatLinearGraphLabelEventArgs)
														 args.Label = String.Format("{0}K", args.Value)
													 End Sub
		' Brush and Outline use the same colour, so each band is drawn as a single solid strip
		' with no visible border.
		Dim linRange1 As LinearGraphRange = New LinearGraphRange()
		linRange1.Brush = New SolidColorBrush(System.Drawing.Color.FromArgb(128, 62, 1))
		linRange1.Name = "range11"
		linRange1.StartValue = 0.0
		linRange1.EndValue = 5200.0
		linRange1.Outline = New SolidColorBrush(System.Drawing.Color.FromArgb(128, 62, 1))
		Me.ultraLinearGauge1.Ranges.Add(linRange1)
		Dim linRange2 As LinearGraphRange = New LinearGraphRange()
		linRange2.Brush = New SolidColorBrush(System.Drawing.Color.FromArgb(186, 90, 5))
		linRange2.Name = "range12"
		linRange2.StartValue = 5200.0
		linRange2.EndValue = 6400.0
		linRange2.Outline = New SolidColorBrush(System.Drawing.Color.FromArgb(186, 90, 5))
		Me.ultraLinearGauge1.Ranges.Add(linRange2)
		Dim linRange3 As LinearGraphRange = New LinearGraphRange()
		linRange3.Brush = New SolidColorBrush(System.Drawing.Color.FromArgb(255, 122, 4))
		linRange3.Name = "range13"
		linRange3.StartValue = 6400.0
		linRange3.EndValue = 10000.0
		linRange3.Outline = New SolidColorBrush(System.Drawing.Color.FromArgb(255, 122, 4))
		Me.ultraLinearGauge1.Ranges.Add(linRange3)
		'------------------------------------
		Me.ultraLinearGauge2.Height = 80
		Me.ultraLinearGauge2.MinimumValue = 0.0
		Me.ultraLinearGauge2.MaximumValue = 10000.0
		' Gauge 2 uses the same scale and band boundaries as gauge 1 and differs only in needle
		' shape and colours. Its value of 5000 sits just below the first boundary at 5200.
		Me.ultraLinearGauge2.Value = 5000
		Me.ultraLinearGauge2.NeedleShape = LinearGraphNeedleShape.Needle
		Me.ultraLinearGauge2.NeedleBrush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#FFF7A3"))
		Me.ultraLinearGauge2.NeedleOutline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#566509"))
		Me.ultraLinearGauge2.NeedleStrokeThickness = 2
		' This is the same "K" formatter as gauge 1. Each gauge gets its own lambda, so changing
		' one formatter leaves the others unchanged.
		AddHandler Me.ultraLinearGauge2.FormatLabel, Sub(sender As Object, args As FormatLinearGraphLabelEventArgs)
														 args.Label = String.Format("{0}K", args.Value)
													 End Sub
		Dim linRange21 As LinearGraphRange = New LinearGraphRange()
		linRange21.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#566509"))
		linRange21.Name = "range21"
		linRange21.StartValue = 0.0
		linRange21.EndValue = 5200.0
		linRange21.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#566509"))
		Me.ultraLinearGauge2.Ranges.Add(linRange21)
		Dim linRange22 As LinearGraphRange = New LinearGraphRange()
		linRange22.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#7F950C"))
		linRange22.Name = "range22"
		linRange22.StartValue = 5200.0
		linRange22.EndValue = 6400.0
		linRange22.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#7F950C"))
		Me.ultraLinearGauge2.Ranges.Add(linRange22)
		Dim linRange23 As LinearGraphRange = New LinearGraphRange()
		linRange23.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#AABF31"))
		linRange23.Name = "range23"
		linRange23.StartValue = 6400.0
		linRange23.EndValue = 10000.0
		linRange23.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#AABF31"))
		Me.ultraLinearGauge2.Ranges.Add(linRange23)
		'------------------------------------
		Me.ultraLinearGauge3.Height = 80
		Me.ultraLinearGauge3.MinimumValue = 0.0
		Me.ultraLinearGauge3.MaximumValue = 10000.0
		' At 350 on a scale of 0 to 10000, the needle sits near the start, inside the first band
		' (0–5200).
		Me.ultraLinearGauge3.Value = 350
		Me.ultraLinearGauge3.NeedleShape = LinearGraphNeedleShape.Trapezoid
		Me.ultraLinearGauge3.NeedleBrush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#FFF7A3"))
		Me.ultraLinearGauge3.NeedleOutline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#566509"))
		Me.ultraLinearGauge3.NeedleStrokeThickness = 2
		' This is the same "K" formatter as the other thousand-scale gauges.
		AddHandler Me.ultraLinearGauge3.FormatLabel, Sub(sender As Object, args As FormatLinearGraphLabelEventArgs)
														 args.Label = String.Format("{0}K", args.Value)
													 End Sub
		Dim linRange31 As LinearGraphRange = New LinearGraphRange()
		linRange31.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#566509"))
		linRange31.Name = "range31"
		linRange31.StartValue = 0.0
		linRange31.EndValue = 5200.0
		linRange31.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#566509"))
		Me.ultraLinearGauge3.Ranges.Add(linRange31)
		Dim linRange32 As LinearGraphRange = New LinearGraphRange()
		linRange32.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#7F950C"))
		linRange32.Name = "range32"
		linRange32.StartValue = 5200.0
		linRange32.EndValue = 6400.0
		linRange32.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#7F950C"))
		Me.ultraLinearGauge3.Ranges.Add(linRange32)
		Dim linRange33 As LinearGraphRange = New LinearGraphRange()
		linRange33.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#AABF31"))
		linRange33.Name = "range33"
		linRange33.StartValue = 6400.0
		linRange33.EndValue = 10000.0
		linRange33.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#AABF31"))
		Me.ultraLinearGauge3.Ranges.Add(linRange33)
		'------------------------------------
		Me.ultraLinearGauge4.Height = 80
		Me.ultraLinearGauge4.MinimumValue = 0.0
		' Gauge 4 uses a 0 to 100 scale, which suits the percent formatter added below. Its value
		' of 50 falls in the first band (0–60).
		Me.ultraLinearGauge4.MaximumValue = 100.0
		Me.ultraLinearGauge4.Value = 50
		' With the Custom shape, the needle is drawn from the breadth, extent and width settings
		' that follow rather than from a preset outline.
		Me.ultraLinearGauge4.NeedleShape = LinearGraphNeedleShape.Custom
		Me.ultraLinearGauge4.NeedleBrush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#FF99D4FD"))
		Me.ultraLinearGauge4.NeedleOutline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#11364D"))
		Me.ultraLinearGauge4.NeedleStrokeThickness = 2
		Me.ultraLinearGauge4.NeedleBreadth = 20
		' Apart from the breadth of 20, every extent and width here is a fraction between 0 and 1.
		' The point runs out to 0.9 while the base body stops at 0.7, and the inner widths are 0,
		' which narrows the inner end of the needle to nothing.
		Me.ultraLinearGauge4.NeedleInnerExtent = 0.3
		Me.ultraLinearGauge4.NeedleOuterExtent = 0.7
		Me.ultraLinearGauge4.NeedleOuterPointExtent = 0.9
		Me.ultraLinearGauge4.NeedleInnerPointExtent = 0.3
		Me.ultraLinearGauge4.NeedleInnerPointWidth = 0.0
		Me.ultraLinearGauge4.NeedleOuterPointWidth = 0.3
		Me.ultraLinearGauge4.NeedleInnerBaseWidth = 0.0
		Me.ultraLinearGauge4.NeedleOuterBaseWidth = 0.07

		' Appends "%" to the raw value, so a tick at 50 reads "50%". Because the scale is 0 to
		' 100, no conversion is needed.
		AddHandler Me.ultraLinearGauge4.FormatLabel, Sub(sender As Object, args As FormatLinearGraphLabelEventArgs)
														 args.Label = String.Format("{0}%", args.Value)
													 End Sub
		' The bands 0–60, 60–70 and 70–100 again share their endpoints and together cover the full
		' 0 to 100 scale. If a boundary moves, the neighbouring band's start or end must move with
		' it.
		Dim linRange41 As LinearGraphRange = New LinearGraphRange()
		linRange41.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#11364D"))
		linRange41.Name = "range41"
		linRange41.StartValue = 0.0
		linRange41.EndValue = 60.0
		linRange41.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#11364D"))
		Me.ultraLinearGauge4.Ranges.Add(linRange41)
		Dim linRange42 As LinearGraphRange = New LinearGraphRange()
		linRange42.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#164F6D"))
		linRange42.Name = "range42"
		linRange42.StartValue = 60.0
		linRange42.EndValue = 70.0
		linRange42.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#164F6D"))
		Me.ultraLinearGauge4.Ranges.Add(linRange42)
		Dim linRange43 As LinearGraphRange = New LinearGraphRange()
		linRange43.Brush = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#20789F"))
		linRange43.Name = "range43"
		linRange43.StartValue = 70.0
		linRange43.EndValue = 100.0
		linRange43.Outline = New SolidColorBrush(System.Drawing.ColorTranslator.FromHtml("#20789F"))
		Me.ultraLinearGauge4.Ranges.Add(linRange43)
	End Sub
#End Region ' NeedleSettings

End Class
