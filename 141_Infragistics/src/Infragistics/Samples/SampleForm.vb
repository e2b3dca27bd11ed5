Imports System.IO
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Samples.TrackBarDemo


Namespace Infragistics.Samples
Partial Public Class SampleForm


#Region "Private Variables"
	Private _rectangleColor As Color
	Private _colorTrackBarDrawFilterHue As ColorTrackBarDrawFilter
	Private _colorTrackBarDrawFilterSaturation As ColorTrackBarDrawFilter
	Private _colorTrackBarDrawFilterBrightness As ColorTrackBarDrawFilter
#End Region ' Private Variables


#Region "Constructor"
	Public Sub New()
		InitializeComponent()
		AddHandler Load, AddressOf Form1Load
	End Sub
#End Region ' Constructor


#Region "Form1Load Method"

	Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)

		' Load the application theme.
		Using islStream As Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			' If the theme resource is missing, the form keeps its default styling.
			If islStream IsNot Nothing Then
				StyleManager.Load(islStream)
			End If
		End Using

		' Now create the right look to the form
		Me.InitializeForm()
		' Establish event handlers.
		AddHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
		' The handlers are attached only after InitializeForm, so the Value assignments made
		' during setup raise no updates. InitializeForm calls UpdateRectangle and UpdateColors
		' itself for that reason.
		AddHandler utbRectWidth.ValueChanged, AddressOf utbRectWidth_ValueChanged
		AddHandler utbRectHeight.ValueChanged, AddressOf utbRectHeight_ValueChanged
		AddHandler utbHue.ValueChanged, AddressOf utbHue_ValueChanged
		AddHandler utbSaturation.ValueChanged, AddressOf utbSaturation_ValueChanged
		AddHandler utbBrightness.ValueChanged, AddressOf utbBrightness_ValueChanged
		AddHandler utbScale.ValueChanged, AddressOf utbScale_ValueChanged
		AddHandler utbScale.ValueObjectChanging, AddressOf utbScale_ValueObjectChanging

	End Sub

#End Region ' Form1Load Method

#Region "pictureBox1_Paint Method"
	Private Sub pictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
		Dim pictureBox As PictureBox = TryCast(sender, PictureBox)
		Dim rectangleWidth As Integer = Me.GetRectangleWidth()
		Dim rectangleHeight As Integer = Me.GetRectangleHeight()
		If pictureBox IsNot Nothing Then
			' Calculate the rectangle so it's always centered.
			Dim x As Integer = (pictureBox.Width - rectangleWidth) \ 2
			Dim y As Integer = (pictureBox.Height - rectangleHeight) \ 2
			Dim rect As New Rectangle(x, y, rectangleWidth, rectangleHeight)
			' Now paint the rectangle.
			Using b As Brush = New SolidBrush(_rectangleColor)
				' The fill comes first so the gridlines are drawn on top of it.
				e.Graphics.FillRectangle(b, rect)
			End Using
			' Calculate our gridline spacing based on the scale factor.
			Dim scaleFactor As Single = utbScale.Value / 100.0F
			' This is the pixel spacing between gridlines, not a count. At 100 percent it is 10,
			' and at 500 it is 50. At 10 percent, 10 * 0.1F can fall just below 1 and truncate to
			' 0. Math.Max keeps it at least 1, because a Step of 0 would never end the loops
			' below.
			Dim gridLineCount As Integer = Math.Max(CInt(Fix(10 * scaleFactor)), 1)

			' Paint vertical gridlines.
			For a As Integer = rect.X To rect.Right - 2 Step gridLineCount
				e.Graphics.DrawLine(Pens.Black, a, rect.Y, a, rect.Bottom - 1)
			Next a
			' Paint horizontal gridlines.
			For a As Integer = rect.Y To rect.Bottom - 2 Step gridLineCount
				e.Graphics.DrawLine(Pens.Black, rect.X, a, rect.Right - 1, a)
			Next a
		End If
	End Sub
#End Region ' pictureBox1_Paint Method

#Region "utbRectWidth_ValueChanged Method"
	Private Sub utbRectWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.UpdateRectangle()
	End Sub
#End Region ' utbRectWidth_ValueChanged Method

#Region "utbRectHeight_ValueChanged Method"
	Private Sub utbRectHeight_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.UpdateRectangle()
	End Sub
#End Region ' utbRectHeight_ValueChanged Method

#Region "utbHue_ValueChanged Method"
	Private Sub utbHue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.UpdateColors()
	End Sub
#End Region ' utbHue_ValueChanged Method

#Region "utbSaturation_ValueChanged Method"
	Private Sub utbSaturation_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.UpdateColors()
	End Sub
#End Region ' utbSaturation_ValueChanged Method

#Region "utbBrightness_ValueChanged Method"
	Private Sub utbBrightness_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.UpdateColors()
	End Sub
