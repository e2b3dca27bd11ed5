' Lets the user restyle an UltraRadialMenu at run time and put it back as it was. On load the form
' localizes the tool captions and saves the menu's full state to an XML file beside the
' executable. It then fills the two combos and shows the menu centred over a panel. The element
' combo, or a click on a tool, puts a settings object into PropertyGrid1 for live editing, and the
' theme combo loads or clears an application-wide AppStyling library. Reset reloads the saved XML,
' so that save must happen in Load before the user changes anything.
Imports Infragistics.Win.AppStyling.Runtime
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.AppStyling.Editors

Public Class Form1
	''' <summary>
	''' A relative folder, so it is resolved against the current working directory when a theme is
	''' loaded; the theme handler joins it to the chosen .isl file name.
	''' </summary>
	Public ThemePath As String = "..\..\..\..\Data\StyleLibrary"

#Region "Actions taken when Form loads, resizes, and moves"
	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

		' This runs before the save below, so the XML snapshot already holds the localized
		' captions and Reset brings them back too.
		LocalizeToolsCaptions()
		SaveRadialManuInitialSettings()
		PopulateComboListOfElements()
		' The menu is shown last, after the combos are filled, so it is the final thing positioned
		' and expanded.
		ShowRadialMenu()
	End Sub

	''' <summary>
	''' ShowRadialMenu places the menu at a screen point, so the menu does not follow the form;
	''' re-showing it on Move and Resize keeps it centred over the panel.
	''' </summary>
	Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
		ShowRadialMenu()
	End Sub

	Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
		ShowRadialMenu()
	End Sub

#End Region

#Region "Actions taken when user interacts with sample's UI"

#Region "Reset button click"
	Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
		'RadialMenuTool appearances are stored in the UltraRadialMenu, so we need to reset them
		UltraRadialMenu1.ResetAppearances()

		'Reset object visual settings
		UltraRadialMenu1.ResetMenuSettings()
		UltraRadialMenu1.ResetScrollBarLook()
		UltraRadialMenu1.ResetToolSettings()
		'Reset Center Tool to null so that we can populate it with original settings
		UltraRadialMenu1.CenterTool = Nothing
		'Collapse the RadialMenu since properties above have been reset
		UltraRadialMenu1.ResetExpanded()
		'Read in original saved setting from XML file
		Dim sPath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml")
		' This reads the snapshot written by SaveRadialManuInitialSettings; both methods build the
		' same path and must stay in step.
		UltraRadialMenu1.LoadFromXml(sPath)
		'Reset PropertyGrid selection
		PropertyGrid1.ResetSelectedProperty()
		'Reset AppStyling settings
		Infragistics.Win.AppStyling.StyleManager.Reset()
		'Reset combos
		ultraComboSelectAnElement.SelectedIndex = 0
		' Index 0 is "RadialMenu" and "Default" in the order PopulateComboListOfElements adds
		' them, which matches the state just restored.
		ultraComboSelectATheme.SelectedIndex = 0
	End Sub
#End Region

#Region "Launch AppStylist Runtime"
	Private Sub btnLaunchAppStylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaunchAppStylist.Click
		AppStylistRuntime1.ShowRuntimeApplicationStylingEditor(Me, "AppStylist")
	End Sub
#End Region

#Region "Select an element to style."
	Private Sub ultraComboSelectAnElement_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboSelectAnElement.ValueChanged

		' The menu is expanded first so the edited parts are visible while the grid changes them.
		Me.UltraRadialMenu1.Expanded = True

		' An item must be selected, since SelectedItem is used directly. The text must match a
		' string added in PopulateComboListOfElements; any other text only keeps the menu expanded
		' and leaves the grid's object as it was.
		Dim selected As String = Me.ultraComboSelectAnElement.SelectedItem.ToString()
		Select Case selected
			Case "RadialMenu"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1
			Case "MenuSettings"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.MenuSettings
			Case "ToolSettings"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.ToolSettings
			Case "Appearance"
				' "Appearance" is the menu-level MenuSettings.Appearance, while "ToolAppearance"
				' below is the shared ToolSettings.Appearance.
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.MenuSettings.Appearance
			Case "CenterButtonAppearance"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.ToolSettings.CenterButtonAppearance
			Case "InnerRingAppearance"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.MenuSettings.InnerRingAppearance
			Case "OuterRingAppearance"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.MenuSettings.OuterRingAppearance
			Case "ToolAppearance"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.ToolSettings.Appearance
			Case "DrillDownButtonAppearance"
				Me.PropertyGrid1.SelectedObject = Me.UltraRadialMenu1.ToolSettings.DrillDownButtonAppearance
			Case Else
				Me.UltraRadialMenu1.Expanded = True
		End Select
	End Sub

