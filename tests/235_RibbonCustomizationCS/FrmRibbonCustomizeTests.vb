' Tests frmRibbonCustomize, which builds a ribbon and ties an UltraRibbonCustomizationProvider to
' check boxes on the form. xUnit makes a new instance for each test, so the constructor shows a
' fresh form and Dispose closes it, and the tests share no state. Part reads designer fields by
' reflection. The customization dialog is modal, so ShowDialog runs a timer that ticks inside the
' dialog's message loop. The timer acts on the dialog once it exists and closes it with OK, after
' which the call returns and the test asserts.
Imports System.Reflection
Imports Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinToolTip
Imports Ribbon_Customization_CS
Imports Xunit

Public Class FrmRibbonCustomizeTests
    Implements IDisposable

    ''' <summary>
    ''' Public is included with NonPublic because a designer field may be declared either way.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly form As New frmRibbonCustomize()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Part(Of T)(name As String) As T
        ' If takes the first field found, trying the name as given and then with a leading
        ' underscore. A name that matches neither leaves field Nothing, so GetValue fails.
        Dim field = If(GetType(frmRibbonCustomize).GetField(name, Instance), GetType(frmRibbonCustomize).GetField("_" & name, Instance))
        Return DirectCast(field.GetValue(form), T)
    End Function

    Private ReadOnly Property Manager As UltraToolbarsManager
        Get
            Return Part(Of UltraToolbarsManager)("ultraToolbarsManager1")
        End Get
    End Property

    Private ReadOnly Property Provider As UltraRibbonCustomizationProvider
        Get
            Return Part(Of UltraRibbonCustomizationProvider)("ultraRibbonCustomizationProvider1")
        End Get
    End Property

    ''' <summary>Shows the customization dialog as the ribbon does, and hands the dialog to the action once it is up (then closes it).</summary>
    Private Function ShowDialog(inspect As Action(Of RibbonCustomizationDialog), Optional type As RibbonCustomizationType = RibbonCustomizationType.Ribbon) As DialogResult
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of RibbonCustomizationDialog)().FirstOrDefault()
                                   If dialog IsNot Nothing Then
                                       ' The timer is stopped before inspect runs, so a slow
                                       ' action is not entered again on the next tick.
                                       timer.Stop()
                                       inspect(dialog)
                                       ' Setting DialogResult on a modal form closes it and lets
                                       ' ShowCustomizationDialog return that result.
                                       dialog.DialogResult = DialogResult.OK
                                   End If
                               End Sub
        timer.Start()
        Try
            Return Manager.Ribbon.RibbonCustomizationProvider.ShowCustomizationDialog(Manager, type)
        Finally
            ' This stop also covers the case where the dialog call returns without the timer
            ' having found a dialog.
            timer.Stop()
        End Try
    End Function

    <Fact>
    Public Sub Load_BuildsTheRibbon_AndSetsUpTheProviderAndTips()
        Dim ribbon = Manager.Ribbon
        Assert.True(ribbon.Visible)
        Assert.NotNull(ribbon.ApplicationMenuButtonImage)
        ' Both tab keys and quick access tools are compared in order.
        Assert.Equal({"Home", "ResizingDemo"}, ribbon.Tabs.Select(Function(t) t.Key).ToArray())
        Assert.Equal({"Save", "Open", "Undo", "Redo"}, ribbon.QuickAccessToolbar.Tools.Select(Function(t) t.Key).ToArray())
        Assert.Equal(3, ribbon.ApplicationMenu.ToolAreaLeft.Tools.Count)
        Assert.True(Manager.Tools("Cut").SharedProps.PopularCommand)
        Assert.Same(Provider, ribbon.RibbonCustomizationProvider)
        Assert.True(Provider.ShowApplicationMenuCommands)
        Assert.Equal(StockItemModificationOption.All, Provider.StockItemModificationOptions)
        Dim tips = Part(Of UltraToolTipManager)("ultraToolTipManager1")
        Assert.Equal("Adds a tab with a calendar to the customization dialog.", tips.GetUltraToolTip(Part(Of Control)("chkAddCustomTab")).ToolTipText)
    End Sub

    <Fact>
    Public Sub ProviderCheckBox_SetsAndClearsTheRibbonsProvider()
        Part(Of UltraCheckEditor)("chkSetRibbonCustomizationProvider").Checked = False
        ' Unchecking the box sets the ribbon's provider to Nothing; checking it again puts the
        ' same provider instance back.
        Assert.Null(Manager.Ribbon.RibbonCustomizationProvider)
        Part(Of UltraCheckEditor)("chkSetRibbonCustomizationProvider").Checked = True
        Assert.Same(Provider, Manager.Ribbon.RibbonCustomizationProvider)
    End Sub

    <Fact>
    Public Sub PermissionCheckBoxes_SetWhatTheDialogAllows()
        Part(Of UltraCheckEditor)("chkAllowRibbonCustomization").Checked = False
        Assert.False(Provider.AllowRibbonCustomization)
        Part(Of UltraCheckEditor)("chkAllowQATCustomization").Checked = False
        Assert.False(Provider.AllowQATCustomization)
        Part(Of UltraCheckEditor)("chkAppMenuCommands").Checked = False
        Assert.False(Provider.ShowApplicationMenuCommands)
        Part(Of UltraCheckEditor)("chkStockItemModification").Checked = False
        ' Unchecking gives None and checking again gives All.
        Assert.Equal(StockItemModificationOption.None, Provider.StockItemModificationOptions)
        Part(Of UltraCheckEditor)("chkStockItemModification").Checked = True
        Assert.Equal(StockItemModificationOption.All, Provider.StockItemModificationOptions)
    End Sub

    <Fact>
    Public Sub CustomizationDialog_GetsTheCustomCalendarTabOnce()
        ' Toggling the box hooks the dialog event again; the tab is still added only once.
        Part(Of UltraCheckEditor)("chkAddCustomTab").Checked = False
        Part(Of UltraCheckEditor)("chkAddCustomTab").Checked = True
        ' The results are captured inside the action because the dialog is closed by the time
        ' ShowDialog returns.
        Dim tabs As UltraTab() = Nothing
        Dim calendar As Control = Nothing
        Dim orientation As TabOrientation
        Assert.Equal(DialogResult.OK, ShowDialog(Sub(d)
                                                     tabs = d.TabControl.Tabs.ToArray()
                                                     calendar = tabs.Last().TabPage.Controls.Cast(Of Control)().FirstOrDefault()
                                                     orientation = d.TabControl.TabOrientation
                                                 End Sub))
        ' Two built-in tabs plus the custom one, which sits at index 2 and whose page holds an
        ' UltraMonthViewSingle.
        Assert.Equal(3, tabs.Length)
        Assert.Equal("Custom Tab", tabs(2).Text)
        Assert.IsType(Of UltraMonthViewSingle)(calendar)
        Assert.NotEqual(TabOrientation.LeftTop, orientation)
    End Sub

    <Fact>
    Public Sub TabOrientationCheckBox_PutsTheDialogsTabsOnTheLeft()
        ' The custom tab is turned off so the dialog shows only its two own tabs.
        Part(Of UltraCheckEditor)("chkAddCustomTab").Checked = False
        Part(Of UltraCheckEditor)("chkTabOrientation").Checked = True
        Dim dialogTabs As UltraTabControl = Nothing
        Dim page As Rectangle
        ShowDialog(Sub(d)
                       dialogTabs = d.TabControl
                       ' The page bounds are read while the dialog is still shown.
                       page = d.TabControl.SelectedTab.TabPage.Bounds
                   End Sub)
        Assert.Equal(TabOrientation.LeftTop, dialogTabs.TabOrientation)
        Assert.Equal(TextOrientation.HorizontalWithFlow, dialogTabs.TextOrientation)
        Assert.Equal(2, dialogTabs.Tabs.Count)
        ' The tabs run down the left: the page starts beside them, at the top.
        Assert.True(page.Left > 50 AndAlso page.Top < 5)
    End Sub

    <Fact>
    Public Sub RibbonCustomizationOff_LeavesOnlyTheQuickAccessToolbarPage()
        Part(Of UltraCheckEditor)("chkAddCustomTab").Checked = False
        Part(Of UltraCheckEditor)("chkAllowRibbonCustomization").Checked = False
        Dim shown As String() = Nothing
        ' Opened as the quick access toolbar type with ribbon customization off, only the
        ' quickAccessToolbar tab stays visible.
        Assert.Equal(DialogResult.OK, ShowDialog(Sub(d) shown = d.TabControl.Tabs.Where(Function(t) t.Visible).Select(Function(t) t.Key).ToArray(), RibbonCustomizationType.QuickAccessToolbar))
        Assert.Equal({"quickAccessToolbar"}, shown)
    End Sub

    ''' <summary>The controls under the control, all levels.</summary>
    Private Shared Function All(root As Control) As Control()
        ' The recursion lists each child followed by all of its descendants, parents before
        ' children.
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c))).ToArray()
    End Function

    ''' <summary>The items the strips under the control show.</summary>
    Private Shared Function ShownItems(root As Control) As ToolStripItem()
        Return All(root).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)()).ToArray()
    End Function

    <Fact>
    Public Sub CustomizeTheRibbon_FromItsMenu_HidesATab_AndAddsATool()
        Dim ribbonArea = Part(Of Control)("_frmRibbonCustomize_Toolbars_Dock_Area_Top")
        ' The strip holding the Home tab's caption is the tab strip, and its context menu carries
        ' the Customize the Ribbon item.
        Dim tabs = ShownItems(ribbonArea).First(Function(i) i.Text = Manager.Ribbon.Tabs("Home").Caption).Owner
        ' The menu is shown, as a right click would show it, before its item is clicked.
        tabs.ContextMenuStrip.Show(tabs, New Drawing.Point(5, 5))
        Dim customize = tabs.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Customize the Ribbon...")
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of RibbonCustomizationDialog)().FirstOrDefault()
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   Dim control = All(dialog).OfType(Of RibbonCustomizationControl)().Single()
                                   Dim tree = All(control).OfType(Of TreeView)().Single()
                                   ' The dialog's own controls are driven: unchecking the
                                   ' ResizingDemo node hides that tab, the Font group is made the
                                   ' target, and Cut is added to it with Add.
                                   tree.Nodes("ResizingDemo").Checked = False
                                   tree.SelectedNode = tree.Nodes("Home").Nodes("Font")
                                   All(control).OfType(Of ListBox)().Single().SelectedItem = Manager.Tools("Cut").SharedProps.Caption
                                   All(control).OfType(Of Button)().First(Function(b) b.Text = "Add >>").PerformClick()
                                   dialog.DialogResult = DialogResult.OK
                               End Sub
        timer.Start()
        ' PerformClick opens the modal dialog and only returns after the timer closes it. The
        ' DoEvents that follows lets the ribbon rebuild before the asserts.
        customize.PerformClick()
        timer.Dispose()
        Application.DoEvents()
        Assert.DoesNotContain(ShownItems(ribbonArea), Function(i) i.Text = Manager.Ribbon.Tabs("ResizingDemo").Caption)
        ' Cut is appended after the group's three existing tools.
        Assert.Equal({"Bold", "Italic", "Underline", "Cut"}, Manager.Ribbon.Tabs("Home").Groups("Font").Tools.Select(Function(t) t.Key).ToArray())
    End Sub

    <Fact>
    Public Sub RibbonCustomizationOff_TakesCustomizeTheRibbonOffTheQuickAccessToolbarsMenu()
        Part(Of UltraCheckEditor)("chkAllowRibbonCustomization").Checked = False
        ' The drop-down is found as the single shown item whose text is that one character.
        Dim menu = DirectCast(ShownItems(Part(Of Control)("_frmRibbonCustomize_Toolbars_Dock_Area_Top")).Single(Function(i) i.Text = ChrW(&H25BE)), ToolStripDropDownButton)
        ' The drop-down is opened so its items are read as the menu offers them, then closed again
        ' before the asserts.
        menu.ShowDropDown()
        Dim offered = menu.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray()
        menu.HideDropDown()
        Assert.Contains("Customize Quick Access Toolbar...", offered)
        Assert.DoesNotContain("Customize the Ribbon...", offered)
    End Sub

End Class
