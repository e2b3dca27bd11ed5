' Builds an Infragistics ribbon in code when the form loads, then writes the user's interaction
' with it into a list box. The load handler applies a style library and then calls the builders
' inside one BeginUpdate/EndUpdate pair. CreateTools registers every root tool in the toolbars
' manager first. The tab, Quick Access Toolbar and application menu builders then place instances
' of those tools by key, so each key must exist before it is used. Captions set through
' SharedProps reach every instance of a key, while InstanceProps settings stay with one placement.
' Event handlers pass names and arguments to the LogEvent overloads, and a few form controls
' change the ribbon at run time.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.AppStyling

''' <summary>
''' The shared arrays below feed the chart gallery. The handler regions only read or adjust the
''' ribbon that InitializeRibbon builds during Load.
''' </summary>
Public Class MainDialog

#Region "Constants"

    ''' <summary>
    ''' Indices into ilLarge for the document tools. They are used both as Appearance.Image indices
    ''' and, in InitializeApplicationMenu, to take Image objects straight out of ilLarge.Images, so
    ''' ilLarge must keep this order.
    ''' </summary>
    Private Const LargeImageIndexOpen As Integer = 0
    Private Const LargeImageIndexNew As Integer = 1
    Private Const LargeImageIndexClose As Integer = 2
    Private Const LargeImageIndexSave As Integer = 3
    Private Const LargeImageIndexSaveAs As Integer = 4
    Private Const LargeImageIndexPaste As Integer = 5
    ''' <summary>
    ''' Chart images come after the document images. The chart at position i of ChartNames uses
    ''' large image 6 + i, so the 51 names need images 6 through 56.
    ''' </summary>
    Private Const LargeImageIndexFirstChart As Integer = 6

    ''' <summary>
    ''' These are the top-level gallery item keys, which double as their tooltips. A name's position
    ''' sets its image index, so inserting or reordering a name shifts the image of every chart
    ''' after it. Every string in the ChartGroups arrays below appears in this list.
    ''' </summary>
    Private Shared ChartNames() As String = {"Area 3D", "Area", "Bar 3D", "Bar", "Box", "Bubble 3D", "Bubble", _
                             "Candle", "Column 3D", "Column", "Column Line", "Composite", "Cone 3D", _
                             "Cylinder Bar 3D", "Cylinder Column 3D", "Cylinder Stack Bar 3D", _
                             "Cylinder Stack Column 3D", "Doughnut 3D", "Doughnut", "Funnel 3D", _
                             "Funnel", "Gantt", "Heat Map 3D", "Heat Map", "Line 3D", "Line", _
                             "Pareto", "Pie 3D", "Pie", "Point 3D", "Polar", "Probability", _
                             "Pyramid 3D", "Pyramid", "Radar", "Scatter", "Scatter Line", _
                             "Spline Area 3D", "Spline Area", "Spline 3D", "Spline", _
                             "Stack Bar 3D", "Stack Column 3D", "Stack Area", "Stack Bar", "Stack Column", "Stack Line", "Stack Spline Area", "Stack Spline", _
                             "Step Area", "Step Line"}

    ''' <summary>
    ''' The membership lists are paired by position with chartGroupNames in CreateChartGalleryTool,
    ''' not by their names. A chart may belong to more than one list: "Column Line" is in both the
    ''' column and line lists, and "Pyramid" and "Pyramid 3D" are in both the misc and pyramid
    ''' lists.
    ''' </summary>
    Private Shared ChartGroupsArea() As String = {"Area 3D", "Area", "Spline Area 3D", "Spline Area", _
                                             "Stack Area", "Stack Spline Area", "Step Area"}
    Private Shared ChartGroupsBar() As String = {"Bar 3D", "Bar", "Cylinder Bar 3D", "Cylinder Stack Bar 3D", _
                                            "Stack Bar 3D", "Stack Bar"}
    Private Shared ChartGroupsMisc() As String = {"Box", "Composite", "Funnel 3D", "Funnel", "Gantt", _
                                             "Pareto", "Point 3D", "Polar", "Probability", _
                                             "Pyramid 3D", "Pyramid"}
    Private Shared ChartGroupsBubble() As String = {"Bubble 3D", "Bubble"}
    Private Shared ChartGroupsCandle() As String = {"Candle"}
    Private Shared ChartGroupsColumn() As String = {"Column 3D", "Column", "Column Line", "Cone 3D", _
                                               "Cylinder Column 3D", "Cylinder Stack Column 3D", _
                                               "Stack Column 3D", "Stack Column"}
    Private Shared ChartGroupsLine() As String = {"Column Line", "Line 3D", "Line", "Scatter Line", _
                                             "Spline 3D", "Spline", "Stack Line", "Stack Spline", _
                                             "Step Line"}
    Private Shared ChartGroupsDoughnut() As String = {"Doughnut 3D", "Doughnut"}
    Private Shared ChartGroupsHeat() As String = {"Heat Map 3D", "Heat Map"}
    Private Shared ChartGroupsPie() As String = {"Pie 3D", "Pie"}
    ''' <summary>
    ''' The radar list also holds "Scatter", so the radar filter is where that chart appears on its
    ''' own.
    ''' </summary>
    Private Shared ChartGroupsRadar() As String = {"Radar", "Scatter"}
    Private Shared ChartGroupsPyramid() As String = {"Pyramid 3D", "Pyramid"}

#End Region

    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the My.Forms default instance of this form on a single-threaded apartment thread,
        ' which Windows Forms requires.
        Application.Run(My.Forms.MainDialog)
    End Sub