#End Region

#Region "Select a theme to style."
	Private Sub ultraComboSelectATheme_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraComboSelectATheme.ValueChanged
		Dim selectedItem As Infragistics.Win.ValueListItem = Me.ultraComboSelectATheme.SelectedItem

		' "Default" clears all loaded styling; any other item is a file name, for example
		' "Metro.isl" becomes "..\..\..\..\Data\StyleLibrary\Metro.isl".
		If selectedItem.ToString = "Default" Then
			Infragistics.Win.AppStyling.StyleManager.Reset()
		Else
			Infragistics.Win.AppStyling.StyleManager.Load(System.IO.Path.Combine(ThemePath, selectedItem.ToString))
		End If
		' The menu is re-expanded so the new theme can be seen on it at once.
		Me.UltraRadialMenu1.Expanded = True
	End Sub
#End Region

#Region "Click on any tool"
	Private Sub UltraRadialMenu1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinRadialMenu.RadialMenuToolClickEventArgs) Handles UltraRadialMenu1.ToolClick
		' The args are cast to their base type to reach Tool; the grid then edits only the clicked
		' tool's own appearance, not the menu-wide ToolSettings.
		PropertyGrid1.SelectedObject = DirectCast(e, Infragistics.Win.UltraWinRadialMenu.RadialMenuToolEventArgs).Tool.ToolSettings.Appearance
	End Sub
#End Region

#End Region

#Region "Methods"

	''' <summary>
	''' Used by Form1_Load
	''' </summary>
	''' <remarks>
	''' This method gets the appropriate strings from resources file and 
	''' uses them to set text of tools and their subtools.
	''' </remarks>
	Public Sub LocalizeToolsCaptions()

		' Only direct children of CenterTool are visited, so CenterTool must not be Nothing here;
		' nested tools are reached by key. Children with any other key keep their designer text,
		' and the "Copy" parent and its "Copy" child share one resource string.
		For Each tool As Infragistics.Win.UltraWinRadialMenu.RadialMenuTool In Me.UltraRadialMenu1.CenterTool.Tools
			Select Case tool.Key
				Case "Color"
					tool.Text = My.Resources.ToolText_Color
					tool.Tools("Fill").Text = My.Resources.ToolText_Fill
					tool.Tools("Font").Text = My.Resources.ToolText_Font
					tool.Tools("Highlight").Text = My.Resources.ToolText_Highlight

				Case "Copy"
					tool.Text = My.Resources.ToolText_Copy
					tool.Tools("Cut").Text = My.Resources.ToolText_Cut
					tool.Tools("Copy").Text = My.Resources.ToolText_Copy
					tool.Tools("Paste").Text = My.Resources.ToolText_Paste

				Case "List"
					tool.Text = My.Resources.ToolText_List

				Case "Font Size"
					tool.Text = My.Resources.ToolText_FontSize
			End Select
		Next
	End Sub

	''' <summary>
	''' Used by Form1_Load
	''' </summary>
	''' <remarks>
	''' This method saves current RadialMenu settings (text, images, all properties - basically everything)
	''' to original XML file to the HDD. 
	''' </remarks>
	Public Sub SaveRadialManuInitialSettings()
		' The file is overwritten on every start, so Reset returns to the startup state and not to
		' an earlier reset.
		Dim sPath As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml")
		UltraRadialMenu1.SaveAsXml(sPath)
	End Sub

	''' <summary>
	''' Used by Form1_Load
	''' </summary>
	''' <remarks>
	''' This method places RadialMenu in the middle of the client area.
	''' </remarks>
	Public Sub ShowRadialMenu()
		' The Location is relative to the panel's container, and the sum below is treated as a
		' point in the form's client area.
		Dim p As Point = SplitContainer2.Panel1.Location
		With SplitContainer3.Panel1
			' Half of the panel's size gives its centre, and the top panel's height is added to
			' move below it; the / division gives a Double that is rounded back to Integer.
			p.Offset(.Width / 2, (.Height / 2) + SplitContainer1.Panel1.Height)
		End With
		' Half the menu size is subtracted so the menu's centre lands on that point. For example,
		' a 400x300 panel, a 50-high top panel and a 200x200 menu give (200,200) and then
		' (100,100).
		p.Offset((0 - (UltraRadialMenu1.MenuSettings.Size.Width / 2)), 0 - (UltraRadialMenu1.MenuSettings.Size.Height / 2))
		p = Me.PointToScreen(p)
		UltraRadialMenu1.Show(Me, p)
		UltraRadialMenu1.Expanded = True
	End Sub
