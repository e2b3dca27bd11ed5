Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports System.Drawing

Partial Public Class ColorTrackBarDrawFilter
	Implements IUIElementDrawFilter
		
	Enum ColorProperty
		Hue
		Saturation
		Brightness
	End Enum
	
	Private mvarColorProperty As ColorProperty
	Private mvarBaseHue As Integer
	Private mvarTrackBar As UltraTrackBar

	Public Sub New(ByVal trackBar As UltraTrackBar, ByVal colorProperty As ColorProperty)
		' The base hue defaults to 0.
		MyClass.New(trackBar, colorProperty, 0)
	End Sub	' New

	Public Sub New(ByVal trackBar As UltraTrackBar, ByVal colorProperty As ColorProperty, ByVal baseHue As Integer)

		If trackBar Is Nothing Then
			Throw New ArgumentNullException("trackBar cannot be Nothing.")
		End If	' If trackBar Is Nothing Then

		' Store the value of trackbar.
		Me.mvarTrackBar = trackBar

		Me.mvarColorProperty = colorProperty
		' Must run after mvarTrackBar is assigned, because the BaseHue setter invalidates the
		' track bar. Routing through the property also range-checks the constructor argument.
		Me.BaseHue = baseHue

	End Sub	' New

	Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter

		' Only the track element is filtered, and only before its back colour is drawn. All other
		' elements draw normally.
		If TypeOf drawParams.Element Is TrackUIElement Then
			Return DrawPhase.BeforeDrawBackColor
		Else
			Return DrawPhase.None
		End If	' If TypeOf drawParams.Element Is TrackUIElement Then

	End Function	' GetPhasesToFilter

	Private Function GetColorFromPoint(ByVal trackBarEmbeddableUIElement As TrackBarEmbeddableUIElement, _
			  ByVal point As Point) As Color

		Dim trackArea As Rectangle = trackBarEmbeddableUIElement.EffectiveTrackArea

        ' Expand the area by one pixel (TR: 29822 - Infragistics 10.1 - Trackbar - Problems on
        ' drawing the correct Color for the thumb and track when it's used as HSL selector. - see below explanation)
        ' Basically, the HSL selection is thumb location aware and using GetValueFromPoint and then GetColorFromValue
        ' makes the thumb filled with wrong color once the thumb reaches the end of the track bar. In update of 10.1
        ' the filter registers when the mouse is moving and gets the point and then the filter calculates the value 
        ' from point in the trackbar and returns the color. When the thumb moves to the right edge of the track
        ' and the the selection color is position aware the color the color shifts to the beginning of the track,
        ' and basically doesn't show the selected part of the track.
        ' TrackBarEmbeddableUIElement.GetValueFromPoint passes the point through VisualElementPositionHandler of
        ' TrackbarEmbeddableUIElement and that takes care of the subsequently coloring of the track.
        ' The following code is expanding the effective area by 1px to make sure the track gets filled with the
        ' proper color while VisualElementPositionHandler is offsetting itself by 1 horizontally to the right edge
        ' i.e. trackbar is considering (value - 1, value - 1) here we should take care of shifting our Area by
        ' 1px, to compensate for the shift in action on the other end
        trackArea.Width += 1
        trackArea.Height += 1

        ' Points outside the widened track get Transparent instead of a gradient colour.
        If Not trackArea.Contains(point) Then
            Return Color.Transparent
        End If

        ' Use the trackbar's GetValuFromPoint method to convert the mousepoint to 
        ' track bar value. 
        Dim trackBarValue As Integer = trackBarEmbeddableUIElement.GetValueFromPoint(point)

        ' Use the GetColorFromValue method to convert the value to a Color.
        Return GetColorFromValue(trackBarValue)

    End Function


    Public Function GetColorFromValue(ByVal value As Integer) As Color
		Select Case mvarColorProperty
			Case ColorProperty.Hue
				Return XPItemColor.ColorFromHLS(value, 0.5F, 1.0F)
			Case ColorProperty.Saturation
				' Dividing by 255 maps the value to a 0 to 1 fraction: 255 gives 1.0, 128 gives
				' about 0.502. Values above 255 give more than 1.0.
				Return XPItemColor.ColorFromHLS(MyClass.BaseHue, 0.5F, value / 255.0F)
			Case ColorProperty.Brightness
				Return XPItemColor.ColorFromHLS(MyClass.BaseHue, value / 255.0F, 1.0F)
			Case Else
				' Reached only when mvarColorProperty holds a number outside the enum.
				Return Color.Black
		End Select	' Select 
	End Function	'GetColorFromValue

	Property BaseHue() As Integer
		Get
			Return mvarBaseHue
		End Get
		Set(ByVal Value As Integer)
			' Accepts 0 to 359 inclusive. An out-of-range value throws and keeps the previous hue.
			If Value < 0 OrElse Value > 359 Then
				Throw New ArgumentOutOfRangeException("baseHue must be between 0 and 359")
			Else
				mvarBaseHue = Value
				' Repaint so the saturation or brightness gradient picks up the new hue.
				mvarTrackBar.Invalidate()
			End If
		End Set
	End Property

End Class
