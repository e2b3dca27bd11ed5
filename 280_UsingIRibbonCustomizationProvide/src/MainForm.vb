' Builds an Infragistics ribbon on the form when it loads. First a shared pool of tools is
' registered with the toolbars manager under string keys. Then tabs, groups and the quick access
' toolbar place their own instances of those tools by the same keys. The Load handler fixes the
' order: InitializeRibbon (style, application menu image, tools, then the two tabs), then
' InitializeQuickAccessToolbar. Visible captions come from the project resource manager held in
' rm. A button can later swap in a custom ribbon customization provider.
Imports System.Resources
Imports System.Reflection
Imports System.IO
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Only the designer controls are created here; the ribbon is built later in the Load handler,
    ''' once ultraToolbarsManager1 and the image lists exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' CreateTools must run before both tab methods, because every group adds tools by key and
    ''' those keys must already be in the manager's root Tools collection.
    ''' </summary>
    Private Sub InitializeRibbon()
        Me.ultraToolbarsManager1.Ribbon.Visible = True
        ' This property is defaulted to True which displays the ribbon in Office 2007
        ' style. Here it is set to False so the ribbon will have an Office 2010
        ' style. This property needs to be set before the ApplicationMenuButtonImage
        ' property. This property appears to affect the look of the ribbon tabs.
        Me.ultraToolbarsManager1.Office2007UICompatibility = False
        ' GetImage reads an embedded resource scoped to MainForm's namespace, so the file must
        ' keep this exact name and be embedded in the assembly.
        Me.ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = Me.GetImage("IGLogo16.PNG")
        Me.CreateTools()
        Me.CreateHomeTab()
        Me.CreateResizingDemoTab()
    End Sub

    ''' <summary>
    ''' Relies on the Save, Open, Undo and Redo keys from CreateTools, which is why Load calls it
    ''' after InitializeRibbon. Tools fills the bar itself, while ContextMenuTools lists tools
    ''' offered in its menu, so New is offered there but not placed on the bar.
    ''' </summary>
    Private Sub InitializeQuickAccessToolbar()
        Dim quickAccessToolbar As Infragistics.Win.UltraWinToolbars.QuickAccessToolbar = Me.ultraToolbarsManager1.Ribbon.QuickAccessToolbar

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

    ''' <summary>
    ''' Each tool is created with a key, added to the manager's root collection, then given a
    ''' resource caption and an image picked by index. The small list is used at indexes 0 to 11 and
    ''' the large list at 0 to 3, so reordering either image list changes which icon each tool
    ''' shows.
    ''' </summary>
    Private Sub CreateTools()

        Dim stateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Cut")
        Me.ultraToolbarsManager1.Tools.Add(stateButtonTool1)
        stateButtonTool1.SharedProps.Caption = rm.GetString("Cut")
        ' PopularCommand is set only on Cut, Copy and Paste, the three state buttons created
        ' first.
        stateButtonTool1.SharedProps.PopularCommand = True
        stateButtonTool1.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(0)

        Dim stateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Copy")
        Me.ultraToolbarsManager1.Tools.Add(stateButtonTool2)
        stateButtonTool2.SharedProps.Caption = rm.GetString("Copy")
        stateButtonTool2.SharedProps.PopularCommand = True
        stateButtonTool2.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(1)

        Dim stateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Paste")
        Me.ultraToolbarsManager1.Tools.Add(stateButtonTool3)
        stateButtonTool3.SharedProps.Caption = rm.GetString("Paste")
        stateButtonTool3.SharedProps.PopularCommand = True
        ' Paste is the only tool given both a large and a small image, matching the Large size it
        ' is given in the Clipboard group.
        stateButtonTool3.SharedProps.AppearancesLarge.Appearance.Image = Me.imageListLarge.Images(0)
        stateButtonTool3.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(2)

        Dim buttonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bold")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool1)
        buttonTool1.SharedProps.Caption = rm.GetString("Bold")
        buttonTool1.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(5)

        Dim buttonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Italic")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool2)
        buttonTool2.SharedProps.Caption = rm.GetString("Italic")
        buttonTool2.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(6)

        Dim buttonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Underline")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool3)
        buttonTool3.SharedProps.Caption = rm.GetString("Underline")
        buttonTool3.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(7)

        Dim buttonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool4)
        buttonTool4.SharedProps.Caption = rm.GetString("Undo")
        buttonTool4.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(3)

        Dim buttonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool5)
        buttonTool5.SharedProps.Caption = rm.GetString("Redo")
        buttonTool5.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(4)

        'Large image on a button

        Dim buttonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool6)
        buttonTool6.SharedProps.Caption = rm.GetString("New")
        ' New, Open and Save take their pictures from imageListLarge and are the tools set to
        ' Large size in the LargeTools group.
        buttonTool6.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListLarge.Images(1)

        Dim buttonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool7)
        buttonTool7.SharedProps.Caption = rm.GetString("Open")
        buttonTool7.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListLarge.Images(2)

        Dim buttonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Me.ultraToolbarsManager1.Tools.Add(buttonTool8)
        buttonTool8.SharedProps.Caption = rm.GetString("Save")
        buttonTool8.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListLarge.Images(3)

        'Ribbon Justify state button tools

        Dim justifyStateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("LeftAlign")
        justifyStateButtonTool1.SharedProps.Caption = rm.GetString("LeftAlign")
        Me.ultraToolbarsManager1.Tools.Add(justifyStateButtonTool1)
        justifyStateButtonTool1.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(8)

        Dim justifyStateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("CenterAlign")
        justifyStateButtonTool2.SharedProps.Caption = rm.GetString("CenterAlign")
        Me.ultraToolbarsManager1.Tools.Add(justifyStateButtonTool2)
        justifyStateButtonTool2.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(9)

        Dim justifyStateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("RightAlign")
        justifyStateButtonTool3.SharedProps.Caption = rm.GetString("RightAlign")
        Me.ultraToolbarsManager1.Tools.Add(justifyStateButtonTool3)
        justifyStateButtonTool3.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(10)

        Dim justifyStateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Justify")
        ' The key here is "Justify" but the caption resource is "JustifyAlign". Any group or
        ' toolbar referencing this tool must use the key, not the resource name.
        justifyStateButtonTool4.SharedProps.Caption = rm.GetString("JustifyAlign")
        Me.ultraToolbarsManager1.Tools.Add(justifyStateButtonTool4)
        justifyStateButtonTool4.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListSmall.Images(11)

    End Sub

    ''' <summary>
    ''' The tab's key is the first constructor argument and its caption the second. After Add, the
    ''' tab is fetched again through the Tabs indexer by that key, so the key strings here must stay
    ''' identical.
    ''' </summary>
    Private Sub CreateHomeTab()
        'Home tab
        Dim homeTab As RibbonTab = New RibbonTab("Home", rm.GetString("Home"))

        'First Group 
        Me.ultraToolbarsManager1.Ribbon.Tabs.Add(homeTab)

        Dim clipboardGroup As RibbonGroup = New RibbonGroup("Clipboard", rm.GetString("Clipboard"))

        Me.ultraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(clipboardGroup)

        'CONGRATULATIONS!  You just created a tab with a group.

        'Note: Tools added to a group must be added to the ToolBarsManager tool collection before adding them to the group

        'Add tools to the clipboard ribbon group
        Dim toolBase As Infragistics.Win.UltraWinToolbars.ToolBase
        ' toolBase is overwritten by each AddTool call. After the third call it holds the Paste
        ' instance, so only Paste is set to Large below, and Cut and Copy keep the group's default
        ' size.
        toolBase = clipboardGroup.Tools.AddTool("Cut")
        toolBase = clipboardGroup.Tools.AddTool("Copy")
        toolBase = clipboardGroup.Tools.AddTool("Paste")
        toolBase.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large

        Dim fontGroup As RibbonGroup = New RibbonGroup("Font", rm.GetString("Font"))
        Me.ultraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(fontGroup)
        fontGroup.Tools.AddTool("Bold")
        fontGroup.Tools.AddTool("Italic")
        fontGroup.Tools.AddTool("Underline")

    End Sub

    'This tab and groups will demonstrate resizing the Ribbon tools a group can contain.
    Private Sub CreateResizingDemoTab()

        ' The same tool keys are reused on a second tab. Each AddTool returns a separate instance,
        ' so instance settings here do not change the Home tab or the quick access toolbar.
        Dim demoTab As RibbonTab = New RibbonTab("ResizingDemo", rm.GetString("ResizingDemo"))
        Me.ultraToolbarsManager1.Ribbon.Tabs.Add(demoTab)

        Dim largeToolsGroup As RibbonGroup = New RibbonGroup("LargeTools", rm.GetString("LargeTools"))
        Me.ultraToolbarsManager1.Ribbon.Tabs("ResizingDemo").Groups.Add(largeToolsGroup)

        'Add tools to the groups on the tab.
        Dim toolBase As ToolBase
        toolBase = largeToolsGroup.Tools.AddTool("New")
        Dim toolBase1 = largeToolsGroup.Tools.AddTool("Open")
        Dim toolBase2 = largeToolsGroup.Tools.AddTool("save")
        ' The instance properties on these three instances make each one render large in this
        ' group only; the shared tool definitions are untouched.
        toolBase.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        toolBase1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        toolBase2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large

        Dim horzGroup As RibbonGroup = New RibbonGroup("HorzGroup", rm.GetString("Horizontal"))
        Me.ultraToolbarsManager1.Ribbon.Tabs("ResizingDemo").Groups.Add(horzGroup)
        ' Horizontal layout with ImageOnly as the group's preferred size makes the tools in this
        ' group show icons without captions.
        horzGroup.LayoutDirection = Infragistics.Win.UltraWinToolbars.RibbonGroupToolLayoutDirection.Horizontal
        horzGroup.PreferredToolSize = Infragistics.Win.UltraWinToolbars.RibbonToolSize.ImageOnly

        'Add tools to the reserved button groups on the tab
        horzGroup.Tools.AddTool("Bold").InstanceProps.ButtonGroup = rm.GetString("Font")
        ' Tools whose ButtonGroup strings match are drawn together as one cluster. Bold, Italic
        ' and Underline share the localized "Font" text, and the three clipboard tools share
        ' "Clipboard", giving two clusters. The value is the localized string, so both clusters
        ' depend on those resources returning text.
        horzGroup.Tools.AddTool("Italic").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Underline").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Cut").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
        horzGroup.Tools.AddTool("Copy").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
        horzGroup.Tools.AddTool("Paste").InstanceProps.ButtonGroup = rm.GetString("Clipboard")

    End Sub

    ''' <summary>
    ''' Field initializers run before the constructor body, so rm is ready before Load calls any of
    ''' the builders that read captions from it. ResourceManager.GetString returns Nothing for a
    ''' missing name, which would leave that caption or button group empty.
    ''' </summary>
    Dim rm As ResourceManager = My.Resources.Resources.ResourceManager

    ''' <summary>
    ''' The Type overload of GetManifestResourceStream prefixes the name with MainForm's namespace.
    ''' If no such resource exists it returns Nothing, and Image.FromStream then fails. The stream
    ''' is left open, which Image.FromStream needs for as long as the image is used.
    ''' </summary>
    Private Function GetImage(ByVal resourceName As String) As Image

        Dim assy As Assembly = GetType(MainForm).Module.Assembly
        Dim stm As Stream = assy.GetManifestResourceStream(GetType(MainForm), resourceName)
        Dim img As Image = Image.FromStream(stm)
        Return img
    End Function

    ''' <summary>
    ''' Initializes the ribbon and the quick access toolbar.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The ribbon must be built first because the quick access toolbar only references tool
        ' keys created there.
        Me.InitializeRibbon()
        Me.InitializeQuickAccessToolbar()
    End Sub

    ''' <summary>
    ''' Assigns the custom ribbon customization provider to the ribbon.
    ''' </summary>
    Private Sub btnSetCustomForm_Click(sender As Object, e As EventArgs) Handles btnSetCustomForm.Click
        ' Each click assigns a fresh provider instance and replaces whatever provider the ribbon
        ' held before. Until the first click, this property keeps whatever value the designer gave
        ' it.
        Me.ultraToolbarsManager1.Ribbon.RibbonCustomizationProvider = New UsingIRibbonCustomizationProvider
    End Sub

End Class
