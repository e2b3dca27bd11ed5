' Drives Form1 through its real message loop to check how the sample builds its Infragistics
' ribbon, and how each option control on the form changes the toolbars manager. Every test opens
' the form with Shown, acts on one control and closes the form in a Finally block, so a failing
' assertion still tears the window down. Where an effect is only visible on screen, ShownItem
' walks the dock area's controls to the ToolStrip items the ribbon is drawn with.
' Application.DoEvents or RaiseIdle lets pending layout and repaint happen before the assertions.
' Tests that change the shared Office2010ColorTable scheme put the earlier value back afterwards.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Office2010_Style_RibbonVB
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Show creates the handle and runs Load, and DoEvents then drains the queued messages so the
    ''' ribbon is laid out before a test reads it. The caller owns the returned form and must Close
    ''' it.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>The item showing the text on the ribbon's strips (its tabs, groups and quick access toolbar), Nothing if none.</summary>
    Private Shared Function ShownItem(root As Control, text As String) As ToolStripItem
        ' The search is depth first in control order. A ToolStrip child is checked only for its
        ' own top-level Items and is not descended into, so drop-down items are never found. Any
        ' other child is searched recursively. The first match ends the walk, so if two items
        ' share a text the earliest strip wins.
        For Each child As Control In root.Controls
            Dim strip = TryCast(child, ToolStrip)
            Dim item = If(strip IsNot Nothing, strip.Items.Cast(Of ToolStripItem)().FirstOrDefault(Function(i) i.Text = text), ShownItem(child, text))
            If item IsNot Nothing Then Return item
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_BuildsTheRibbonMenusAndQuickAccessToolbar()
        Dim form = Shown()
        Try
            Dim ribbon = form.UltraToolbarsManager1.Ribbon
            ' Tab keys must come in exactly this order, and ContextualTab must be the tab bound to
            ' the ribbon's first contextual tab group.
            Assert.Equal({"Home", "ResizingDemo", "ContextualTab"}, ribbon.Tabs.Select(Function(t) t.Key).ToArray())
            Assert.Same(ribbon.ContextualTabGroups(0), ribbon.Tabs("ContextualTab").ContextualTabGroup)
            Assert.Equal("ClipboardDialogLauncher", ribbon.Tabs("Home").Groups(0).DialogBoxLauncherKey)
            ' "save" and "listViewTool" name the tools Save and ListViewTool.
            Assert.Equal("Save", ribbon.Tabs("ResizingDemo").Groups(0).Tools(2).Key)
            ' These counts are exact: seven navigation menu tools, one footer tool first keyed
            ' Exit, four quick access tools and sixteen entries in the FontSize combo's value
            ' list. Adding or removing any of them in the form's setup fails this test.
            Assert.Equal(7, ribbon.ApplicationMenu2010.NavigationMenu.Tools.Count)
            Assert.Equal("Exit", ribbon.ApplicationMenu.FooterToolbar.Tools(0).Key)
            Assert.Equal(QuickAccessToolbarLocation.AboveRibbon, ribbon.QuickAccessToolbar.Location)
            Assert.Equal(4, ribbon.QuickAccessToolbar.Tools.Count)
            Assert.Equal(16, DirectCast(form.UltraToolbarsManager1.Tools("FontSize"), ComboBoxTool).ValueList.ValueListItems.Count)
            ' The style combo starts on Office2010 and the file menu style starts on
            ' ApplicationMenu2010; the combo tests below switch away from these starting values.
            Assert.Equal(ToolbarStyle.Office2010, form.cmbStyle.Value)
            Assert.Equal(FileMenuStyle.ApplicationMenu2010, ribbon.FileMenuStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StyleCombo_SetsTheStyle_AndAnOlderStyleGetsTheApplicationButtonImage()
        Dim form = Shown()
        Try
            Dim manager = form.UltraToolbarsManager1
            ' Setting Value makes the form update the manager synchronously, so the very next line
            ' already sees the change. With the older Office2003 style, Office2007UICompatibility
            ' is off and the ribbon gets an application menu button image with no caption.
            form.cmbStyle.Value = ToolbarStyle.Office2003
            Assert.Equal(ToolbarStyle.Office2003, manager.Style)
            Assert.False(manager.Office2007UICompatibility)
            Assert.NotNull(manager.Ribbon.ApplicationMenuButtonImage)
            Assert.Null(manager.Ribbon.FileMenuButtonCaption)

            ' Going on to Office2007 clears that image again, so the image exists only while an
            ' older style is picked.
            form.cmbStyle.Value = ToolbarStyle.Office2007
            Assert.Equal(ToolbarStyle.Office2007, manager.Style)
            Assert.Null(manager.Ribbon.ApplicationMenuButtonImage)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FileMenuCombo_SetsTheRibbonsFileMenuStyle()
        Dim form = Shown()
        Try
            form.cmbFileMenu.Value = FileMenuStyle.ApplicationMenu
            Assert.Equal(FileMenuStyle.ApplicationMenu, form.UltraToolbarsManager1.Ribbon.FileMenuStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColorSchemeCombo_SetsTheSharedColorScheme()
        Dim form = Shown()
        ' The colour scheme is a shared static setting, not a per-form one. It is captured here
        ' and restored in Finally so that tests run later in the same process do not see Black.
        Dim before = Office2010ColorTable.ColorScheme
        Try
            form.cboColorScheme.Value = Office2010ColorScheme.Black
            Assert.Equal(Office2010ColorScheme.Black, Office2010ColorTable.ColorScheme)
        Finally
            form.Close()
            Office2010ColorTable.ColorScheme = before
        End Try
    End Sub

    <Fact>
    Public Sub QatPositionCombo_MovesTheQuickAccessToolbar()
        Dim form = Shown()
        Try
            ' The load test shows AboveRibbon as the starting location; the combo must move the
            ' toolbar below the ribbon at once.
            form.cboQatPosition.Value = QuickAccessToolbarLocation.BelowRibbon
            Assert.Equal(QuickAccessToolbarLocation.BelowRibbon, form.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Location)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MinimizeCheckBox_MinimizesAndRestoresTheRibbon()
        Dim form = Shown()
        Try
            ' A click on the ribbon's Bold button (the tool has no caption: its key shows) presses it.
            Dim bold = "Bold"
            ' The click goes through the ToolStripItem on screen rather than the tool, so both the
            ' tool's Checked state and the drawn button's Checked state are asserted.
            ShownItem(form._Form1_Toolbars_Dock_Area_Top, bold).PerformClick()
            Application.DoEvents()
            Assert.True(DirectCast(form.UltraToolbarsManager1.Tools("Bold"), StateButtonTool).Checked)
            Assert.True(DirectCast(ShownItem(form._Form1_Toolbars_Dock_Area_Top, bold), ToolStripButton).Checked)
            ' Minimizing collapses the tab content, so the Bold button leaves every strip under
            ' the top dock area and ShownItem returns Nothing; unchecking the box brings it back.
            form.chkMinimizeRibbon.Checked = True
            ' DoEvents lets the ribbon rebuild its strips before ShownItem searches them.
            Application.DoEvents()
            Assert.True(form.UltraToolbarsManager1.Ribbon.IsMinimized)
            Assert.Null(ShownItem(form._Form1_Toolbars_Dock_Area_Top, bold))
            form.chkMinimizeRibbon.Checked = False
            Application.DoEvents()
            Assert.False(form.UltraToolbarsManager1.Ribbon.IsMinimized)
            Assert.NotNull(ShownItem(form._Form1_Toolbars_Dock_Area_Top, bold))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FileButtonAppearanceCombo_PutsThePickedAppearanceInTheGrid()
        Dim form = Shown()
        Try
            Dim ribbon = form.UltraToolbarsManager1.Ribbon
            ' On load the grid already shows the combo's first choice, the plain file menu button
            ' appearance. Index 2 picks the hot-track appearance together with its description.
            ' Index -1, meaning no selection, empties the grid and shows the prompt text.
            Assert.Same(ribbon.FileMenuButtonAppearance, form.pgFileMenuBtnApp.SelectedObject)
            form.cmbFileBtnApp.SelectedIndex = 2
            Assert.Same(ribbon.FileMenuButtonHotTrackAppearance, form.pgFileMenuBtnApp.SelectedObject)
            Assert.Equal("The appearance of the file menu button under the mouse.", form.lblFileBtnAppDesc.Text)
            form.cmbFileBtnApp.SelectedIndex = -1
            Assert.Null(form.pgFileMenuBtnApp.SelectedObject)
            Assert.Equal("Pick an appearance to edit it.", form.lblFileBtnAppDesc.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AppMenu2010AppearanceCombo_PutsThePickedAppearanceInTheGrid()
        Dim form = Shown()
        Try
            Dim menu = form.UltraToolbarsManager1.Ribbon.ApplicationMenu2010
            ' Index 0 maps to the header appearance, 1 to the navigation menu's settings
            ' appearance and 2 to the content area's settings appearance. Assert.Same proves the
            ' grid edits the very object the menu holds.
            Assert.Same(menu.HeaderAppearance, form.pgAppMenu2010App.SelectedObject)
            form.cmbAppMenu2010App.SelectedIndex = 1
            Assert.Same(menu.NavigationMenu.Settings.Appearance, form.pgAppMenu2010App.SelectedObject)
            form.cmbAppMenu2010App.SelectedIndex = 2
            Assert.Same(menu.ContentArea.Settings.Appearance, form.pgAppMenu2010App.SelectedObject)
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>The ribbon's File button drops its menu down, the calendar (the content the handler picks) shown beside it.</summary>
    <Fact>
    Public Sub DisplayButton_ShowsTheMenuWithTheCalendarContent()
        Dim form = Shown()
        Try
            ' The pointer is on the button it clicks, not where an earlier test left it: over the menu it would pick another item.
            Cursor.Position = form.btnDisplayAppMenu2010.PointToScreen(New Point(form.btnDisplayAppMenu2010.Width \ 2, form.btnDisplayAppMenu2010.Height \ 2))
            form.btnDisplayAppMenu2010.PerformClick()
            Application.DoEvents()
            ' The click opens the 2010 application menu with PopupContainerControlTool as the
            ' active content. The File drop-down then holds an item captioned like that tool,
            ' whose own drop-down hosts the calendar as its first item.
            Dim content = form.UltraToolbarsManager1.Tools("PopupContainerControlTool")
            Assert.Same(content, form.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.ActiveContentTool)
            Dim button = DirectCast(ShownItem(form, "File"), ToolStripDropDownButton)
            Assert.True(button.DropDown.Visible)
            ' Single fails if no menu item, or more than one, carries the content tool's caption.
            Dim item = DirectCast(button.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = content.SharedProps.Caption), ToolStripMenuItem)
            Assert.True(item.DropDown.Visible)
            Assert.IsType(Of Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti)(DirectCast(item.DropDownItems(0), ToolStripControlHost).Control)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColorScheme_AndFileButtonAppearance_ShowOnTheRibbon()
        Dim form = Shown()
        Dim scheme = Office2010ColorTable.ColorScheme
        Try
            ' The ribbon is drawn by a child control whose type is found by its name, RibbonView.
            ' Single requires exactly one such child of the top dock area.
            Dim view = form._Form1_Toolbars_Dock_Area_Top.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "RibbonView")
            form.cboColorScheme.Value = Office2010ColorScheme.Silver
            ' (The ribbon takes changes up while the application is idle.)
            Application.RaiseIdle(EventArgs.Empty)
            ' Comparing ToArgb values ignores whether a Color is named. Only the channel values
            ' the test expects for the Silver scheme are matched.
            Assert.Equal(Color.FromArgb(233, 237, 241).ToArgb(), view.BackColor.ToArgb())
            ' The appearance the grid shows, changed there, shows on the file menu button.
            DirectCast(form.pgFileMenuBtnApp.SelectedObject, AppearanceBase).BackColor = Color.Red
            Application.RaiseIdle(EventArgs.Empty)
            Assert.Equal(Color.Red, ShownItem(view, "File").BackColor)
        Finally
            form.Close()
            ' The shared scheme is restored after the form closes so the Silver choice does not
            ' carry into other tests.
            Office2010ColorTable.ColorScheme = scheme
        End Try
    End Sub

End Class
