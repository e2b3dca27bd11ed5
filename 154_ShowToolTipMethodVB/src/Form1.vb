Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraWinToolTip
Imports System.Text
Imports Infragistics.Win

''' <summary>
''' The form shows the ShowToolTip overloads of an UltraToolTipManager: one label per placement,
''' with tooltip content built once at load.
''' </summary>
Public Class Form1

	''' <summary>
	''' Order matters here: style first, then disable automatic display, then fill the tooltip
	''' content.
	''' </summary>
	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Dim objLibrary As New GetStyleLibrary
		' The style library is loaded before the tooltips are set up, so both the labels and the
		' popups draw with the loaded style.
		Infragistics.Win.AppStyling.StyleManager.Load(objLibrary.GetIsl)

		' The manager is disabled so hovering never raises these popups by itself. Each label's
		' MouseHover handler below calls ShowToolTip explicitly, and that call alone picks where
		' the popup appears.
		Me.ultraToolTipManager1.Enabled = False
		SetUpToolTips()
	End Sub

#Region "ShowToolTip Method Call Samples"

	Private Sub lblShowToolTip1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip1.MouseHover
		' CType throws InvalidCastException if the handler is ever wired to a control that is not
		' an UltraLabel. The same applies to every hover handler below.
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' REMARKS:
		' Calling the method with only an argindicating the associated component (control) results in the Popup being displayed at the default location 
		' (just below and to the right of the associated control).
		Me.ultraToolTipManager1.ShowToolTip(lbl)
	End Sub

	Private Sub lblShowToolTip2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip2.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "setPositionToMousePointer">Positions the tooltip to the current mouse pointer location.</param>
		' REMARKS:
		' Using the setPositionToMousePointer argparameter set to true results in the Popup being displayed at the current location of the mouse pointer 
		' in OnMouseMove.
		Me.ultraToolTipManager1.ShowToolTip(lbl, True)
	End Sub

	Private Sub lblShowToolTip3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip3.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "setPositionToMousePointer">Positions the tooltip to the current mouse pointer location.</param>
		' <param name = "positionCoordinates">The desired X and Y coordinates (graphics placement) of the Popup. (Note: The coordinates are placed relative to 
		' client coordinates of the Form.)</param>
		' REMARKS:
		' Using  the setPositionToMousePointer argparameter set to true results in the Popup being displayed at the current location of the mouse pointer 
		' in OnMouseMove. If a positionCoordinates (System.Drawing.Point) is specified,  the positionCoordinatesparameter argwill take precedence over 
		' setPositionToMousePointer and the Popup will be displayed at a location relative to the client origin of the form.

		Dim location As Point = Me.PointToScreen(lbl.Location)

		' lbl.Location is in the form's client coordinates, and PointToScreen moves it to screen
		' coordinates. For example, a label at (20, 30) on a form whose client origin sits at
		' screen (100, 200) gives (120, 230).
		Me.ultraToolTipManager1.ShowToolTip(lbl, True, location)
	End Sub


	Private Sub lblShowToolTip4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip4.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "setPositionToMousePointer">Positions the tooltip to the current mouse pointer location.</param>
		' <param name = "positionCoordinates">The desired X and Y coordinates (graphics placement) of the Popup. (Note: The coordinates are placed relative to 
		' the screen coordinates of the display.)</param>
		' REMARKS:
		' Using  the setPositionToMousePointer argparameter set to true results in the Popup being displayed at the current location of the mouse pointer 
		' in OnMouseMove. If a positionCoordinates (System.Drawing.Point) is specified,  the positionCoordinatesparameter argwill take precedence over 
		' setPositionToMousePointer and the Popup will be displayed at a location relative to the upper left corner of the display, based on the screen 
		' coordinates of that display.

		' Note: To set up a specific display location for a tooltip similar to ultraDesktopAlert where you would want to always display at the bottom 
		' right corner of the display, you can specify the screen coordinates of the bottom right corner of the display.

		Dim location As Rectangle = Me.RectangleToScreen(lbl.Bounds)
		' Right and Bottom are one past the last pixel (X + Width, Y + Height). For example, label
		' bounds (10, 10, 100, 20) with the client origin at screen (200, 300) become (210, 310,
		' 100, 20), so the point is (310, 330).
		Dim point As Point = New Point(location.Right, location.Bottom)
		Me.ultraToolTipManager1.ShowToolTip(lbl, True, point)
	End Sub

	Private Sub lblShowToolTip5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip5.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "setPositionToMousePointer">Positions the tooltip to the current mouse pointer location.</param>
		' <param name = "positionCoordinates">The desired X and Y coordinates (graphics placement) of the Popup. (Note: The coordinates are placed relative to 
		' the screen coordinates of the display.)</param>
		' REMARKS:
		' Note: To set up a specific display location for a tooltip similar to ultraDesktopAlert where you would want to always display at the bottom 
		' right corner of the display, you can specify the display screen coordinates of the bottom right corner of the screen.

		' For instance, let's imagine the screen resolution is 1900 x 1200.  If want to always show the tooltip in the bottom right corner of the screen 
		' (independent of which display the form is on), you would want to always display the tooltip at the location bottom right corner of the display, 
		' namely: (1900, 1200).
		Dim location As Point = Point.Empty
		' Point.Empty is (0, 0) in screen coordinates.
		Me.ultraToolTipManager1.ShowToolTip(lbl, True, location)
	End Sub

	Private Sub lblShowToolTip6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip6.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "setPositionToMousePointer">Positions the tooltip to the current mouse pointer location.</param>
		' <param name = "positionCoordinates">The desired X and Y coordinates (graphics placement) of the Popup. (Note: The coordinates are placed relative to 
		' the screen coordinates of the display.)</param>
		' REMARKS:
		' Note: To set up a specific display location for a tooltip similar to ultraDesktopAlert where you would want to always display at the bottom 
		' right corner of the display, you can specify the screen coordinates of the bottom right corner of the display.

		Dim screenLocation As Rectangle = Screen.PrimaryScreen.Bounds
		' This always uses the primary display, even when the form sits on another monitor. On a
		' 1920 x 1080 primary screen the point is (1920, 1080), which lies just outside the last
		' visible pixel.
		Dim point As Point = New Point(screenLocation.Right, screenLocation.Bottom)
		Me.ultraToolTipManager1.ShowToolTip(lbl, True, point)
	End Sub
	Private Sub lblShowToolTip7_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip7.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)
		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "positionCoordinates">The desired X and Y coordinates (graphics placement) of the Popup. (Note: The coordinates are placed relative to 
		' the screen coordinates of the display.)</param>
		' REMARKS:
		' Note: To set up a specific display location for a tooltip similar to ultraDesktopAlert where you would want to always display at the top 
		' left corner of the display, you can specify the screen coordinates of the top left corner of the display containing the containing Form.

		Dim location As Rectangle = Me.Bounds
		' For a top-level form, Me.Bounds is the outer rectangle in screen coordinates, including
		' border and caption. Its Location is therefore the form's outer top-left corner.
		Dim point As Point = location.Location
		' This overload takes no setPositionToMousePointer argument, so only the component and the
		' point are passed.
		Me.ultraToolTipManager1.ShowToolTip(lbl, point)
	End Sub

	Private Sub lblShowToolTip8_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowToolTip8.MouseHover
		Dim lbl As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)

		' SUMMARY:
		' <param name = "component">The control that the Popup will be associated with.</param>
		' <param name = "positionCoordinates">The desired X and Y coordinates (graphics placement) of the Popup. (Note: The coordinates are placed relative to 
		' the screen coordinates of the display.)</param>
		' REMARKS:
		' Note: To set up a specific display location for a tooltip similar to ultraDesktopAlert where you would want to always display at the bottom 
		' right corner of the display, you can specify the screen coordinates of the bottom right corner of the display containing the containing Form.

		Dim location As Rectangle = Me.Bounds
		' This is the form's outer bottom-right corner in screen coordinates, one pixel past its
		' last row and column.
		Dim point As Point = New Point(location.Right, location.Bottom)
		Me.ultraToolTipManager1.ShowToolTip(lbl, point)
	End Sub
