' Builds a ribbon demo form and lets check boxes control how the ribbon customization dialog
' behaves. Every tool is created once in the toolbars manager's Tools collection and then placed
' by key onto ribbon groups, the Quick Access Toolbar and the application menu. So the
' tool-creation step must finish before any of those placements run. The check boxes copy their
' state onto the customization provider as they change. A handler that runs before the dialog
' appears may add an extra tab holding a month view, and may move the dialog's tabs to the left
' side.
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
Imports System.Reflection
Imports Infragistics.Win.UltraWinTabControl
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolTip


Public Partial Class frmRibbonCustomize

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runs first in the Load handler. CreateTools must come before the two tab builders because
    ''' they, and the later Quick Access Toolbar and application menu setup, only add instances of
    ''' tools already registered under these keys.
    ''' </summary>
    Private Sub InitializeRibbon()
        Me.ultraToolbarsManager1.Ribbon.Visible = True
        Me.ultraToolbarsManager1.Office2007UICompatibility = False
        ' GetImage reads an embedded resource, so a missing "IGLogo16.PNG" makes loading the form
        ' fail here.
        Me.ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = Me.GetImage("IGLogo16.PNG")
        Me.CreateTools()
        Me.CreateHomeTab()
        Me.CreateResizingDemoTab()
    End Sub

    Private Sub InitializeQuickAccessToolbar()
        ' The Tools list sets what the toolbar shows at start. ContextMenuTools lists the tools
        ' offered for adding from the toolbar's own menu, which is why "New" appears only in the
        ' second list.
        Dim quickAccessToolbar As QuickAccessToolbar = Me.ultraToolbarsManager1.Ribbon.QuickAccessToolbar

        quickAccessToolbar.Tools.AddTool("Save")
        quickAccessToolbar.Tools.AddTool("Open")
        quickAccessToolbar.Tools.AddTool("Undo")
        quickAccessToolbar.Tools.AddTool("Redo")

        quickAccessToolbar.ContextMenuTools.AddTool("New")
        quickAccessToolbar.ContextMenuTools.AddTool("Open")
        quickAccessToolbar.ContextMenuTools.AddTool("Save")
        quickAccessToolbar.ContextMenuTools.AddTool("Undo")
        quickAccessToolbar.ContextMenuTools.AddTool("Redo")
    End Sub

    Private Sub InitializeApplicationMenu()
        ' Only the left tool area is filled. New, Open and Save are ButtonTools with large images,
        ' so they show with a picture in the menu.
        Dim applicationMenu As ApplicationMenu = Me.ultraToolbarsManager1.Ribbon.ApplicationMenu
        applicationMenu.ToolAreaLeft.Tools.AddTool("New")
        applicationMenu.ToolAreaLeft.Tools.AddTool("Open")
        applicationMenu.ToolAreaLeft.Tools.AddTool("Save")
    End Sub

    ''' <summary>
    ''' Registers each tool under a key, sets its caption from the resource manager and picks an
    ''' image by index. The images come from imageListSmall (indexes 0 to 11) and imageListLarge
    ''' (indexes 0 to 3), so reordering either list changes which picture each tool gets. Cut, Copy
    ''' and Paste are marked PopularCommand, which the customization dialog can use to list them
    ''' among the common commands.
    ''' </summary>
    Private Sub CreateTools()
        Dim cutTool As New StateButtonTool("Cut")
        ultraToolbarsManager1.Tools.Add(cutTool)
        cutTool.SharedProps.Caption = rm.GetString("Cut")
        cutTool.SharedProps.PopularCommand = True
        cutTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(0)

        Dim copyTool As New StateButtonTool("Copy")
        ultraToolbarsManager1.Tools.Add(copyTool)
        copyTool.SharedProps.Caption = rm.GetString("Copy")
        copyTool.SharedProps.PopularCommand = True
        copyTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(1)

        Dim pasteTool As New StateButtonTool("Paste")
        ultraToolbarsManager1.Tools.Add(pasteTool)
        pasteTool.SharedProps.Caption = rm.GetString("Paste")
        pasteTool.SharedProps.PopularCommand = True
        ' Paste alone among the clipboard tools gets a large image, matching its Large size in the
        ' Clipboard group of the Home tab.
        pasteTool.SharedProps.AppearancesLarge.Appearance.Image = imageListLarge.Images(0)
        pasteTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(2)

        ' Font group
        Dim boldTool As New ButtonTool("Bold")
        ultraToolbarsManager1.Tools.Add(boldTool)
        boldTool.SharedProps.Caption = rm.GetString("Bold")
        boldTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(5)

        Dim italicTool As New ButtonTool("Italic")
        ultraToolbarsManager1.Tools.Add(italicTool)
        italicTool.SharedProps.Caption = rm.GetString("Italic")
        italicTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(6)

        Dim underlineTool As New ButtonTool("Underline")
        ultraToolbarsManager1.Tools.Add(underlineTool)
        underlineTool.SharedProps.Caption = rm.GetString("Underline")
        underlineTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(7)

        Dim undoTool As New ButtonTool("Undo")
        ultraToolbarsManager1.Tools.Add(undoTool)
        undoTool.SharedProps.Caption = rm.GetString("Undo")
        undoTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(3)

        Dim redoTool As New ButtonTool("Redo")
        ultraToolbarsManager1.Tools.Add(redoTool)
        redoTool.SharedProps.Caption = rm.GetString("Redo")
        redoTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(4)

        Dim newTool As New ButtonTool("New")
        ultraToolbarsManager1.Tools.Add(newTool)
        newTool.SharedProps.Caption = rm.GetString("New")
        ' New, Open and Save use the same large-list image for both small and large appearances,
        ' so they show the same picture at either ribbon size.
        newTool.SharedProps.AppearancesSmall.Appearance.Image = imageListLarge.Images(1)
        newTool.SharedProps.AppearancesLarge.Appearance.Image = imageListLarge.Images(1)

        Dim openTool As New ButtonTool("Open")
        ultraToolbarsManager1.Tools.Add(openTool)
        openTool.SharedProps.Caption = rm.GetString("Open")
        openTool.SharedProps.AppearancesSmall.Appearance.Image = imageListLarge.Images(2)
        openTool.SharedProps.AppearancesLarge.Appearance.Image = imageListLarge.Images(2)

        Dim saveTool As New ButtonTool("Save")
        ultraToolbarsManager1.Tools.Add(saveTool)
        saveTool.SharedProps.Caption = rm.GetString("Save")
        saveTool.SharedProps.AppearancesSmall.Appearance.Image = imageListLarge.Images(3)
        saveTool.SharedProps.AppearancesLarge.Appearance.Image = imageListLarge.Images(3)

        ' LeftAlign
        Dim leftAlignTool As New StateButtonTool("LeftAlign")
        leftAlignTool.SharedProps.Caption = rm.GetString("LeftAlign")
        ultraToolbarsManager1.Tools.Add(leftAlignTool)
        leftAlignTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(8)

        ' CenterAlign
        Dim centerAlignTool As New StateButtonTool("CenterAlign")
        centerAlignTool.SharedProps.Caption = rm.GetString("CenterAlign")
        ultraToolbarsManager1.Tools.Add(centerAlignTool)
        centerAlignTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(9)

        ' RightAlign
        Dim rightAlignTool As New StateButtonTool("RightAlign")
        rightAlignTool.SharedProps.Caption = rm.GetString("RightAlign")
        ultraToolbarsManager1.Tools.Add(rightAlignTool)
        rightAlignTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(10)

        ' JustifyAlign
        Dim justifyAlignTool As New StateButtonTool("Justify")
        ' The key is "Justify" while the caption resource is "JustifyAlign", so any code placing
        ' this tool must use "Justify".
        justifyAlignTool.SharedProps.Caption = rm.GetString("JustifyAlign")
        ultraToolbarsManager1.Tools.Add(justifyAlignTool)
        justifyAlignTool.SharedProps.AppearancesSmall.Appearance.Image = imageListSmall.Images(11)

    End Sub

    Private Sub CreateHomeTab()
        ' The tab key "Home" is fixed, while its caption comes from resources. The Tabs("Home")
        ' lookups below find this same tab by that key.
        Dim homeTab As New RibbonTab("Home", rm.GetString("Home"))
        ultraToolbarsManager1.Ribbon.Tabs.Add(homeTab)

        Dim clipBoardGroup As New RibbonGroup("Clipboard", rm.GetString("Clipboard"))
        ultraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(clipBoardGroup)
        clipBoardGroup.Tools.AddTool("Cut")
        clipBoardGroup.Tools.AddTool("Copy")
        ' AddTool returns the new instance, so InstanceProps affects only this Paste on this
        ' group. The Paste placed in the horizontal group keeps its own settings.
        clipBoardGroup.Tools.AddTool("Paste").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large

        Dim fontGroup As New RibbonGroup("Font", rm.GetString("Font"))
        ultraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(fontGroup)
        fontGroup.Tools.AddTool("Bold")
        fontGroup.Tools.AddTool("Italic")
        fontGroup.Tools.AddTool("Underline")

    End Sub

    ''' <summary>
    ''' Shows the same tools again under different layouts, so the ribbon can shrink them when the
    ''' window narrows. The large group prefers big buttons, and the horizontal group prefers icons
    ''' only.
    ''' </summary>
    Private Sub CreateResizingDemoTab()
        Dim resizingDemoTab As New RibbonTab("ResizingDemo", rm.GetString("ResizingDemo"))

        ultraToolbarsManager1.Ribbon.Tabs.Add(resizingDemoTab)
        Dim largeToolsGroup As New RibbonGroup("LargeTools", rm.GetString("LargeTools"))
        ultraToolbarsManager1.Ribbon.Tabs("ResizingDemo").Groups.Add(largeToolsGroup)
        Dim newTool As ToolBase = largeToolsGroup.Tools.AddTool("New")
        Dim openTool As ToolBase = largeToolsGroup.Tools.AddTool("Open")
        Dim saveTool As ToolBase = largeToolsGroup.Tools.AddTool("save")
        ' Large size only applies when a large image is set. These three get their large images
        ' in CreateTools.
        newTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large

        openTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large
        saveTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large
        ' The group key is "HorzGroup", but its caption is read from the resource named
        ' "Horizontal".
        Dim horzGroup As New RibbonGroup("HorzGroup", rm.GetString("Horizontal"))
        ultraToolbarsManager1.Ribbon.Tabs("ResizingDemo").Groups.Add(horzGroup)
        horzGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal
        horzGroup.PreferredToolSize = RibbonToolSize.ImageOnly
        ' Tools whose ButtonGroup strings are equal are drawn as one button cluster. Using the
        ' localized "Font" and "Clipboard" captions gives two clusters, three tools in each.
        horzGroup.Tools.AddTool("Bold").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Italic").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Underline").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Cut").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
        horzGroup.Tools.AddTool("Copy").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
        horzGroup.Tools.AddTool("Paste").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
    End Sub

    ''' <summary>
    ''' Adds one tab holding a month-view calendar to the customization dialog. The count check
    ''' skips everything when the dialog already has three or more tabs. With exactly two tabs, the
    ''' added tab lands at index 2, which the last line relies on.
    ''' </summary>
    Private Sub CreateCustomTabs(ByVal tabControl1 As UltraTabControl)
        If (tabControl1.Tabs.Count > 2) Then
            Exit Sub
        End If

        tabControl1.Tabs.Add("customTab1", rm.GetString("CustomTab"))
        tabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007

        Dim viewerMonthView As New UltraMonthViewSingle
        viewerMonthView.Size = New System.Drawing.Size(500, 300)
        viewerMonthView.Location = New System.Drawing.Point(90, 150)
        ' Dock Fill makes the calendar fill the tab page, so the Size and Location set above have
        ' no visible effect.
        viewerMonthView.Dock = System.Windows.Forms.DockStyle.Fill

        tabControl1.Tabs(2).TabPage.Controls.Add(viewerMonthView)
    End Sub

    ''' <summary>
    ''' The overload that takes a Type finds the resource under that type's namespace plus the given
    ''' name. When no such resource exists, the stream is Nothing and Image.FromStream fails.
    ''' </summary>
    Private Function GetImage(ByVal resourceName As String) As Image
        Dim asm As Assembly = GetType(frmRibbonCustomize).Module.Assembly
        Return System.Drawing.Image.FromStream(asm.GetManifestResourceStream(GetType(frmRibbonCustomize), resourceName))
    End Function
    ''' <summary>
    ''' The project's resource manager, used for every caption and tooltip. GetString returns
    ''' Nothing for a missing key, which would leave that caption or tooltip empty.
    ''' </summary>
    Dim rm As ResourceManager = My.Resources.ResourceManager

    ''' <summary>
    ''' A single field reused for each check box's tooltip lookup; it holds only the last one
    ''' fetched.
    ''' </summary>
    Dim tooltipInfo As UltraToolTipInfo
    ''' <summary>
    ''' Builds the ribbon first, then the Quick Access Toolbar and application menu, because those
    ''' only reference tools that CreateTools has registered.
    ''' </summary>
    Private Sub frmRibbonCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.InitializeRibbon()
        Me.InitializeQuickAccessToolbar()
        Me.InitializeApplicationMenu()

        ' The dialog handler reads the custom-tab and tab-orientation boxes each time the dialog
        ' opens.
        AddHandler ultraRibbonCustomizationProvider1.BeforeCustomizationDialogDisplayed, AddressOf ultraRibbonCustomizationProvider1_BeforeCustomizationDialogDisplayed

        ' Each of the other assignments fires its CheckedChanged handler, which pushes the setting
        ' onto the provider. The tab-orientation box is left unchecked, so that option starts off.
        chkSetRibbonCustomizationProvider.Checked = True
        ' A CheckedChanged event fires only when the value actually changes. So these assignments
        ' push settings to the provider only if the boxes start out unchecked in the designer.
        chkAddCustomTab.Checked = True
        chkAppMenuCommands.Checked = True
        chkAllowRibbonCustomization.Checked = True
        chkAllowQATCustomization.Checked = True
        chkStockItemModification.Checked = True

        tooltipInfo = ultraToolTipManager1.GetUltraToolTip(chkAddCustomTab)
        tooltipInfo.ToolTipText = rm.GetString("tooltipCustomTab")


        tooltipInfo = ultraToolTipManager1.GetUltraToolTip(chkSetRibbonCustomizationProvider)
        tooltipInfo.ToolTipText = rm.GetString("tooltipSetRibbonCustomizationProvider")


        tooltipInfo = ultraToolTipManager1.GetUltraToolTip(chkStockItemModification)
        tooltipInfo.ToolTipText = rm.GetString("tooltipStockItemModification")

    End Sub

    ''' <summary>
    ''' Clearing the provider removes customization from the ribbon entirely. Checking the box again
    ''' reattaches the same provider with the options it already holds.
    ''' </summary>
    Private Sub chkSetRibbonCustomizationProvider_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSetRibbonCustomizationProvider.CheckedChanged
        If chkSetRibbonCustomizationProvider.Checked Then
            ultraToolbarsManager1.Ribbon.RibbonCustomizationProvider = ultraRibbonCustomizationProvider1
        Else
            ultraToolbarsManager1.Ribbon.RibbonCustomizationProvider = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Copies the box state to ShowApplicationMenuCommands, which sets whether application menu
    ''' tools are offered in the dialog.
    ''' </summary>
    Private Sub chkAppMenuCommands_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAppMenuCommands.CheckedChanged
        If chkAppMenuCommands.Checked Then
            ultraRibbonCustomizationProvider1.ShowApplicationMenuCommands = True
        Else
            ultraRibbonCustomizationProvider1.ShowApplicationMenuCommands = False
        End If
    End Sub


    ''' <summary>
    ''' Attached by AddHandler in the Load handler rather than a Handles clause. It runs each time
    ''' the dialog is about to appear, so it reads the current state of both boxes.
    ''' </summary>
    Private Sub ultraRibbonCustomizationProvider1_BeforeCustomizationDialogDisplayed(ByVal sender As System.Object, ByVal e As Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.BeforeCustomizationDialogDisplayedEventArgs)
        If chkAddCustomTab.Checked Then
            ' CreateCustomTabs checks the tab count, so calling it on every display adds the
            ' calendar tab at most once per dialog.
            CreateCustomTabs(e.Dialog.TabControl)
        End If

        If chkTabOrientation.Checked Then
            ' LeftTop puts the tabs down the left edge, and HorizontalWithFlow keeps their text
            ' readable rather than rotated.
            e.Dialog.TabControl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
            e.Dialog.TabControl.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.HorizontalWithFlow
        End If
    End Sub


    ''' <summary>
    ''' Copies the box state straight onto AllowRibbonCustomization, so tabs and groups can be
    ''' edited in the dialog only while it is checked.
    ''' </summary>
    Private Sub chkAllowRibbonCustomization_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowRibbonCustomization.CheckedChanged
        If chkAllowRibbonCustomization.Checked Then
            ultraRibbonCustomizationProvider1.AllowRibbonCustomization = True
        Else
            ultraRibbonCustomizationProvider1.AllowRibbonCustomization = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the box state to AllowQATCustomization, setting whether the Quick Access Toolbar can
    ''' be edited in the dialog.
    ''' </summary>
    Private Sub chkAllowQATCustomization_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowQATCustomization.CheckedChanged
        If chkAllowQATCustomization.Checked Then
            ultraRibbonCustomizationProvider1.AllowQATCustomization = True
        Else
            ultraRibbonCustomizationProvider1.AllowQATCustomization = False
        End If
    End Sub

    ''' <summary>
    ''' Switches between All and None only, so the in-between StockItemModificationOption values are
    ''' never set from this form.
    ''' </summary>
    Private Sub chkStockItemModification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStockItemModification.CheckedChanged
        If chkStockItemModification.Checked Then
            ultraRibbonCustomizationProvider1.StockItemModificationOptions = StockItemModificationOption.All
        Else
            ultraRibbonCustomizationProvider1.StockItemModificationOptions = StockItemModificationOption.None
        End If
    End Sub

End Class