#End Region

#Region "Populate Combo Lists with values"

	''' <summary>
	''' These strings must match the Select Case labels in the element handler. Each theme entry
	''' other than "Default" must name a file under ThemePath, and "Default" stays first because
	''' Reset selects index 0.
	''' </summary>
	Public Sub PopulateComboListOfElements()
		Me.ultraComboSelectAnElement.Items.Add("RadialMenu")
		Me.ultraComboSelectAnElement.Items.Add("MenuSettings")
		Me.ultraComboSelectAnElement.Items.Add("ToolSettings")
		Me.ultraComboSelectAnElement.Items.Add("Appearance")
		Me.ultraComboSelectAnElement.Items.Add("CenterButtonAppearance")
		Me.ultraComboSelectAnElement.Items.Add("InnerRingAppearance")
		Me.ultraComboSelectAnElement.Items.Add("OuterRingAppearance")
		Me.ultraComboSelectAnElement.Items.Add("ToolAppearance")
		Me.ultraComboSelectAnElement.Items.Add("DrillDownButtonAppearance")
		Me.ultraComboSelectAnElement.SelectedIndex = 0

		Me.ultraComboSelectATheme.Items.Add("Default")
		Me.ultraComboSelectATheme.Items.Add("IG.isl")
		Me.ultraComboSelectATheme.Items.Add("Metro.isl")
		Me.ultraComboSelectATheme.Items.Add("Chameleon.isl")
		Me.ultraComboSelectATheme.Items.Add("GrapeTomato.isl")
		Me.ultraComboSelectATheme.Items.Add("ModClay.isl")
		Me.ultraComboSelectATheme.Items.Add("Nautilus.isl")
		Me.ultraComboSelectATheme.Items.Add("Office2007Black.isl")
		Me.ultraComboSelectATheme.Items.Add("Office2007Blue.isl")
		Me.ultraComboSelectATheme.Items.Add("Office2007Silver.isl")
		Me.ultraComboSelectATheme.Items.Add("Office2010Black.isl")
		Me.ultraComboSelectATheme.Items.Add("Office2010Blue.isl")
		Me.ultraComboSelectATheme.Items.Add("Office2010Silver.isl")
		Me.ultraComboSelectATheme.Items.Add("Pear.isl")
		Me.ultraComboSelectATheme.Items.Add("RedPlanet.isl")
		Me.ultraComboSelectATheme.Items.Add("RubberBlack.isl")
		Me.ultraComboSelectATheme.Items.Add("Trendy.isl")
		Me.ultraComboSelectATheme.Items.Add("VS2008.isl")
		Me.ultraComboSelectATheme.Items.Add("VS2010.isl")
		Me.ultraComboSelectATheme.Items.Add("Windows7.isl")
		Me.ultraComboSelectATheme.Items.Add("Claymation.isl")
		Me.ultraComboSelectATheme.Items.Add("LucidDream.isl")
		Me.ultraComboSelectATheme.Items.Add("NoirModerne.isl")
		Me.ultraComboSelectATheme.Items.Add("Windows8-DarkGray-Blue.isl")
		Me.ultraComboSelectATheme.Items.Add("Windows8-DarkGray-Green.isl")
		Me.ultraComboSelectATheme.Items.Add("Windows8-DarkGray-Pink.isl")
		Me.ultraComboSelectATheme.Items.Add("Windows8-DarkGray-Yellow.isl")
		Me.ultraComboSelectATheme.SelectedIndex = 0

	End Sub

#End Region

End Class
