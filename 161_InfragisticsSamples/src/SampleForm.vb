' Shows a carousel control whose item path is reshaped live from editors on the form. On Load, an
' optional style library is applied, then InitializeForm fills the combos, margin spinners and
' seven image items. Only after that are the ValueChanged handlers attached, so InitializeForm's
' own value settings run before any of these handlers is wired. Picking a new path shape replaces
' the whole Path object, so margins, slot count, scaling and opacity are all rebuilt from the
' editors; the other handlers change one aspect of the current path.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinCarousel
Imports System.Windows.Forms

Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form


	Public Sub New()
		' This call is required by the Windows Form Designer.
		'
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
		AddHandler Me.Load, AddressOf Me.Form1Load
	End Sub
	''' <summary>
	''' Runs in a fixed order: styling first, then InitializeForm, then the editor handlers.
	''' </summary>
	Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' The stream is Nothing when the theme resource is not found; the form then keeps its
		' default look. Using disposes the stream once the styles are loaded.
		Using stm As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If stm IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(stm)
			End If
		End Using

		Call InitializeForm()

		' These handlers are attached after InitializeForm so its initial Value and SelectedIndex
		' assignments do not reach the carousel through them.
		AddHandler Me.cmbItemPath.ValueChanged, AddressOf Me.cmbItemPath_ValueChanged
		AddHandler Me.numPathThickness.ValueChanged, AddressOf Me.numPathThickness_ValueChanged
		AddHandler Me.cmbPathScaling.ValueChanged, AddressOf Me.cmbPathScaling_ValueChanged
		AddHandler Me.cmbPathOpacity.ValueChanged, AddressOf Me.cmbPathOpacity_ValueChanged
		AddHandler Me.numPathMarginTop.ValueChanged, AddressOf Me.utbPathMarginTop_ValueChanged
		AddHandler Me.numPathMarginBottom.ValueChanged, AddressOf Me.utbPathMarginBottom_ValueChanged
		AddHandler Me.numPathMarginLeft.ValueChanged, AddressOf Me.utbPathMarginLeft_ValueChanged
		AddHandler Me.numPathMarginRight.ValueChanged, AddressOf Me.utbPathMarginRight_ValueChanged
		AddHandler Me.numPathMarginAll.ValueChanged, AddressOf Me.utbPathMarginAll_ValueChanged
	End Sub

	#Region "Event Handlers"

	''' <summary>
	''' The selected index is cast straight to PredefinedPath, so list position must match the
	''' enum's numeric value.
	''' </summary>
	Private Sub cmbItemPath_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.Path = UltraCarousel.GetPredefinedPath(CType(Me.cmbItemPath.SelectedIndex, PredefinedPath))
		' A fresh predefined path does not carry over the earlier margins, so all four sides are
		' read back from the spinners. Padding takes left, top, right, bottom in that order.
		Me.ultraCarousel1.Path.PathMargin = New Padding(CInt(Me.numPathMarginLeft.Value), CInt(Me.numPathMarginTop.Value), CInt(Me.numPathMarginRight.Value), CInt(Me.numPathMarginBottom.Value))
		' Seven slots, matching the seven items added in InitializeForm.
		Me.ultraCarousel1.Path.ItemSlots = 7
		' The replaced path loses its scaling and opacity stops, so both are re-applied from the
		' current combo selections.
		Call ApplyPathScalingChanges()
		Call ApplyPathOpacityChanges()
	End Sub

	Private Sub numPathThickness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.PathThickness = CInt(Me.numPathThickness.Value)
	End Sub

	Private Sub cmbPathScaling_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Call ApplyPathScalingChanges()
	End Sub

	Private Sub cmbPathOpacity_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Call ApplyPathOpacityChanges()
	End Sub

	''' <summary>
	''' Each side handler rebuilds the full Padding from all four spinners, not just its own side.
	''' </summary>
	Private Sub utbPathMarginTop_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.Path.PathMargin = New Padding(CInt(Me.numPathMarginLeft.Value), CInt(Me.numPathMarginTop.Value), CInt(Me.numPathMarginRight.Value), CInt(Me.numPathMarginBottom.Value))
	End Sub

	Private Sub utbPathMarginBottom_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.Path.PathMargin = New Padding(CInt(Me.numPathMarginLeft.Value), CInt(Me.numPathMarginTop.Value), CInt(Me.numPathMarginRight.Value), CInt(Me.numPathMarginBottom.Value))
	End Sub

	Private Sub utbPathMarginLeft_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.Path.PathMargin = New Padding(CInt(Me.numPathMarginLeft.Value), CInt(Me.numPathMarginTop.Value), CInt(Me.numPathMarginRight.Value), CInt(Me.numPathMarginBottom.Value))
	End Sub

	Private Sub utbPathMarginRight_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.Path.PathMargin = New Padding(CInt(Me.numPathMarginLeft.Value), CInt(Me.numPathMarginTop.Value), CInt(Me.numPathMarginRight.Value), CInt(Me.numPathMarginBottom.Value))
	End Sub

	''' <summary>
	''' Applies one uniform margin, then copies it into the four side spinners. Each copy can fire
	''' that side's handler, which rebuilds Padding from the spinners. With All = 50 and every side
	''' at 35, setting Top first gives (left 35, top 50, right 35, bottom 35), and after all four
	''' sides are set the margin is back to 50 on every side.
	''' </summary>
	Private Sub utbPathMarginAll_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.ultraCarousel1.Path.PathMargin = New Padding(CInt(Me.numPathMarginAll.Value))
		Me.numPathMarginTop.Value = CInt(Me.numPathMarginAll.Value)
		Me.numPathMarginBottom.Value = CInt(Me.numPathMarginAll.Value)
		Me.numPathMarginLeft.Value = CInt(Me.numPathMarginAll.Value)
		Me.numPathMarginRight.Value = CInt(Me.numPathMarginAll.Value)
	End Sub

	#End Region ' Event Handlers

	#Region "Methods"

	''' <summary>
	''' Fills the editors before any handler is wired. Setting cmbItemPath.SelectedIndex here
	''' therefore does not create the first path through cmbItemPath_ValueChanged.
	''' </summary>
	Public Sub InitializeForm()
		Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
		Call System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		Me.sampleInfo.SampleTitle = My.Resources.SampleTitle

		Me.cmbItemPath.DataSource = System.Enum.GetValues(GetType(PredefinedPath))
		' Index 2 selects the third enum value as the starting path.
		Me.cmbItemPath.SelectedIndex = 2

		Me.numPathThickness.SpinButtonIntervalSettings.AccelerationEnabled = True
		Me.numPathThickness.SpinButtonIntervalSettings.AccelerationThreshold = 1

		' Every margin spinner uses the range 35 to 200 and starts at its minimum, 35.
		Me.numPathMarginTop.MinValue = 35
		Me.numPathMarginTop.MaxValue = 200
		Me.numPathMarginTop.Value = 35
		Me.numPathMarginTop.SpinButtonIntervalSettings.AccelerationEnabled = True
		Me.numPathMarginTop.SpinButtonIntervalSettings.AccelerationThreshold = 1

		Me.numPathMarginBottom.MinValue = 35
		Me.numPathMarginBottom.MaxValue = 200
		Me.numPathMarginBottom.Value = 35
		Me.numPathMarginBottom.SpinButtonIntervalSettings.AccelerationEnabled = True
		Me.numPathMarginBottom.SpinButtonIntervalSettings.AccelerationThreshold = 1

		Me.numPathMarginLeft.MinValue = 35
		Me.numPathMarginLeft.MaxValue = 200
		Me.numPathMarginLeft.Value = 35
		Me.numPathMarginLeft.SpinButtonIntervalSettings.AccelerationEnabled = True
		Me.numPathMarginLeft.SpinButtonIntervalSettings.AccelerationThreshold = 1

		Me.numPathMarginRight.MinValue = 35
		Me.numPathMarginRight.MaxValue = 200
		Me.numPathMarginRight.Value = 35
		Me.numPathMarginRight.SpinButtonIntervalSettings.AccelerationEnabled = True
		Me.numPathMarginRight.SpinButtonIntervalSettings.AccelerationThreshold = 1

		Me.numPathMarginAll.MinValue = 35
		Me.numPathMarginAll.MaxValue = 200
		Me.numPathMarginAll.Value = 35
		Me.numPathMarginAll.SpinButtonIntervalSettings.AccelerationThreshold = 1
		Me.numPathMarginAll.SpinButtonIntervalSettings.AccelerationEnabled = True

		' Adds items Item1 to Item7, each showing the embedded image motorcycle1.png to
		' motorcycle7.png.
		For i As Integer = 1 To 7
			Dim carouselItem As New CarouselItem(String.Format("Item{0}", i))
			carouselItem.Settings.Appearance.Image = GetImage((String.Format("motorcycle{0}.png", i)))
			Me.ultraCarousel1.Items.Add(carouselItem)
		Next i

		' The order of these entries must match the Case indices in ApplyPathScalingChanges.
		Me.cmbPathScaling.Items.Add(My.Resources.PathScalingGrow)
		Me.cmbPathScaling.Items.Add(My.Resources.PathScalingShrink)
		Me.cmbPathScaling.Items.Add(My.Resources.PathScalingGrowFromMiddle)
		Me.cmbPathScaling.Items.Add(My.Resources.PathScalingShrinkFromMiddle)
		Me.cmbPathScaling.Items.Add(My.Resources.PathScalingNone)

		' Index 4 is the None entry, which falls to Case Else and keeps the default scaling.
		Me.cmbPathScaling.SelectedIndex = 4

		' The order must match the Case indices in ApplyPathOpacityChanges; index 4 again means
		' None.
		Me.cmbPathOpacity.Items.Add(My.Resources.PathOpacityFadeIn)
		Me.cmbPathOpacity.Items.Add(My.Resources.PathOpacityFadeOut)
		Me.cmbPathOpacity.Items.Add(My.Resources.PathOpacityFadeInFromMiddle)
		Me.cmbPathOpacity.Items.Add(My.Resources.PathOpacityFadeOutFromMiddle)
		Me.cmbPathOpacity.Items.Add(My.Resources.PathOpacityNone)

		Me.cmbPathOpacity.SelectedIndex = 4
	End Sub

	''' <summary>
	''' Clears the stops, then adds pairs of an offset along the path (0 for the start, 1 for the
	''' end) and a scale. Grow runs from 0.5 at the start to 1 at the end. The FromMiddle variants
	''' add a third stop at offset 0.5.
	''' </summary>
	Private Sub ApplyPathScalingChanges()
		Me.ultraCarousel1.Path.ScalingStops.Clear()
		Select Case Me.cmbPathScaling.SelectedIndex
			Case 0
				Me.ultraCarousel1.Path.ScalingStops.Add(0, 0.5F)
				Me.ultraCarousel1.Path.ScalingStops.Add(1, 1F)
			Case 1
				Me.ultraCarousel1.Path.ScalingStops.Add(0, 1F)
				Me.ultraCarousel1.Path.ScalingStops.Add(1, 0.5F)
			Case 2
				Me.ultraCarousel1.Path.ScalingStops.Add(0, 1F)
				Me.ultraCarousel1.Path.ScalingStops.Add(0.5F, 0.5F)
				Me.ultraCarousel1.Path.ScalingStops.Add(1, 1F)
			Case 3
				Me.ultraCarousel1.Path.ScalingStops.Add(0, 0.5F)
				Me.ultraCarousel1.Path.ScalingStops.Add(0.5F, 1F)
				Me.ultraCarousel1.Path.ScalingStops.Add(1, 0.5F)
			' Covers index 4 and also -1 when nothing is selected. It resets to the control's
			' default stops instead of leaving the collection empty.
			Case Else
				Me.ultraCarousel1.Path.ResetScalingStops()
		End Select
	End Sub

	''' <summary>
	''' Same pattern as ApplyPathScalingChanges, with 0.25 as the lowest opacity instead of 0.5.
	''' </summary>
	Private Sub ApplyPathOpacityChanges()
		Me.ultraCarousel1.Path.OpacityStops.Clear()
		Select Case Me.cmbPathOpacity.SelectedIndex
			Case 0
				Me.ultraCarousel1.Path.OpacityStops.Add(0, 0.25F)
				Me.ultraCarousel1.Path.OpacityStops.Add(1, 1F)
			Case 1
				Me.ultraCarousel1.Path.OpacityStops.Add(0, 1F)
				Me.ultraCarousel1.Path.OpacityStops.Add(1, 0.25F)
			Case 2
				Me.ultraCarousel1.Path.OpacityStops.Add(0, 1F)
				Me.ultraCarousel1.Path.OpacityStops.Add(0.5F, 0.25F)
				Me.ultraCarousel1.Path.OpacityStops.Add(1, 1F)
			Case 3
				Me.ultraCarousel1.Path.OpacityStops.Add(0, 0.25F)
				Me.ultraCarousel1.Path.OpacityStops.Add(0.5F, 1F)
				Me.ultraCarousel1.Path.OpacityStops.Add(1, 0.25F)
			Case Else
				' As with scaling, an index outside 0 to 3 restores the default opacity stops.
				Me.ultraCarousel1.Path.ResetOpacityStops()
		End Select
	End Sub

	''' <summary>
	''' Looks up an image resource by file name in the running assembly, as used for the carousel
	''' item pictures.
	''' </summary>
	Private Shared Function GetImage(ByVal imageName As String) As System.Drawing.Image
		Return System.Reflection.AssemblyEx.GetImageResource(System.Reflection.Assembly.GetExecutingAssembly(), imageName)
	End Function

	#End Region ' Methods

End Class
