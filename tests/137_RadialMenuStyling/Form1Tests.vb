' Tests the radial menu styling form. After Show, the menu is open and expanded with localized
' tool captions. Two combos choose which part of the menu the property grid edits and which theme
' is loaded. Tool clicks, the reset button and the style editor button each change what the form
' shows. Most checks go through controls found by name and through the menu's CenterTool tree of
' tools.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinRadialMenu
Imports RadialMenuStyling
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Searches nested controls as well; Single throws unless exactly one control has the name.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_LocalizesTheToolsAndShowsTheExpandedMenuInTheGrid()
        Using form As New Form1()
            form.Show()
            Dim menu = form.UltraRadialMenu1
            Assert.Equal("Color", menu.CenterTool.Tools("Color").Text)
            Assert.Equal("Paste", menu.CenterTool.Tools("Copy").Tools("Paste").Text)
            Assert.True(menu.IsOpen)
            Assert.True(menu.Expanded)
            ' Nine element choices and 27 themes are expected, and the grid starts on the menu
            ' itself.
            Assert.Equal(9, Find(Of UltraComboEditor)(form, "ultraComboSelectAnElement").Items.Count)
            Assert.Equal(27, Find(Of UltraComboEditor)(form, "ultraComboSelectATheme").Items.Count)
            Assert.Same(menu, Find(Of PropertyGrid)(form, "PropertyGrid1").SelectedObject)
            ' Load must leave this settings file beside the executable.
            Assert.True(IO.File.Exists(IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "RadialMenuInitalSettings.xml")))
        End Using
    End Sub

    <Fact>
    Public Sub LocalizeToolsCaptions_PutsTheResourceTextsBack()
        Using form As New Form1()
            form.Show()
            ' A top-level caption and a nested caption are both overwritten, so the call below
            ' must restore both levels.
            form.UltraRadialMenu1.CenterTool.Tools("List").Text = "x"
            form.UltraRadialMenu1.CenterTool.Tools("Color").Tools("Highlight").Text = "y"
            form.LocalizeToolsCaptions()
            Assert.Equal("List", form.UltraRadialMenu1.CenterTool.Tools("List").Text)
            Assert.Equal("Highlight", form.UltraRadialMenu1.CenterTool.Tools("Color").Tools("Highlight").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ElementCombo_PutsTheChosenPartOfTheMenuInTheGrid()
        Using form As New Form1()
            form.Show()
            Dim combo = Find(Of UltraComboEditor)(form, "ultraComboSelectAnElement")
            Dim grid = Find(Of PropertyGrid)(form, "PropertyGrid1")
            Dim menu = form.UltraRadialMenu1
            ' Combo indexes map to parts of the menu: 1 is the menu settings, 4 the center button
            ' appearance, 5 and 6 the inner and outer ring appearances, and 8 the drill-down
            ' button appearance.
            combo.SelectedIndex = 1
            Assert.Same(menu.MenuSettings, grid.SelectedObject)
            combo.SelectedIndex = 4
            Assert.Same(menu.ToolSettings.CenterButtonAppearance, grid.SelectedObject)
            combo.SelectedIndex = 6
            Assert.Same(menu.MenuSettings.OuterRingAppearance, grid.SelectedObject)
            combo.SelectedIndex = 8
            Assert.Same(menu.ToolSettings.DrillDownButtonAppearance, grid.SelectedObject)
        End Using
    End Sub

    <Fact>
    Public Sub ColourSetInTheGrid_ShowsOnTheMenu()
        Using form As New Form1()
            form.Show()
            Find(Of UltraComboEditor)(form, "ultraComboSelectAnElement").SelectedIndex = 5
            Dim grid = Find(Of PropertyGrid)(form, "PropertyGrid1")
            Assert.Same(form.UltraRadialMenu1.MenuSettings.InnerRingAppearance, grid.SelectedObject)
            ' Same above showed the grid holds the menu's own appearance object, not a copy, so
            ' setting its colour changes the menu directly.
            DirectCast(grid.SelectedObject, Infragistics.Win.Appearance).BackColor = Color.Yellow
            ' RadialMenuForm is a non-public property; the control it returns is where the menu is
            ' painted, so that control is drawn to a bitmap and sampled.
            Dim menuControl = DirectCast(GetType(UltraRadialMenu).GetProperty("RadialMenuForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form.UltraRadialMenu1, Nothing), Control)
            Using picture As New Bitmap(menuControl.Width, menuControl.Height)
                menuControl.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                ' Inside the inner ring, in the empty wedge right of the top one.
                Assert.Equal(Color.Yellow.ToArgb(), picture.GetPixel(137, 85).ToArgb())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ThemeCombo_LoadsTheThemeAndKeepsTheMenuExpanded()
        Using form As New Form1()
            form.Show()
            ' The menu is collapsed first, so the theme change has a collapsed state to undo.
            form.UltraRadialMenu1.Expanded = False
            Find(Of UltraComboEditor)(form, "ultraComboSelectATheme").SelectedIndex = 2
            Assert.True(form.UltraRadialMenu1.Expanded)
        End Using
    End Sub

    <Fact>
    Public Sub ClickingATool_PutsItsAppearanceInTheGrid()
        Using form As New Form1()
            form.Show()
            Dim tool = form.UltraRadialMenu1.CenterTool.Tools("List")
            ' PerformToolClick raises the tool's click as a user's click would, and the grid must
            ' then show that tool's own appearance object.
            tool.PerformToolClick()
            Assert.Same(tool.ToolSettings.Appearance, Find(Of PropertyGrid)(form, "PropertyGrid1").SelectedObject)
        End Using
    End Sub

    <Fact>
    Public Sub Reset_BringsBackTheSavedMenuAndTheFirstChoices()
        Using form As New Form1()
            form.Show()
            Dim menu = form.UltraRadialMenu1
            ' The caption, the wedge count and both combos are changed first, so the reset must
            ' undo each of them. Afterwards the caption is back, the center tool has four tools,
            ' there are eight wedges, the first numeric gauge tool under Font Size has nine tick
            ' marks, and both combos are back at index 0.
            menu.CenterTool.Tools("Color").Text = "Changed"
            menu.MenuSettings.WedgeCount = 3
            Find(Of UltraComboEditor)(form, "ultraComboSelectAnElement").SelectedIndex = 3
            Find(Of UltraComboEditor)(form, "ultraComboSelectATheme").SelectedIndex = 5
            Find(Of UltraButton)(form, "btnReset").PerformClick()
            Assert.Equal("Color", menu.CenterTool.Tools("Color").Text)
            Assert.Equal(4, menu.CenterTool.Tools.Count)
            Assert.Equal(8, menu.MenuSettings.WedgeCount)
            Assert.Equal(9, DirectCast(menu.CenterTool.Tools("Font Size").Tools(0), RadialMenuNumericGaugeTool).Tickmarks.Count)
            Assert.Equal(0, Find(Of UltraComboEditor)(form, "ultraComboSelectAnElement").SelectedIndex)
            Assert.Equal(0, Find(Of UltraComboEditor)(form, "ultraComboSelectATheme").SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub LaunchAppStylist_OpensTheRuntimeStyleEditor()
        Using form As New Form1()
            form.Show()
            Dim seen As String = Nothing
            ' The style editor may keep PerformClick from returning until it closes. A Windows
            ' Forms timer ticks on the UI thread inside that message loop, so it can record the
            ' title of each other open form and close that form.
            Using closer As New Timer() With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                If open IsNot form Then
                                                    seen = open.Text
                                                    open.Close()
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                Find(Of UltraButton)(form, "btnLaunchAppStylist").PerformClick()
                closer.Stop()
            End Using
            ' seen holds the last title the timer recorded, and that editor is expected to be
            ' titled AppStylist.
            Assert.Equal("AppStylist", seen)
        End Using
    End Sub

End Class