#Region "InitializeRibbon and Related Methods"

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The order is: style library, ribbon construction, then the two combos. The combos are filled
    ''' from enums and set to the state the ribbon has just been given.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Load the application style library
        Dim myStyles = New GetStyleLibrary
        ' The value returned by GetIsl goes straight to StyleManager.Load, which applies the style
        ' library to the whole application.
        Dim myIstemp = myStyles.GetIsl()
        Infragistics.Win.AppStyling.StyleManager.Load(myIstemp)

        ' BeginUpdate holds back the manager's layout while dozens of tools are added. The Finally
        ' block makes EndUpdate run even if a builder throws, so the manager is never left
        ' suspended.
        Me.ultraToolbarsManager1.BeginUpdate()
        Try
            Me.InitializeRibbon()
        Finally
            Me.ultraToolbarsManager1.EndUpdate()
        End Try

        ' The items are the enum values themselves, not text. The TypeOf test in
        ' cboQatPosition_SelectionChanged relies on this.
        For Each val In [Enum].GetValues(GetType(QuickAccessToolbarLocation))
            Me.cboQatPosition.Items.Add(val)
        Next

        ' Reads the location that InitializeQuickAccessToolbar assigned (AboveRibbon), so this
        ' line has to follow the ribbon build.
        Me.cboQatPosition.Value = Me.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.Location

        For Each val In [Enum].GetValues(GetType(Office2007ColorScheme))
            Me.cboColorScheme.Items.Add(val)
        Next

        ' ColorScheme is a shared, application-wide setting. The combo starts on whatever value it
        ' currently holds.
        Me.cboColorScheme.Value = Infragistics.Win.Office2007ColorTable.ColorScheme
    End Sub


    ''' <summary>
    ''' The order of the builder calls matters. CreateTools comes first because every later
    ''' AddTool(key) needs the root tool. CreateHomeTab must come before
    ''' InitializeQuickAccessToolbar, which looks up the Home tab's Clipboard group. Tabs appear in
    ''' the order they are added: Home, Resizing Demo, Horizontal Groups, Vertical Groups,
    ''' Additional Info, Contextual Tab.
    ''' </summary>
    Private Overloads Sub InitializeRibbon()

        Me.ultraToolbarsManager1.Ribbon.Visible = True
        ' From here on, integer Appearance.Image values refer to indices in ilLarge (large
        ' appearances) and ilSmall (small appearances).
        Me.ultraToolbarsManager1.ImageListLarge = Me.ilLarge
        Me.ultraToolbarsManager1.ImageListSmall = Me.ilSmall

        'Set the image of the application menu button
        Dim applicationMenuImage = System.Drawing.Image.FromStream(GetType(MainDialog).Assembly.GetManifestResourceStream(GetType(MainDialog), "ig_office_icon.png"))
        ' The resource name is scoped to MainDialog's namespace by GetManifestResourceStream(Type,
        ' String), so the embedded png must sit under that namespace.
        Me.ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = applicationMenuImage

        Me.CreateTools()
        Me.CreateHomeTab()
        Me.InitializeQuickAccessToolbar()
        Me.InitializeApplicationMenu()
        Me.CreateResizableGroupTab()
        Me.CreateHorizontalGroupTab()
        Me.CreateVerticalGroupTab()

        'Add a tab for additional information
        Dim infoTab = New RibbonTab("Additional Info", My.Resources.AdditionalInfo)
        ' This tab gets no groups. Its key is still looked up in ultraTabControl1 when the tab is
        ' selected, as are the keys of the other tabs.
        ultraToolbarsManager1.Ribbon.Tabs.Add(infoTab)

        Me.CreateContextualTab()

    End Sub



    ''' <summary>
    ''' Places tools created by CreateTools into three groups, Clipboard, Font and Chart, by key
    ''' only. No tool objects are created here.
    ''' </summary>
    Private Overloads Sub CreateHomeTab()
        'First, create the tab and add it to the ribbon
        Dim homeTab = New RibbonTab("Home", My.Resources.Home)

        Me.ultraToolbarsManager1.Ribbon.Tabs.Add(homeTab)

        'Create the Clipboard ribbon group. 
        Dim clipboardGroup = New RibbonGroup("Clipboard", My.Resources.Clipboard)
        homeTab.Groups.Add(clipboardGroup)

        ' AddTool returns the instance placed in this group. The caption is written through
        ' SharedProps and replaces the key text that CreateButtonTool used for every instance of
        ' "Paste". PreferredSizeOnRibbon changes only this placement.
        Dim paste = clipboardGroup.Tools.AddTool("Paste")

        'Demonstrates overriding the Caption
        paste.SharedProps.Caption = My.Resources.Paste

        'Demonstrates setting PreferredSizeOnRibbon to a large size
        paste.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large

        clipboardGroup.Tools.AddTool("Cut")
        ' Indexing the group's Tools collection by "Cut" returns the instance AddTool has just
        ' added. Its SharedProps are the same as the root tool's.
        clipboardGroup.Tools("Cut").SharedProps.Caption = My.Resources.Cut

        clipboardGroup.Tools.AddTool("Copy")
        clipboardGroup.Tools("Copy").SharedProps.Caption = My.Resources.Copy

        'Assign the tool that serves as the group's dialog box launcher
        clipboardGroup.DialogBoxLauncherKey = "ClipboardDialogLauncher"

        'Set the image shown for the group in the collapsed state
        clipboardGroup.Settings.CollapsedAppearance.Image = 11

        '-----------------------------------------------------------------------
        'Add a second group to the Home tab
        Dim fontGroup = New RibbonGroup("Font", My.Resources.Font)
        homeTab.Groups.Add(fontGroup)

        fontGroup.DialogBoxLauncherKey = "FontDialogLauncher"

        '-----------------------------------------------------------------------------------------------
        'Display the FontName and FontSize tools in a horizontal group
        '-----------------------------------------------------------------------------------------------
        fontGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal
        ' Normal size keeps the combos and buttons on rows of the horizontal layout instead of
        ' large stacked icons.
        fontGroup.PreferredToolSize = RibbonToolSize.Normal
        ' "FontName" is the FontListTool and "FontSize" is the ComboBoxTool, both registered in
        ' CreateTools.
        Dim fontNameListTool = fontGroup.Tools.AddTool("FontName")

        'FontSize combo		
        Dim fontSizeTool = fontGroup.Tools.AddTool("FontSize")

        'Explicitly set the width large enough to show a decent amount of the font name
        fontNameListTool.InstanceProps.Width = 120
        ' Widths are InstanceProps, so the same tools placed elsewhere keep their default widths.
        fontSizeTool.InstanceProps.Width = 60

        '------------------------------------------------------------------------------------------
        'Demonstrates using the ButtonGroup property to set a visual relationship between tools
        '------------------------------------------------------------------------------------------

        'Bold button
        Dim boldTool = fontGroup.Tools.AddTool("Bold")
        boldTool.SharedProps.Caption = My.Resources.Bold

        'Italic button
        Dim italicTool = fontGroup.Tools.AddTool("Italic")
        italicTool.SharedProps.Caption = My.Resources.Italic

        'Underline button
        Dim underlineTool = fontGroup.Tools.AddTool("Underline")
        underlineTool.SharedProps.Caption = My.Resources.Underline

        'StrikeThrough button
        Dim strikethroughTool = fontGroup.Tools.AddTool("StrikeThrough")
        strikethroughTool.SharedProps.Caption = My.Resources.Strikethrough

        'Double Underline button
        Dim doubleUnderlineTool = fontGroup.Tools.AddTool("DoubleUnderline")
        doubleUnderlineTool.SharedProps.Caption = My.Resources.DoubleUnderline

        ' Instances that share a ButtonGroup string are laid out together. There are two sets
        ' here: the name and size combos, and the five style buttons.
        fontNameListTool.InstanceProps.ButtonGroup = "Font Group"
        fontSizeTool.InstanceProps.ButtonGroup = "Font Group"

        boldTool.InstanceProps.ButtonGroup = "Font Settings"
        italicTool.InstanceProps.ButtonGroup = "Font Settings"
        underlineTool.InstanceProps.ButtonGroup = "Font Settings"
        strikethroughTool.InstanceProps.ButtonGroup = "Font Settings"
        doubleUnderlineTool.InstanceProps.ButtonGroup = "Font Settings"


        '-------------------------------------------------------------------------------------------
        'Create a chart group and add it to the tab.  
        '-------------------------------------------------------------------------------------------
        Dim chartGroup = New RibbonGroup("Chart", My.Resources.Chart)
        homeTab.Groups.Add(chartGroup)

        'Add the chart gallery tool to the group
        chartGroup.Tools.AddTool("Chart Types")

    End Sub

    ''' <summary>
    ''' The left area gets new ButtonTool objects keyed like the root tools. Each takes its Image
    ''' object from ilLarge through the LargeImageIndex constants. The right area and the footer get
    ''' instances of existing root tools by key.
    ''' </summary>
    Private Sub InitializeApplicationMenu()
        Dim appMenu = Me.ultraToolbarsManager1.Ribbon.ApplicationMenu

        Dim newTool As ToolBase = New ButtonTool("New")
        newTool.SharedProps.Caption = My.Resources.NewCaption
        ' CustomizedImage takes an Image, not an index. LargeImageIndexNew is 1, so this is
        ' ilLarge.Images(1).
        newTool.CustomizedImage = Me.ilLarge.Images(LargeImageIndexNew)

        appMenu.ToolAreaLeft.Tools.Add(newTool)

        Dim openTool As ToolBase = New ButtonTool("Open")
        openTool.SharedProps.Caption = My.Resources.Open
        openTool.CustomizedImage = Me.ilLarge.Images(LargeImageIndexOpen)
        appMenu.ToolAreaLeft.Tools.Add(openTool)

        Dim saveTool As ToolBase = New ButtonTool("Save")
        saveTool.SharedProps.Caption = My.Resources.Save
        saveTool.CustomizedImage = Me.ilLarge.Images(LargeImageIndexSave)
        appMenu.ToolAreaLeft.Tools.Add(saveTool)

        Dim closeTool As ToolBase = New ButtonTool("Close")
        closeTool.SharedProps.Caption = My.Resources.Close
        closeTool.CustomizedImage = Me.ilLarge.Images(LargeImageIndexClose)
        ' IsFirstInGroup on Close starts a new group, which separates it from New, Open and Save
        ' above.
        closeTool.InstanceProps.IsFirstInGroup = True
        appMenu.ToolAreaLeft.Tools.Add(closeTool)

        'Show a label and the list of recently used documents on the right
        appMenu.ToolAreaRight.Tools.AddTool("Recently Used")
        appMenu.ToolAreaRight.Tools("Recently Used").SharedProps.Caption = My.Resources.RecentlyUsed

        appMenu.ToolAreaRight.Tools.AddTool("MRU")

        'Set the display style of label tools in the right area
        appMenu.ToolAreaRight.Settings.LabelDisplayStyle = CType(2, LabelMenuDisplayStyle)

        'Add the Exit button to the footer toolbar
        appMenu.FooterToolbar.Tools.AddTool("Exit").SharedProps.Caption = My.Resources.ExitCaption

        appMenu.FooterToolbar.Settings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)

    End Sub
    Private Sub InitializeQuickAccessToolbar()
        'Add instances of existing tools to the QuickAccessToolbar by key
        Dim qat = Me.ultraToolbarsManager1.Ribbon.QuickAccessToolbar
        ' A fixed starting location. Form1_Load later copies it into cboQatPosition, and the user
        ' can change it through that combo.
        qat.Location = QuickAccessToolbarLocation.AboveRibbon

        Dim saveTool As ToolBase = qat.Tools.AddTool("Save")
        saveTool.SharedProps.Caption = My.Resources.Save

        Dim undoTool As ToolBase = qat.Tools.AddTool("Undo")
        undoTool.SharedProps.Caption = My.Resources.Undo

        Dim redoTool As ToolBase = qat.Tools.AddTool("Redo")
        redoTool.SharedProps.Caption = My.Resources.Redo
        ' Marks the Undo instance as the start of a group, separating Save from Undo and Redo. It
        ' is set through the reference kept from AddTool, after Redo has been added.
        undoTool.InstanceProps.IsFirstInGroup = True


        '-------------------------------------------------------------------------------------------------------------
        'Tools offered in the QAT's context menu
        '-------------------------------------------------------------------------------------------------------------
        qat.ContextMenuTools.AddTool("New")
        qat.ContextMenuTools.AddTool("Open")
        qat.ContextMenuTools.AddTool("Save")
        qat.ContextMenuTools.AddTool("Undo")
        qat.ContextMenuTools.AddTool("Redo")

        'Add the Clipboard group to the QAT
        Dim clipboardGroup = Me.ultraToolbarsManager1.Ribbon.Tabs("Home").Groups("Clipboard")
        clipboardGroup.AddToQuickAccessToolbar()

    End Sub

    ''' <summary>
    ''' Registers every root tool in the manager. The tab, QAT and menu builders only place
    ''' instances of these keys.
    ''' </summary>
    Private Overloads Sub CreateTools()

        'Create ButtonTools for common tools
        Dim commonToolNames() As String = {"Bold", "Italic", "Underline", "StrikeThrough", "DoubleUnderline", _
                                           "LeftAlign", "CenterAlign", "RightAlign", "Justify", _
                                           "Cut", "Copy", "Paste", "Undo", "Redo", _
                                           "Save", "New", "Open", "Exit"}


        ' Each name serves as key, caption and small image index, and no large image is set. For
        ' example, "Bold" gets small image 0 and "Exit" gets 17, so ilSmall must hold at least 18
        ' images in this order.
        For commonToolCounter = 0 To commonToolNames.Length - 1
            Me.CreateButtonTool(commonToolNames(commonToolCounter), _
                                commonToolNames(commonToolCounter), _
                                commonToolCounter, _
                                -1)
        Next commonToolCounter

        ' Large images are added afterwards for four tools only. "Paste" gets large image 5, while
        ' its small image stays 11 from the loop.
        Me.ultraToolbarsManager1.Tools("Save").SharedProps.AppearancesLarge.Appearance.Image = LargeImageIndexSave
        Me.ultraToolbarsManager1.Tools("New").SharedProps.AppearancesLarge.Appearance.Image = LargeImageIndexNew
        Me.ultraToolbarsManager1.Tools("Open").SharedProps.AppearancesLarge.Appearance.Image = LargeImageIndexOpen
        Me.ultraToolbarsManager1.Tools("Paste").SharedProps.AppearancesLarge.Appearance.Image = LargeImageIndexPaste


        '***********************************************************
        'Save as
        '***********************************************************
        Me.CreateButtonTool("SaveAs", My.Resources.SaveAs, -1, LargeImageIndexSaveAs)

        '***********************************************************
        'Close
        '***********************************************************
        Me.CreateButtonTool("Close", My.Resources.Close, -1, LargeImageIndexClose)


        '***************************************************************************************************
        '                             Gallery Tool - Chart Types
        '***************************************************************************************************
        Me.CreateChartGalleryTool()

        '***************************************************************************************************
        '                             FontListTool - FontName
        '***************************************************************************************************
        Dim fontListTool As New FontListTool("FontName") 'Shows all available fonts		
        Me.ultraToolbarsManager1.Tools.Add(fontListTool)
        '***************************************************************************************************
        '                             ComboBoxTool - FontSize
        '***************************************************************************************************
        Dim fontSizeTool As New ComboBoxTool("FontSize")
        ' Sixteen sizes from 8 to 72. Each ValueListItem holds an Integer value, not text.
        fontSizeTool.ValueList.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() _
                                                       {New ValueListItem(8), _
                                                        New ValueListItem(9), _
                                                        New ValueListItem(10), _
                                                        New ValueListItem(11), _
                                                        New ValueListItem(12), _
                                                        New ValueListItem(14), _
                                                        New ValueListItem(16), _
                                                        New ValueListItem(18), _
                                                        New ValueListItem(20), _
                                                        New ValueListItem(22), _
                                                        New ValueListItem(24), _
                                                        New ValueListItem(26), _
                                                        New ValueListItem(28), _
                                                        New ValueListItem(36), _
                                                        New ValueListItem(48), _
                                                        New ValueListItem(72)})
        Me.ultraToolbarsManager1.Tools.Add(fontSizeTool)


        'Tools used as the dialog box launchers of the Clipboard and Font groups
        Dim clipboardLauncherTool As ButtonTool = Me.CreateButtonTool("ClipboardDialogLauncher", My.Resources.Clipboard, -1, -1)
        Dim fontLauncherTool As ButtonTool = Me.CreateButtonTool("FontDialogLauncher", My.Resources.Font, -1, -1)

        'Set the ToolTipTextFormatted properties to empty strings
        Dim tooltipText = ""
        clipboardLauncherTool.SharedProps.ToolTipTextFormatted = tooltipText
        fontLauncherTool.SharedProps.ToolTipTextFormatted = tooltipText


        'Create a list tool with a few recent documents in it
        Dim mru As New ListTool("MRU")

        ' Item keys are doc1 to doc3. Each display text is the Document resource string followed
        ' by a space and the number.
        mru.ListToolItems.Add("doc1", My.Resources.Document & " 1")
        mru.ListToolItems.Add("doc2", My.Resources.Document & " 2")
        mru.ListToolItems.Add("doc3", My.Resources.Document & " 3")
        Me.ultraToolbarsManager1.Tools.Add(mru)

        Dim recentDocument As New LabelTool("Recently Used")
        recentDocument.SharedProps.Caption = My.Resources.RecentlyUsed
        Me.ultraToolbarsManager1.Tools.Add(recentDocument)

    End Sub
    ''' <summary>
    ''' A negative index leaves that appearance image unset, and callers pass -1 to skip one or both
    ''' images. The tool is added to the manager's root collection and returned so callers can set
    ''' more properties on it.
    ''' </summary>
    Private Function CreateButtonTool(ByVal key As String, ByVal caption As String, ByVal smallImageIndex As Integer, ByVal largeImageIndex As Integer) As ButtonTool
        Dim newTool As New ButtonTool(key)
        newTool.SharedProps.Caption = caption
        If smallImageIndex >= 0 Then
            newTool.SharedProps.AppearancesSmall.Appearance.Image = smallImageIndex
        End If
        If largeImageIndex >= 0 Then
            newTool.SharedProps.AppearancesLarge.Appearance.Image = largeImageIndex
        End If
        Me.ultraToolbarsManager1.Tools.Add(newTool)
        Return newTool
    End Function
    ''' <summary>
    ''' Builds the chart gallery in three passes: top-level items from ChartNames, one item group
    ''' per chart category, and one filter per group plus an "All" filter. The gallery is registered
    ''' in the manager at the end.
    ''' </summary>
    Private Function CreateChartGalleryTool() As PopupGalleryTool
        Dim galleryToolName = "Chart Types"


        Dim chartGalleryTool As PopupGalleryTool = New PopupGalleryTool(galleryToolName)

        chartGalleryTool.SharedProps.Caption = My.Resources.ChartTypes
        chartGalleryTool.ShowItemText = CType(3, ShowGalleryItemText)

        ' The gallery's own large image is the first chart image, index 6, which "Area 3D" also
        ' uses.
        chartGalleryTool.SharedProps.AppearancesLarge.Appearance.Image = LargeImageIndexFirstChart

        'Limit the number of columns shown in the preview and the dropdown
        chartGalleryTool.MinPreviewColumns = 3
        ' The preview on the ribbon shows between 3 and 6 columns, and the dropdown shows at least
        ' 3.
        chartGalleryTool.MaxPreviewColumns = 6

        chartGalleryTool.MinDropDownColumns = 3

        'Top Level Items
        Dim counter As Integer
        ' Image index is position plus 6. For example, counter 0 gives "Area 3D" image 6 and
        ' counter 28 gives "Pie" image 34.
        For counter = 0 To ChartNames.Length - 1
            Dim key As String = ChartNames(counter)
            Dim item = chartGalleryTool.Items.Add(key)
            item.ToolTipText = key
            item.Settings.Appearance.Image = counter + LargeImageIndexFirstChart
        Next

        'Group Items
        Dim chartGroups As String()() = {ChartGroupsArea, ChartGroupsBar, ChartGroupsBubble, _
                                        ChartGroupsCandle, ChartGroupsColumn, ChartGroupsDoughnut, _
                                        ChartGroupsHeat, ChartGroupsLine, ChartGroupsMisc, _
                                        ChartGroupsPie, ChartGroupsPyramid, ChartGroupsRadar}

        ' Parallel to chartGroups: element i names group i. Both arrays list Area, Bar, Bubble,
        ' Candle, Column, Doughnut, Heat, Line, Misc, Pie, Pyramid, Radar, so any change must be
        ' made at the same position in both.
        Dim chartGroupNames As String() = {My.Resources.Area, My.Resources.Bar, _
                                            My.Resources.Bubble, My.Resources.Candle, _
                                            My.Resources.Column, My.Resources.Doughnut, _
                                            My.Resources.Heat, My.Resources.Line, _
                                            My.Resources.Misc, My.Resources.Pie, _
                                            My.Resources.Pyramid, My.Resources.Radar}

        ' Each pass creates a group keyed by its resource name, fills it by chart name, and adds a
        ' filter with the same key that holds only this group. For example, at index 3 the Candle
        ' group gets the single item "Candle".
        For groupCounter = 0 To chartGroups.Length - 1
            Dim group As String() = chartGroups(groupCounter)
            Dim groupName As String = chartGroupNames(groupCounter)
            Dim galleryItemGroup = chartGalleryTool.Groups.Add(groupName)
            galleryItemGroup.Text = groupName
            Dim counter2 As Integer
            Dim item As String
            For counter2 = 0 To group.Length - 1
                item = group(counter2)
                ' The strings added here are the keys of the top-level items, so renaming a chart
                ' means changing ChartNames and the group arrays together.
                galleryItemGroup.Items.Add(item)
            Next counter2

            'Create a group filter that contains only this group
            chartGalleryTool.GroupFilters.Add(groupName).Groups.Add(groupName)

        Next groupCounter

        'Add a filter that shows all the groups
        Dim allGroupFilter = chartGalleryTool.GroupFilters.Add("All")
        ' Group and filter keys are resource strings. They must differ from each other and from
        ' "All" for the per-group filters and this filter to stay distinct. AddRange puts all
        ' twelve groups into this filter.
        allGroupFilter.Text = My.Resources.All
        allGroupFilter.Groups.AddRange(chartGroupNames)

        'Select the All filter initially
        chartGalleryTool.SelectedGroupFilterKey = "All"

        ' The returned reference is not used by CreateTools, so registration here is what makes
        ' "Chart Types" available by key.
        Me.ultraToolbarsManager1.Tools.Add(chartGalleryTool)

        Return chartGalleryTool
    End Function

    'This method shows applying the horizontal group layout.
    Private Overloads Sub CreateHorizontalGroupTab()
        ' Builds three groups that differ only in LayoutAlignment (Near, Center, Far). All three
        ' use horizontal layout and large preferred tools.
        Dim ribbon = Me.ultraToolbarsManager1.Ribbon

#Region "Creating a tab"
        Dim newRibbonTab = New RibbonTab("Horizontal Groups", My.Resources.HorizontalGroups)
        ribbon.Tabs.Add(newRibbonTab)

        'This tab will consist of three ribbon groups
        Dim nearGroup = New RibbonGroup("Near", My.Resources.Near)
        newRibbonTab.Groups.Add(nearGroup)

        Dim centerGroup = New RibbonGroup("Center", My.Resources.Center)
        newRibbonTab.Groups.Add(centerGroup)

        Dim farGroup = New RibbonGroup("Far", My.Resources.Far)
        newRibbonTab.Groups.Add(farGroup)

        'Set the LayoutDirection for all three groups
        nearGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal
        centerGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal
        farGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal

        'Set the preferred size of the tools in each group
        nearGroup.PreferredToolSize = RibbonToolSize.Large
        centerGroup.PreferredToolSize = RibbonToolSize.Large
        farGroup.PreferredToolSize = RibbonToolSize.Large

        'Set the alignment of the tools within each group
        nearGroup.LayoutAlignment = RibbonGroupLayoutAlignment.Near
        centerGroup.LayoutAlignment = RibbonGroupLayoutAlignment.Center
        farGroup.LayoutAlignment = RibbonGroupLayoutAlignment.Far
#End Region

#Region "Creating horizontal group tools"

        'Create a combo and three buttons shared by all three groups
        Dim horizontalGroupCombo = New ComboBoxTool("horizontalGroupCombo")
        Dim horizontalGroupButton1 = New ButtonTool("horizontalGroupButton1")
        Dim horizontalGroupButton2 = New ButtonTool("horizontalGroupButton2")
        Dim horizontalGroupButton3 = New ButtonTool("horizontalGroupButton3")

        horizontalGroupCombo.SharedProps.Caption = My.Resources.Combo
        horizontalGroupButton1.SharedProps.Caption = "1"
        horizontalGroupButton2.SharedProps.Caption = "2"
        horizontalGroupButton3.SharedProps.Caption = "3"

        ' The four root tools are registered once. Every placement in the loop below is a separate
        ' instance with its own InstanceProps.
        Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {horizontalGroupCombo, _
                                                 horizontalGroupButton1, _
                                                 horizontalGroupButton2, _
                                                 horizontalGroupButton3})

        ' Counter 0, 1 and 2 select the near, center and far groups. Each group gets the same ten
        ' instances: the combo, then buttons 1 to 3 three times. The first set is split into Group
        ' 1 (buttons 1 and 2) and Group 2 (button 3), the second has no settings, and the third
        ' puts all three buttons in Group 3.
        For counter = 0 To 2
            Dim currentGroup As RibbonGroup
            If counter = 0 Then
                currentGroup = nearGroup
            ElseIf counter = 1 Then
                currentGroup = centerGroup
            Else
                currentGroup = farGroup
            End If

            ' The combo instance gets no ButtonGroup or size settings.
            currentGroup.Tools.AddTool("horizontalGroupCombo")
            Dim tool1 = currentGroup.Tools.AddTool("horizontalGroupButton1")
            Dim tool2 = currentGroup.Tools.AddTool("horizontalGroupButton2")

            ' MinimumSizeOnRibbon Large keeps this instance from being shrunk below large size
            ' when the group narrows.
            tool1.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool2.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large

            'Group the two buttons together
            tool1.InstanceProps.ButtonGroup = "Group 1"
            tool2.InstanceProps.ButtonGroup = "Group 1"

            'The third button goes into a button group of its own
            Dim tool3 = currentGroup.Tools.AddTool("horizontalGroupButton3")
            tool3.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool3.InstanceProps.ButtonGroup = "Group 2"

            'Add the buttons again without settings
            currentGroup.Tools.AddTool("horizontalGroupButton1")
            currentGroup.Tools.AddTool("horizontalGroupButton2")
            currentGroup.Tools.AddTool("horizontalGroupButton3")

            Dim tool4 = currentGroup.Tools.AddTool("horizontalGroupButton1")
            Dim tool5 = currentGroup.Tools.AddTool("horizontalGroupButton2")
            Dim tool6 = currentGroup.Tools.AddTool("horizontalGroupButton3")

            tool4.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool5.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool6.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large


            ' The same ButtonGroup names are reused in all three ribbon groups.
            tool4.InstanceProps.ButtonGroup = "Group 3"
            tool5.InstanceProps.ButtonGroup = "Group 3"
            tool6.InstanceProps.ButtonGroup = "Group 3"

        Next counter

#End Region
    End Sub

    'This method shows applying the vertical group layout.	
    Private Overloads Sub CreateVerticalGroupTab()
        ' Same structure as CreateHorizontalGroupTab, except the layout is vertical and there is
        ' no combo.
        Dim ribbon = Me.ultraToolbarsManager1.Ribbon
#Region "Creating a tab"
        Dim newRibbonTab = New RibbonTab("Vertical Groups", My.Resources.VerticalGroups)
        ribbon.Tabs.Add(newRibbonTab)

        'This tab will consist of three ribbon groups
        Dim nearGroup = New RibbonGroup("Near", My.Resources.Near)
        newRibbonTab.Groups.Add(nearGroup)

        Dim centerGroup = New RibbonGroup("Center", My.Resources.Center)
        newRibbonTab.Groups.Add(centerGroup)

        Dim farGroup = New RibbonGroup("Far", My.Resources.Far)
        newRibbonTab.Groups.Add(farGroup)

        'Set the LayoutDirection for all three groups
        nearGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical
        centerGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical
        farGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical

        'Set the preferred size of the tools in each group
        nearGroup.PreferredToolSize = RibbonToolSize.Large
        centerGroup.PreferredToolSize = RibbonToolSize.Large
        farGroup.PreferredToolSize = RibbonToolSize.Large

        'Set the alignment of the tools within each group
        nearGroup.LayoutAlignment = RibbonGroupLayoutAlignment.Near
        centerGroup.LayoutAlignment = RibbonGroupLayoutAlignment.Center
        farGroup.LayoutAlignment = RibbonGroupLayoutAlignment.Far
#End Region

#Region "Creating vertical group tools"
        'Create three buttons shared by all three groups
        Dim verticalGroupButton1 = New ButtonTool("verticalGroupButton1")
        Dim verticalGroupButton2 = New ButtonTool("verticalGroupButton2")
        Dim verticalGroupButton3 = New ButtonTool("verticalGroupButton3")

        verticalGroupButton1.SharedProps.Caption = "1"
        verticalGroupButton2.SharedProps.Caption = "2"
        verticalGroupButton3.SharedProps.Caption = "3"

        Me.ultraToolbarsManager1.Tools.AddRange(New ToolBase() {verticalGroupButton1, _
                                                                verticalGroupButton2, _
                                                                verticalGroupButton3})

        ' Each group receives these instances in order: 1; 1 (starts a group), 2; 1 (starts a
        ' group), 2, 3; then 1 and 2 in Group 1 and 3 in Group 2, all three at minimum large size.
        For counter = 0 To 2
            Dim currentGroup As RibbonGroup
            If counter = 0 Then
                currentGroup = nearGroup
            ElseIf counter = 1 Then
                currentGroup = centerGroup
            Else
                currentGroup = farGroup
            End If

            currentGroup.Tools.AddTool("verticalGroupButton1")
            ' The property is set on the instance AddTool returns. The instance of button 1 added
            ' just above keeps its defaults.
            currentGroup.Tools.AddTool("verticalGroupButton1").InstanceProps.IsFirstInGroup = True
            currentGroup.Tools.AddTool("verticalGroupButton2")

            currentGroup.Tools.AddTool("verticalGroupButton1").InstanceProps.IsFirstInGroup = True
            currentGroup.Tools.AddTool("verticalGroupButton2")
            currentGroup.Tools.AddTool("verticalGroupButton3")

            'Group the two buttons together
            Dim tool1 = currentGroup.Tools.AddTool("verticalGroupButton1")
            Dim tool2 = currentGroup.Tools.AddTool("verticalGroupButton2")
            tool1.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool2.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool1.InstanceProps.ButtonGroup = "Group 1"
            tool2.InstanceProps.ButtonGroup = "Group 1"

            'Adding the third tool with a MinimumSizeOnRibbon to the ButtonGroup "Group 2"
            Dim tool3 = currentGroup.Tools.AddTool("verticalGroupButton3")
            tool3.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large
            tool3.InstanceProps.ButtonGroup = "Group 2"
        Next counter

#End Region

    End Sub

    ''' <summary>
    ''' Four groups, each with its own resizing rules. Groups.Add(key) returns the new RibbonGroup,
    ''' and its caption is set separately from a resource.
    ''' </summary>
    Private Overloads Sub CreateResizableGroupTab()

        Dim ribbon = Me.ultraToolbarsManager1.Ribbon
        Dim resizingTab = New RibbonTab("Resizing Demo", My.Resources.ResizingDemo)
        ribbon.Tabs.Add(resizingTab)

#Region "Creating vertical groups"
        'We create this first group as a vertical group
        Dim largeToolsGroup = resizingTab.Groups.Add("Large Tools")
        largeToolsGroup.Caption = My.Resources.LargeTools

        ' Captions are set through SharedProps again with the same resources used in other
        ' builders. The last assignment applies to every instance of the key.
        Dim newTool As ToolBase = largeToolsGroup.Tools.AddTool("New")
        newTool.SharedProps.Caption = My.Resources.NewCaption

        Dim openTool As ToolBase = largeToolsGroup.Tools.AddTool("Open")
        openTool.SharedProps.Caption = My.Resources.Open

        Dim saveTool As ToolBase = largeToolsGroup.Tools.AddTool("Save")
        saveTool.SharedProps.Caption = My.Resources.Save

        'Show these tools with their image only
        newTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.ImageOnly
        openTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.ImageOnly
        saveTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.ImageOnly

        'Add a SaveAs tool that always shows its image only
        Dim saveAsTool As ToolBase = largeToolsGroup.Tools.AddTool("SaveAs")
        saveAsTool.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.ImageOnly
        ' The minimum size equals the preferred size, so SaveAs stays image-only at every width.
        ' New, Open and Save only prefer image-only.
        saveAsTool.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.ImageOnly

#End Region

#Region "Creating horizontal group"
        Dim horizontalGroup = resizingTab.Groups.Add("Horizontal")
        horizontalGroup.Caption = My.Resources.Horizontal
        horizontalGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal

        horizontalGroup.PreferredToolSize = RibbonToolSize.Normal

        ' Four button groups: Font, Align, Clipboard and Undo. The alignment tools get their
        ' resource captions here because CreateTools gave them their key names as captions.
        horizontalGroup.Tools.AddTool("Bold").InstanceProps.ButtonGroup = "Font"
        horizontalGroup.Tools.AddTool("Italic").InstanceProps.ButtonGroup = "Font"
        horizontalGroup.Tools.AddTool("Underline").InstanceProps.ButtonGroup = "Font"
        horizontalGroup.Tools.AddTool("StrikeThrough").InstanceProps.ButtonGroup = "Font"
        horizontalGroup.Tools.AddTool("DoubleUnderline").InstanceProps.ButtonGroup = "Font"

        horizontalGroup.Tools.AddTool("LeftAlign").InstanceProps.ButtonGroup = "Align"
        ' Indexes the group's collection by key to reach the instance just added, then sets the
        ' caption shared by all instances of that key.
        horizontalGroup.Tools("LeftAlign").SharedProps.Caption = My.Resources.LeftAlign
        horizontalGroup.Tools.AddTool("CenterAlign").InstanceProps.ButtonGroup = "Align"
        horizontalGroup.Tools("CenterAlign").SharedProps.Caption = My.Resources.CenterAlign
        horizontalGroup.Tools.AddTool("RightAlign").InstanceProps.ButtonGroup = "Align"
        horizontalGroup.Tools("RightAlign").SharedProps.Caption = My.Resources.RightAlign
        horizontalGroup.Tools.AddTool("Justify").InstanceProps.ButtonGroup = "Align"
        horizontalGroup.Tools("Justify").SharedProps.Caption = My.Resources.Justify

        horizontalGroup.Tools.AddTool("Cut").InstanceProps.ButtonGroup = "Clipboard"

        horizontalGroup.Tools.AddTool("Copy").InstanceProps.ButtonGroup = "Clipboard"

        horizontalGroup.Tools.AddTool("Paste").InstanceProps.ButtonGroup = "Clipboard"

        horizontalGroup.Tools.AddTool("Undo").InstanceProps.ButtonGroup = "Undo"
        horizontalGroup.Tools.AddTool("Redo").InstanceProps.ButtonGroup = "Undo"

        'Keep this group from collapsing
        horizontalGroup.Settings.CanCollapse = Infragistics.Win.DefaultableBoolean.[False]

#End Region

#Region "Creating a gallery group"
        Dim galleryGroup = resizingTab.Groups.Add("Gallery")
        galleryGroup.Caption = My.Resources.Gallery

        ' pgt is this group's gallery instance. Its minimum size is set below, after New and Open
        ' have been added.
        Dim pgt = galleryGroup.Tools.AddTool("Chart Types")

        ' New and Open are added again here as image-only instances beside the gallery.
        galleryGroup.Tools.AddTool("New").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.ImageOnly
        galleryGroup.Tools.AddTool("Open").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.ImageOnly

        ' Keeps the gallery at large size as the tab narrows.
        pgt.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large

        'Keep this group from collapsing
        galleryGroup.Settings.CanCollapse = Infragistics.Win.DefaultableBoolean.[False]

#End Region

#Region "Creating a normal tools group"
        Dim normalGroup = resizingTab.Groups.Add("Normal Tools")
        normalGroup.Caption = My.Resources.NormalTools

        normalGroup.Tools.AddTool("Cut")

        normalGroup.Tools.AddTool("Copy")

        ' Starts a new group at Undo, so a separator divides Cut and Copy from Undo and Redo.
        normalGroup.Tools.AddTool("Undo").InstanceProps.IsFirstInGroup = True

        normalGroup.Tools.AddTool("Redo")

#End Region
    End Sub


    ''' <summary>
    ''' Creates one tab and attaches it to a contextual tab group with a caption.
    ''' </summary>
    Private Overloads Sub CreateContextualTab()
        Dim ribbon = Me.ultraToolbarsManager1.Ribbon

        Dim newRibbonTab = New RibbonTab("Contextual Tab", My.Resources.ContextualTab)
        ribbon.Tabs.Add(newRibbonTab)

        'Create a contextual tab group
        Dim tabGroup1 = New ContextualTabGroup("ContextualTabGroup1")

        ' The group joins the ribbon's ContextualTabGroups collection before the tab is attached
        ' to it.
        ribbon.ContextualTabGroups.Add(tabGroup1)

        tabGroup1.Caption = My.Resources.ContextualTabs
        ' Visible makes this contextual group, and so its tab, show from startup.
        tabGroup1.Visible = True

        'Add the tab to the contextual tab group
        newRibbonTab.ContextualTabGroup = tabGroup1


    End Sub
#End Region

#Region "Helper Functions to Display Message"
    ''' <summary>
    ''' Every overload turns its argument into text and calls the string overload at the end of the
    ''' region, which is the only one that writes to lstEvents. An empty parameter string still adds
    ''' a trailing space after the name.
    ''' </summary>
    Private Sub LogEvent(ByVal eventName As String)
        Me.LogEvent(eventName, String.Empty)
    End Sub
    Private Sub LogEvent(ByVal eventName As String, ByVal tab As RibbonTab)
        ' Needs a tab that is not Nothing: calling ToString on Nothing throws
        ' NullReferenceException. The group and tool overloads below have the same requirement.
        Me.LogEvent(eventName, tab.ToString)
    End Sub
    Private Sub LogEvent(ByVal eventName As String, ByVal group As RibbonGroup)
        Me.LogEvent(eventName, group.ToString)
    End Sub
    Private Sub LogEvent(ByVal eventName As String, ByVal tool As ToolBase)
        Me.LogEvent(eventName, tool.ToString)
    End Sub
    Private Sub LogEvent(ByVal eventName As String, ByVal tool As PopupGalleryTool, ByVal item As GalleryToolItem)
        ' The resource strings become part of the format pattern, so they must not contain braces.
        ' String.Format calls ToString on the tool and the item to fill {0} and {1}.
        Me.LogEvent(eventName, String.Format(My.Resources.Tool & ": {0} " & My.Resources.Item & ":{1}", tool, item))
    End Sub

    Private Sub LogEvent(ByVal eventName As String, ByVal parameters As String)
        ' Items.Add returns the new entry's index. Assigning it to TopIndex scrolls the list so
        ' the newest event is visible.
        Dim index = Me.lstEvents.Items.Add(eventName & " " & parameters)
        Me.lstEvents.TopIndex = index
    End Sub

#End Region

#Region "Event Handlers for Control Related to the Runtime Customization"
    Private Sub chkRibbonMinimized_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRibbonMinimized.CheckedChanged
        ' The cast assumes the event comes from an UltraCheckEditor. Minimizing leaves only the
        ' tab headers shown.
        Me.ultraToolbarsManager1.Ribbon.IsMinimized = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked
    End Sub

    Private Sub cboQatPosition_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboQatPosition.SelectionChanged

        ' Value is a QuickAccessToolbarLocation item added in Form1_Load; typed text or Nothing
        ' leaves the location as it is.
        If TypeOf CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value Is QuickAccessToolbarLocation Then
            Me.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.Location = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, QuickAccessToolbarLocation)
        End If
    End Sub

    Private Sub ultraToolbarsManager1_AfterRibbonTabSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.RibbonTabEventArgs) Handles ultraToolbarsManager1.AfterRibbonTabSelected
        ' After logging, selects the ultraTabControl1 tab with the same key as the ribbon tab.
        ' ultraTabControl1 is expected to have a tab for every ribbon tab key, including
        ' "Additional Info" and "Contextual Tab".
        Me.LogEvent("AfterRibbonTabSelected", e.Tab)
        Me.ultraTabControl1.Tabs(e.Tab.Key).Selected = True
    End Sub


    Private Sub cboColorScheme_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColorScheme.SelectionChanged

        ' As in the QAT combo: only an Office2007ColorScheme item added in Form1_Load is applied.
        If TypeOf CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value Is Office2007ColorScheme Then
            Infragistics.Win.Office2007ColorTable.ColorScheme = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Office2007ColorScheme)
        End If
    End Sub


    Private Sub ultraToolbarsManager1_AfterApplicationMenuCloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraToolbarsManager1.AfterApplicationMenuCloseUp
        ' Logs the name only, with no arguments.
        Me.LogEvent("AfterApplicationMenuCloseUp")
    End Sub

    Private Sub ultraToolbarsManager1_AfterApplicationMenuDropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ultraToolbarsManager1.AfterApplicationMenuDropDown
        Me.LogEvent("AfterApplicationMenuDropDown")
    End Sub

    Private Sub ultraToolbarsManager1_AfterRibbonGroupCloseUp(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.RibbonGroupEventArgs) Handles ultraToolbarsManager1.AfterRibbonGroupCloseUp
        ' Logs the group whose dropdown has closed.
        Me.LogEvent("AfterRibbonGroupCloseUp", e.Group)

    End Sub

    Private Sub ultraToolbarsManager1_AfterRibbonGroupDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.RibbonGroupEventArgs) Handles ultraToolbarsManager1.AfterRibbonGroupDropDown
        ' Logs the group whose dropdown has opened.
        Me.LogEvent("AfterRibbonGroupDropDown", e.Group)
    End Sub

    Private Sub ultraToolbarsManager1_AfterRibbonTabCloseUp(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.RibbonTabEventArgs) Handles ultraToolbarsManager1.AfterRibbonTabCloseUp
        Me.LogEvent("AfterRibbonTabCloseUp", e.Tab)
    End Sub

    Private Sub ultraToolbarsManager1_AfterRibbonTabDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.RibbonTabEventArgs) Handles ultraToolbarsManager1.AfterRibbonTabDropDown
        Me.LogEvent("AfterRibbonTabDropDown", e.Tab)
    End Sub

    Private Sub ultraToolbarsManager1_BeforeApplicationMenuDropDown(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ultraToolbarsManager1.BeforeApplicationMenuDropDown
        ' The handler never sets Cancel, so the menu always opens after logging.
        Me.LogEvent("BeforeApplicationMenuDropDown")
    End Sub

    Private Sub ultraToolbarsManager1_BeforeRibbonGroupDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeRibbonGroupDropDownEventArgs) Handles ultraToolbarsManager1.BeforeRibbonGroupDropDown
        ' Logs the group and leaves the event arguments unchanged, so the dropdown proceeds.
        Me.LogEvent("BeforeRibbonGroupDropDown", e.Group)

    End Sub

    Private Sub ultraToolbarsManager1_BeforeRibbonTabDropDown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeRibbonTabDropDownEventArgs) Handles ultraToolbarsManager1.BeforeRibbonTabDropDown
        ' Logs the tab and leaves the event arguments unchanged, so the dropdown proceeds.
        Me.LogEvent("BeforeRibbonTabDropDown", e.Tab)
    End Sub

    Private Sub ultraToolbarsManager1_BeforeRibbonTabSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeRibbonTabSelectedEventArgs) Handles ultraToolbarsManager1.BeforeRibbonTabSelected
        ' Logs the tab about to be selected. AfterRibbonTabSelected then logs again and syncs the
        ' tab control.
        Me.LogEvent("BeforeRibbonTabSelected", e.Tab)
    End Sub


    Private Sub ultraToolbarsManager1_BeforeToolbarListDropdown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolbarListDropdownEventArgs) Handles ultraToolbarsManager1.BeforeToolbarListDropdown
        ' Logs the name only, with no arguments.
        Me.LogEvent("BeforeToolbarListDropdown")

    End Sub

    Private Sub ultraToolbarsManager1_GalleryToolActiveItemChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.GalleryToolItemEventArgs) Handles ultraToolbarsManager1.GalleryToolActiveItemChange

        ' Goes through the gallery overload, which formats both the tool and the item.
        Me.LogEvent("GalleryToolActiveItemChange", e.GalleryTool, e.Item)
    End Sub

    Private Sub ultraToolbarsManager1_GalleryToolFilterChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.GalleryToolFilterChangeEventArgs) Handles ultraToolbarsManager1.GalleryToolFilterChange
        ' Builds the same pattern as the gallery overload but with a Filter label. The filter is
        ' one of those created in CreateChartGalleryTool.
        Me.LogEvent("GalleryToolFilterChange", String.Format(My.Resources.Tool & ": {0} " & My.Resources.Filter & ":{1}", e.GalleryTool, e.Filter))
    End Sub

    Private Sub ultraToolbarsManager1_GalleryToolItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.GalleryToolItemEventArgs) Handles ultraToolbarsManager1.GalleryToolItemClick
        Me.LogEvent("GalleryToolItemClick", e.GalleryTool, e.Item)
    End Sub

    Private Sub ultraToolbarsManager1_QuickAccessToolbarModified(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.QuickAccessToolbarModifiedEventArgs) Handles ultraToolbarsManager1.QuickAccessToolbarModified
        ' The change type is an enum, logged by its name.
        Me.LogEvent("QuickAccessToolbarModified", e.QuickAccessToolbarChangeType.ToString)
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        ' Clicks are only logged. No tool, Exit included, performs any action here.
        Me.LogEvent("ToolClick", e.Tool)
    End Sub

    Private Sub ultraToolbarsManager1_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles ultraToolbarsManager1.ToolValueChanged
        ' Logs the tool whose value changed.
        Me.LogEvent("ToolValueChanged", e.Tool)
    End Sub

    Private Sub ultraToolbarsManager1_BeforeToolDropdown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles ultraToolbarsManager1.BeforeToolDropdown
        ' Logs the tool before its dropdown opens and does not change the event arguments.
        Me.LogEvent("BeforeToolDropdown", e.Tool)

    End Sub

    Private Sub ultraToolbarsManager1_AfterToolDropdown(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles ultraToolbarsManager1.AfterToolDropdown
        ' Pairs with BeforeToolDropdown and AfterToolCloseup, so one dropdown produces three log
        ' lines.
        Me.LogEvent("AfterToolDropdown", e.Tool)
    End Sub

    Private Sub ultraToolbarsManager1_AfterToolCloseup(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles ultraToolbarsManager1.AfterToolCloseup
        ' Logs the tool after its dropdown closes.
        Me.LogEvent("AfterToolCloseup", e.Tool)
    End Sub
#End Region

End Class