#End Region ' ShowToolTip Method Call Samples

#Region "SetUpToolTips"
	Private Sub SetUpToolTips()
		' Every label that raises ShowToolTip needs a line here, or its popup gets no title or
		' text from this form.
		SetUpToolTip(Me.lblShowToolTip1)
		SetUpToolTip(Me.lblShowToolTip2)
		SetUpToolTip(Me.lblShowToolTip3)
		SetUpToolTip(Me.lblShowToolTip4)
		SetUpToolTip(Me.lblShowToolTip5)
		SetUpToolTip(Me.lblShowToolTip6)
		SetUpToolTip(Me.lblShowToolTip7)
		SetUpToolTip(Me.lblShowToolTip8)
	End Sub

	Private Sub SetUpToolTip(ByVal label As Infragistics.Win.Misc.UltraLabel)

		Dim sb As StringBuilder = New StringBuilder
		' The info returned here is the one ShowToolTip displays for this label, so title and text
		' must be set on it.
		Dim toolTipInfo As UltraToolTipInfo = Me.ultraToolTipManager1.GetUltraToolTip(label)

		' The title comes from the label's text. The labels' text is applied in
		' InitializeComponent, which finishes before Load runs this.
		toolTipInfo.ToolTipTitle = label.Text

		sb.Length = 0
		' Labels are matched by reference against the form's fields. A new label needs its own
		' branch and its own pair of resource strings.
		If Object.Equals(label, lblShowToolTip1) Then
			sb.Append(My.Resources.Tooltip1Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip1Append2)
		ElseIf Object.Equals(label, lblShowToolTip2) Then
			sb.Append(My.Resources.Tooltip2Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip2Append2)
		ElseIf Object.Equals(label, lblShowToolTip3) Then
			sb.Append(My.Resources.Tooltip3Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip3Append2)
		ElseIf Object.Equals(label, lblShowToolTip4) Then
			sb.Append(My.Resources.Tooltip4Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip4Append2)
		ElseIf Object.Equals(label, lblShowToolTip5) Then
			sb.Append(My.Resources.Tooltip5Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip5Append2)
		ElseIf Object.Equals(label, lblShowToolTip6) Then
			sb.Append(My.Resources.Tooltip6Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip6Append2)
		ElseIf Object.Equals(label, lblShowToolTip7) Then
			sb.Append(My.Resources.Tooltip7Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip7Append2)
		ElseIf Object.Equals(label, lblShowToolTip8) Then
			sb.Append(My.Resources.Tooltip8Append1)
			sb.Append(System.Environment.NewLine)
			sb.Append(My.Resources.Tooltip8Append2)
		End If

		' Each popup's text is the first resource string and the second, separated by one line
		' break.
		toolTipInfo.ToolTipText = sb.ToString

	End Sub
#End Region 'SetUp ToolTips
End Class