#End Region ' utbBrightness_ValueChanged Method

#Region "utbScale_ValueChanged Method"
	Private Sub utbScale_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
		Me.UpdateRectangle()
	End Sub
#End Region ' utbScale_ValueChanged Method

#Region "utbScale_ValueObjectChanging method"
	' This method's job is to create the snapping behavior for the scale trackbar.
	Private Sub utbScale_ValueObjectChanging(ByVal sender As Object, ByVal e As TrackBarValueChangingEventArgs)
		Dim value As Integer
		Select Case e.Source
			' Source 0 rounds up to the next multiple of 10, and source 1 rounds down. For
			' example, 47 becomes 57 and then 50 from source 0, or 40 from source 1. Integer
			' division truncates toward zero, which is correct here only because MinValue is 10.
			Case CType(0, TrackBarActionSource), CType(1, TrackBarActionSource)
				' Standard System.Math.Truncate method discards
				' the fractional part of the passed parameter.
				value = CInt(Math.Truncate(e.NewValue))
				' Values already on a multiple of 10 are left unchanged.
				If (value Mod 10) <> 0 Then
					' The passed value is not divisible by 10.
					' We must adjust it to so it is. If it's
					' becoming larger, make it the next higher
					' value; otherwise, make it the next lower value.
					If e.Source = CType(0, TrackBarActionSource) Then
						value += 10
					End If
					value = (value \ 10) * 10
					e.NewValue = value
				End If
			' The snap window is lopsided. Anything from 90 to 140 becomes 100, so a drag has to
			' go 41 past 100 before it can leave it upward.
			Case CType(4, TrackBarActionSource)
				value = CInt(Math.Truncate(e.NewValue))
				If (value >= 90) AndAlso (value <= 140) Then
					' The value that has been set is close to
					' the 'normal' value of 100. Let's snap the value to 100.
					e.NewValue = 100
				End If
		End Select
	End Sub
#End Region ' utbScale_ValueObjectChanging method

