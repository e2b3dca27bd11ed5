' Builds a ribbon demo on the designer-created UltraToolbarsManager. The constructor loads an
' embedded application style and wires the Load event, and the Load handler fills the ribbon,
' quick access toolbar and both application menus before setting the visual style. CreateTools
' registers each button once in the manager's root Tools collection, and the tab, group, toolbar
' and menu builders then place instances of those tools by key. Captions, images and notification
' badges go on SharedProps, so a value set through any one instance shows on every placement of
' that tool. Text comes from the project resources, either through _rm or through the My.Resources
' properties.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Extension

Public Class ToolbarManagerControl
    ''' <summary>
    ''' The project's own resource manager, the same store the My.Resources properties read.
    ''' GetString returns Nothing for a key it lacks, so a misspelt key leaves a tool without
    ''' caption text instead of raising an error.
    ''' </summary>
    Private ReadOnly _rm As System.Resources.ResourceManager = My.Resources.ResourceManager

    Public Sub New()
        ' Bootstrap the skin from our embedded .isl
        Using stream As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If stream IsNot Nothing Then Infragistics.Win.AppStyling.StyleManager.Load(stream)
        End Using

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Ribbon content is built on Load, after InitializeComponent has created
        ' UltraToolbarsManager1, not in the constructor.
        AddHandler Me.Load, AddressOf Me.ToolbarManagerControl_Load
    End Sub

#Region "ToolbarsManager"

    ''' <summary>
    ''' Exposes the designer's manager so callers can reach the tools built here. Before Load has
    ''' fired, it holds only the designer state.
    ''' </summary>
    Public ReadOnly Property ToolbarsManager() As UltraToolbarsManager
        Get
            Return Me.UltraToolbarsManager1
        End Get
    End Property
    ''' <summary>
    ''' InitializeRibbon must come first because it runs CreateTools. The quick access toolbar and
    ''' both menus add their tools by key, so those keys must already exist in the manager.
    ''' </summary>
    Private Sub ToolbarManagerControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.InitializeRibbon()
        Me.InitializeQuickAccessToolbar()
        Me.InitializeApplicationMenu()
        Me.InitializeApplicationMenu2010()
        ' The style and file menu style are set last, after all tabs, groups and tools exist.
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013
        ' Selects the 2010-style file menu, whose NavigationMenu was filled above. The
        ' ToolAreaLeft content of the older ApplicationMenu is built as well, but it belongs to
        ' the other FileMenuStyle.
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = FileMenuStyle.ApplicationMenu2010
    End Sub

    Private Sub InitializeRibbon()
        ' Display the ribbon.
        Me.UltraToolbarsManager1.Ribbon.Caption = My.Resources.RibbonForm_Title

        ' Don't fix me.  I want to be visible.
        Me.UltraToolbarsManager1.Ribbon.Visible = True

        Me.UltraToolbarsManager1.Office2007UICompatibility = False

        ' CreateTools must stay ahead of the next four calls. The tab, group and toolbar builders
        ' and AddNotifications all look tools up by key in UltraToolbarsManager1.Tools.
        Me.CreateTools()
        Me.CreateHomeTab()
        Me.CreateOfficeTab()
        Me.CreateToolbar()
        Me.AddNotifications()
    End Sub

    Private Sub InitializeQuickAccessToolbar()
        ' Both the visible Tools collection and ContextMenuTools get the same five keys: New,
        ' Open, Save, Undo and Redo.
        Dim quickAccessToolbar As QuickAccessToolbar = Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar

        ' Create the New tool.
        quickAccessToolbar.Tools.AddTool("New")
        ' Setting Caption through an instance's SharedProps replaces the caption CreateTools gave
        ' from _rm on every placement of that tool. The menu builders later assign the same
        ' My.Resources values again.
        quickAccessToolbar.Tools("New").SharedProps.Caption = My.Resources._New

        ' Create the Open tool.
        quickAccessToolbar.Tools.AddTool("Open")
        quickAccessToolbar.Tools("Open").SharedProps.Caption = My.Resources.Open

        ' Create the Save tool.
        quickAccessToolbar.Tools.AddTool("Save")
        quickAccessToolbar.Tools("Save").SharedProps.Caption = My.Resources.Save

        ' Create the Undo tool.
        quickAccessToolbar.Tools.AddTool("Undo")
        quickAccessToolbar.Tools("Undo").SharedProps.Caption = My.Resources.Undo

        ' Create the Redo tool.
        quickAccessToolbar.Tools.AddTool("Redo")
        quickAccessToolbar.Tools("Redo").SharedProps.Caption = My.Resources.Redo

        ' ContextMenuTools is a separate collection on the quick access toolbar. Each key must be
        ' added there as well for the tool to appear in it.
        quickAccessToolbar.ContextMenuTools.AddTool("New")
        quickAccessToolbar.ContextMenuTools("New").SharedProps.Caption = My.Resources._New

        quickAccessToolbar.ContextMenuTools.AddTool("Open")
        quickAccessToolbar.ContextMenuTools("Open").SharedProps.Caption = My.Resources.Open

        quickAccessToolbar.ContextMenuTools.AddTool("Save")
        quickAccessToolbar.ContextMenuTools("Save").SharedProps.Caption = My.Resources.Save

        quickAccessToolbar.ContextMenuTools.AddTool("Undo")
        quickAccessToolbar.ContextMenuTools("Undo").SharedProps.Caption = My.Resources.Undo

        quickAccessToolbar.ContextMenuTools.AddTool("Redo")
        quickAccessToolbar.ContextMenuTools("Redo").SharedProps.Caption = My.Resources.Redo
    End Sub

    Private Sub InitializeApplicationMenu()
        ' The older application menu, which gets New, Open and Save in its left tool area.
        Dim applicationMenu As Infragistics.Win.UltraWinToolbars.ApplicationMenu = Me.UltraToolbarsManager1.Ribbon.ApplicationMenu

        applicationMenu.ToolAreaLeft.Tools.AddTool("New")
        applicationMenu.ToolAreaLeft.Tools("New").SharedProps.Caption = My.Resources._New

        applicationMenu.ToolAreaLeft.Tools.AddTool("Open")
        applicationMenu.ToolAreaLeft.Tools("Open").SharedProps.Caption = My.Resources.Open

        applicationMenu.ToolAreaLeft.Tools.AddTool("Save")
        applicationMenu.ToolAreaLeft.Tools("Save").SharedProps.Caption = My.Resources.Save
    End Sub

    Private Sub InitializeApplicationMenu2010()
        ' The 2010-style menu, which is the one FileMenuStyle selects on Load. Its NavigationMenu
        ' lists the same three tools.
        Dim applicationMenu As Infragistics.Win.UltraWinToolbars.ApplicationMenu2010 = Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010

        applicationMenu.NavigationMenu.Tools.AddTool("New")
        applicationMenu.NavigationMenu.Tools("New").SharedProps.Caption = My.Resources._New

        applicationMenu.NavigationMenu.Tools.AddTool("Open")
        applicationMenu.NavigationMenu.Tools("Open").SharedProps.Caption = My.Resources.Open

        applicationMenu.NavigationMenu.Tools.AddTool("Save")
        applicationMenu.NavigationMenu.Tools("Save").SharedProps.Caption = My.Resources.Save
    End Sub

    Private Sub CreateTools()
        ' StateButtonTool keeps a checked state. No option set is assigned here, so each of the
        ' four alignment tools toggles on its own.
        Dim leftAlign As StateButtonTool = New StateButtonTool("LeftAlign")
        leftAlign.SharedProps.Caption = _rm.GetString("LeftAlign")
        Me.UltraToolbarsManager1.Tools.Add(leftAlign)
        leftAlign.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("AlignLeft_16x16.png")

        Dim centerAlign As StateButtonTool = New StateButtonTool("CenterAlign")
        centerAlign.SharedProps.Caption = _rm.GetString("CenterAlign")
        Me.UltraToolbarsManager1.Tools.Add(centerAlign)
        centerAlign.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("AlignCenter_16x16.png")

        Dim rightAlign As StateButtonTool = New StateButtonTool("RightAlign")
        rightAlign.SharedProps.Caption = _rm.GetString("RightAlign")
        Me.UltraToolbarsManager1.Tools.Add(rightAlign)
        rightAlign.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("AlignRight_16x16.png")

        Dim justify As StateButtonTool = New StateButtonTool("Justify")
        ' The tool key is "Justify" but the caption resource key is "JustifyAlign". Later lookups
        ' in CreateToolbar and AddNotifications use "Justify".
        justify.SharedProps.Caption = _rm.GetString("JustifyAlign")
        Me.UltraToolbarsManager1.Tools.Add(justify)
        justify.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("AlignJustify_16x16.png")

        ' Adding a tool before or after setting its caption gives the same result, because
        ' SharedProps belongs to the tool object itself.
        Dim bold As StateButtonTool = New StateButtonTool("Bold")
        Me.UltraToolbarsManager1.Tools.Add(bold)
        bold.SharedProps.Caption = _rm.GetString("Bold")
        bold.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Bold_16x16.png")

        Dim italic As StateButtonTool = New StateButtonTool("Italic")
        Me.UltraToolbarsManager1.Tools.Add(italic)
        italic.SharedProps.Caption = _rm.GetString("Italic")
        italic.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Italic_16x16.png")

        Dim underline As StateButtonTool = New StateButtonTool("Underline")
        Me.UltraToolbarsManager1.Tools.Add(underline)
        underline.SharedProps.Caption = _rm.GetString("Underline")
        underline.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Underline_16x16.png")

        Dim cut As ButtonTool = New ButtonTool("Cut")
        Me.UltraToolbarsManager1.Tools.Add(cut)
        cut.SharedProps.Caption = _rm.GetString("Cut")
        ' Only Cut, Copy and Paste are marked as popular commands.
        cut.SharedProps.PopularCommand = True
        cut.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Cut_16x16.png")

        Dim copy As ButtonTool = New ButtonTool("Copy")
        Me.UltraToolbarsManager1.Tools.Add(copy)
        copy.SharedProps.Caption = _rm.GetString("Copy")
        copy.SharedProps.PopularCommand = True
        copy.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Copy_16x16.png")

        Dim paste As ButtonTool = New ButtonTool("Paste")
        Me.UltraToolbarsManager1.Tools.Add(paste)
        paste.SharedProps.Caption = _rm.GetString("Paste")
        paste.SharedProps.PopularCommand = True
        ' Paste gets both a 32x32 large image and a 16x16 small one. The Home clipboard group
        ' shows it Large, while the alignment toolbar and the Office horizontal group show it
        ' small or image-only.
        paste.SharedProps.AppearancesLarge.Appearance.Image = ResourceManager.GetImage("Paste_32x32.png")
        paste.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Paste_16x16.png")

        Dim undo As ButtonTool = New ButtonTool("Undo")
        Me.UltraToolbarsManager1.Tools.Add(undo)
        undo.SharedProps.Caption = _rm.GetString("Undo")
        undo.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Undo_16x16.png")

        Dim redo As ButtonTool = New ButtonTool("Redo")
        Me.UltraToolbarsManager1.Tools.Add(redo)
        redo.SharedProps.Caption = _rm.GetString("Redo")
        redo.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Redo_16x16.png")

        ' The brackets let the keyword New serve as a variable name.
        Dim [New] As ButtonTool = New ButtonTool("New")
        Me.UltraToolbarsManager1.Tools.Add([New])
        [New].SharedProps.Caption = _rm.GetString("New")
        [New].SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("New_32x32.png")

        Dim open As ButtonTool = New ButtonTool("Open")
        Me.UltraToolbarsManager1.Tools.Add(open)
        open.SharedProps.Caption = _rm.GetString("Open")
        open.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Open_32x32.png")

        Dim save As ButtonTool = New ButtonTool("Save")
        Me.UltraToolbarsManager1.Tools.Add(save)
        save.SharedProps.Caption = _rm.GetString("Save")
        save.SharedProps.AppearancesSmall.Appearance.Image = ResourceManager.GetImage("Save_32x32.png")
    End Sub

    Private Sub CreateHomeTab()
        ' RibbonTab takes a key and a caption. The key "Home" is what Tabs("Home") looks up on the
        ' next lines, returning this same homeTab.
        Dim homeTab As RibbonTab = New RibbonTab("Home", _rm.GetString("Home"))
        Me.UltraToolbarsManager1.Ribbon.Tabs.Add(homeTab)

        Dim clipboardGroup As RibbonGroup = New RibbonGroup("Clipboard", _rm.GetString("Clipboard"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(clipboardGroup)
        clipboardGroup.Tools.AddTool("Cut")
        clipboardGroup.Tools("Cut").SharedProps.Caption = My.Resources.Cut
        clipboardGroup.Tools.AddTool("Copy")
        clipboardGroup.Tools("Copy").SharedProps.Caption = My.Resources.Copy
        ' AddTool returns the new instance. PreferredSizeOnRibbon sits on InstanceProps, so Large
        ' applies to Paste only in this group and not to its other placements.
        Dim pasteTool As ToolBase = clipboardGroup.Tools.AddTool("Paste")
        pasteTool.SharedProps.Caption = My.Resources.Paste
        pasteTool.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large

        Dim fontGroup As RibbonGroup = New RibbonGroup("Font", _rm.GetString("Font"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(fontGroup)
        fontGroup.Tools.AddTool("Bold")
        fontGroup.Tools("Bold").SharedProps.Caption = My.Resources.Bold
        fontGroup.Tools.AddTool("Italic")
        fontGroup.Tools("Italic").SharedProps.Caption = My.Resources.Italic
        fontGroup.Tools.AddTool("Underline")
        fontGroup.Tools("Underline").SharedProps.Caption = My.Resources.Underline
    End Sub

    Private Sub CreateOfficeTab()
        Dim officeTab As RibbonTab = New RibbonTab("Office", _rm.GetString("Office"))
        Me.UltraToolbarsManager1.Ribbon.Tabs.Add(officeTab)

        Dim largeTools As RibbonGroup = New RibbonGroup("LargeTools", _rm.GetString("LargeTools"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("Office").Groups.Add(largeTools)

        ' All three file tools are shown Large in this group, which is why AppearancesLarge would
        ' be the image they draw from here.
        Dim newTool As ToolBase = largeTools.Tools.AddTool("New")
        newTool.SharedProps.Caption = My.Resources._New
        newTool.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large

        Dim openTool As ToolBase = largeTools.Tools.AddTool("Open")
        openTool.SharedProps.Caption = My.Resources.Open
        openTool.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large

        Dim saveTool As ToolBase = largeTools.Tools.AddTool("Save")
        saveTool.SharedProps.Caption = My.Resources.Save
        saveTool.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large

        Dim horizontalGroup As RibbonGroup = New RibbonGroup("HorzGroup", _rm.GetString("Horizontal"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("Office").Groups.Add(horizontalGroup)
        ' These two group-level settings apply to every tool in the group: tools run left to right
        ' and show only their images.
        horizontalGroup.LayoutDirection = Infragistics.Win.UltraWinToolbars.RibbonGroupToolLayoutDirection.Horizontal
        horizontalGroup.PreferredToolSize = Infragistics.Win.UltraWinToolbars.RibbonToolSize.ImageOnly

        ' Instances whose ButtonGroup strings are equal are clustered together. Both "Font"
        ' lookups return the same text, so Bold, Italic and Underline form one cluster and the
        ' three clipboard tools form another. The grouping depends only on the strings matching.
        horizontalGroup.Tools.AddTool("Bold").InstanceProps.ButtonGroup = _rm.GetString("Font")
        horizontalGroup.Tools.AddTool("Italic").InstanceProps.ButtonGroup = _rm.GetString("Font")
        horizontalGroup.Tools.AddTool("Underline").InstanceProps.ButtonGroup = _rm.GetString("Font")

        horizontalGroup.Tools.AddTool("Cut").InstanceProps.ButtonGroup = _rm.GetString("Clipboard")
        horizontalGroup.Tools.AddTool("Copy").InstanceProps.ButtonGroup = _rm.GetString("Clipboard")
        horizontalGroup.Tools.AddTool("Paste").InstanceProps.ButtonGroup = _rm.GetString("Clipboard")
    End Sub

    Private Sub CreateToolbar()
        ' AddToolbar creates an ordinary toolbar under the key "AlignmentToolbar", separate from
        ' the ribbon, and docks it at the bottom.
        Dim toolbar As UltraToolbar = Me.UltraToolbarsManager1.Toolbars.AddToolbar("AlignmentToolbar")
        toolbar.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom

        toolbar.Tools.AddTool("LeftAlign")
        toolbar.Tools.AddTool("CenterAlign")
        toolbar.Tools.AddTool("RightAlign")
        toolbar.Tools.AddTool("Justify")

        ' IsFirstInGroup starts a new group before Bold and again before Cut. The toolbar
        ' therefore reads as four alignment tools, three font tools and three clipboard tools.
        toolbar.Tools.AddTool("Bold").InstanceProps.IsFirstInGroup = True
        toolbar.Tools.AddTool("Italic")
        toolbar.Tools.AddTool("Underline")

        toolbar.Tools.AddTool("Cut").InstanceProps.IsFirstInGroup = True
        toolbar.Tools.AddTool("Copy")
        toolbar.Tools.AddTool("Paste")
    End Sub

    ''' <summary>
    ''' Badges are set on SharedProps, so each one appears on every placement of its tool. For
    ''' example, the Cut badge shows in the Home clipboard group, in the Office horizontal group and
    ''' on the alignment toolbar. Every key used here must match a key registered in CreateTools.
    ''' Paste is the one tool given no badge text.
    ''' </summary>
    Private Sub AddNotifications()
        ' Left Align
        Me.UltraToolbarsManager1.Tools("LeftAlign").SharedProps.NotificationBadgeText = _rm.GetString("One")

        ' Center Align
        Me.UltraToolbarsManager1.Tools("CenterAlign").SharedProps.NotificationBadgeText = _rm.GetString("Two")

        ' Right Align
        Me.UltraToolbarsManager1.Tools("RightAlign").SharedProps.NotificationBadgeText = _rm.GetString("Three")

        ' Justify
        Me.UltraToolbarsManager1.Tools("Justify").SharedProps.NotificationBadgeText = _rm.GetString("Four")

        ' Undo
        Me.UltraToolbarsManager1.Tools("Undo").SharedProps.NotificationBadgeText = _rm.GetString("Five")

        ' Open
        Me.UltraToolbarsManager1.Tools("Open").SharedProps.NotificationBadgeText = _rm.GetString("Six")

        ' Save
        Me.UltraToolbarsManager1.Tools("Save").SharedProps.NotificationBadgeText = _rm.GetString("Seven")

        ' Cut
        Me.UltraToolbarsManager1.Tools("Cut").SharedProps.NotificationBadgeText = _rm.GetString("Eight")

        ' Copy
        Me.UltraToolbarsManager1.Tools("Copy").SharedProps.NotificationBadgeText = _rm.GetString("Nine")

        ' New
        ' Just using plain text
        Me.UltraToolbarsManager1.Tools("New").SharedProps.NotificationBadgeText = _rm.GetString("Hi")

        ' Paste
        ' Just setting the Image and BorderStyle properties
        Me.UltraToolbarsManager1.Tools("Paste").SharedProps.NotificationBadgeSettings.Appearance.ImageBackground = ResourceManager.GetImage("IGLogo.ico")
        ' With the border removed, the Paste badge shows only its background image.
        Me.UltraToolbarsManager1.Tools("Paste").SharedProps.NotificationBadgeSettings.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    End Sub

#End Region

End Class