#Region "InitializeForm Method"
	''' <summary>
	''' Loads images and initializes the form
	''' </summary>
	Public Sub InitializeForm()
		' Set the form's title in the ultraFormManager that is on this form.
		Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
		' Load images for the splitters.
		FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
		' Initialize all controls on this form.
		Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
		Me.InitializeSizingTrackbars()
		Me.InitializeColorTrackBars()
		Me.InitializeScaleTrackbar()
		Me.UpdateRectangle()
		' This must run after InitializeColorTrackBars, because it sets BaseHue on the draw filter
		' fields, which are Nothing until then.
		Me.UpdateColors()
	End Sub
#End Region ' InitializeForm Method

#Region "InitializeColorTrackBars Method"
	Private Sub InitializeColorTrackBars()
		' Hue, Saturation and Brightness are special cases - each one of them 
		' is colored in a specific way. This is an illustration of how the 
		' trackbar's draw filter can be used to alter the way the trackbar 
		' is painted at runtime.
		Me._colorTrackBarDrawFilterHue = New ColorTrackBarDrawFilter(utbHue, ColorTrackBarDrawFilter.ColorProperty.Hue)
		Me._colorTrackBarDrawFilterSaturation = New ColorTrackBarDrawFilter(utbSaturation, ColorTrackBarDrawFilter.ColorProperty.Saturation)
		Me._colorTrackBarDrawFilterBrightness = New ColorTrackBarDrawFilter(utbBrightness, ColorTrackBarDrawFilter.ColorProperty.Brightness)

		utbHue.DrawFilter = Me._colorTrackBarDrawFilterHue
		utbSaturation.DrawFilter = Me._colorTrackBarDrawFilterSaturation
		utbBrightness.DrawFilter = Me._colorTrackBarDrawFilterBrightness

		' Set up the color trackbars.
		utbHue.MinValue = 0
		utbHue.MaxValue = 359
		utbHue.Value = 0
		utbSaturation.MinValue = 0
		utbSaturation.MaxValue = 255
		utbSaturation.Value = 255
		utbBrightness.MinValue = 0
		utbBrightness.MaxValue = 255
		utbBrightness.Value = 128
		Me.InitializeColorTrackBar(utbHue)
		Me.InitializeColorTrackBar(utbSaturation)
		Me.InitializeColorTrackBar(utbBrightness)
	End Sub
#End Region ' InitializeColorTrackBars Method

#Region "InitializeColorTrackBar Method"
	' This method lowers the thickness of the trackbar, hides its minor
	' tickmarks and sets the action taken when the user clicks on the track.
	Private Sub InitializeColorTrackBar(ByVal ultraTrackBar As UltraTrackBar)
		ultraTrackBar.TrackThickness = 11
		ultraTrackBar.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.False
		ultraTrackBar.TrackClickAction = CType(1, Infragistics.Win.UltraWinEditors.TrackClickAction)
	End Sub
#End Region ' InitializeColorTrackBar Method

#Region "InitializeScaleTrackbar Method"
	Private Sub InitializeScaleTrackbar()
		' This trackbar is going to handle both scaling and snapping to
		' the 'normal' point (100).
		' Set up the growth trackbar.
		utbScale.MinValue = 10
		utbScale.MaxValue = 500
		' The midpoint marks 100, the same value the snapping targets.
		utbScale.MidpointSettings.Value = 100
		utbScale.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.True
		' Steps of 10 keep keyboard and click changes on multiples of 10, in line with the
		' snapping.
		utbScale.SmallChange = 10
		utbScale.LargeChange = 10
		utbScale.TickmarkSettingsMinor.Frequency = 20
		utbScale.TickmarkSettingsMinor.Visible = Infragistics.Win.DefaultableBoolean.True
		utbScale.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.True
		utbScale.TickmarkSettingsMajor.Frequency = 100
		utbScale.Value = 100
	End Sub
#End Region ' InitializeScaleTrackbar Method

#Region "InitializeSizingTrackbars"
	Private Sub InitializeSizingTrackbars()
		' Set up the sizing trackbars.
		utbRectWidth.MinValue = 0
		' The limits come from the picture box size at load time, so the largest rectangle fits it
		' then. Later resizing does not change them.
		utbRectWidth.MaxValue = pictureBox1.Width
		utbRectWidth.Value = utbRectWidth.MaxValue
		utbRectHeight.MinValue = 0
		utbRectHeight.MaxValue = pictureBox1.Height
		' Value 0 is full height because of the inversion in GetRectangleHeight, so this matches
		' the width slider starting at its maximum.
		utbRectHeight.Value = 0
		Me.InitializeSizingTrackbar(utbRectWidth)
		Me.InitializeSizingTrackbar(utbRectHeight)
	End Sub

	Private Sub InitializeSizingTrackbar(ByVal ultraTrackBar As UltraTrackBar)
		ultraTrackBar.TickmarkSettingsMinor.Frequency = 10
		ultraTrackBar.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.True
		ultraTrackBar.TickmarkSettingsMajor.Frequency = 50
		ultraTrackBar.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.True
		ultraTrackBar.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.True
	End Sub
#End Region ' InitializeSizingTrackbars

#Region "UpdateColors Method"
	Private Sub UpdateColors()
		Dim hue As Integer = utbHue.Value
		' Divide by 255 to keep a value between 0 and 1.
		Dim saturation As Single = utbSaturation.Value / 255.0F
		' Divide by 255 to keep a value between 0 and 1.
		Dim brightness As Single = utbBrightness.Value / 255.0F
		' The arguments go in hue, lightness, saturation order, so brightness is passed second.
		' Hue is in degrees, from 0 to 359.
		Me._rectangleColor = XPItemColor.ColorFromHLS(CSng(hue), brightness, saturation)
		' Pass the hue to the saturation and brightness draw filters.
		Me._colorTrackBarDrawFilterBrightness.BaseHue = hue
		Me._colorTrackBarDrawFilterSaturation.BaseHue = hue

		' Repaint the picture box.
		pictureBox1.Invalidate()
		lblHue.Text = String.Format("{0} = {1}", My.Resources.Hue, hue)
		lblSaturation.Text = String.Format("{0} = {1}", My.Resources.Saturation, saturation)
		lblBrightness.Text = String.Format("{0} = {1}", My.Resources.Brightness, brightness)
	End Sub
#End Region ' UpdateColors Method

#Region "UpdateRectangle Method"
	Private Sub UpdateRectangle()
		' Invalidate only queues a repaint, and the Paint handler reads the slider values when it
		' runs.
		pictureBox1.Invalidate()

		' Update the labels.
		lblRectWidth.Text = String.Format("{0} = {1}", My.Resources.RectangleWidth, Me.GetRectangleWidth())
		lblRectHeight.Text = String.Format("{0} = {1}", My.Resources.RectangleHeight, Me.GetRectangleHeight())
		lblScale.Text = String.Format("{0} = {1}%", My.Resources.Scale, utbScale.Value)
	End Sub
#End Region ' UpdateRectangle Method

#Region "GetRectangleWidth Method"
	Private Function GetRectangleWidth() As Integer
		Return utbRectWidth.Value
	End Function
#End Region ' GetRectangleWidth Method

#Region "GetRectangleHeight Method"
	Private Function GetRectangleHeight() As Integer
		' The height slider is inverted: the value counts what is taken away from the maximum. For
		' example, with MaxValue 200 and Value 50 the rectangle is 150 pixels tall, and Value 0
		' gives the full height.
		Return utbRectHeight.MaxValue - utbRectHeight.Value
	End Function
#End Region ' GetRectangleHeight Method

End Class
End Namespace
