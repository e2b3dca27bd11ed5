' Builds a ribbon demo on a form: it registers every tool once in the toolbars manager's root
' Tools collection by key, then places instances of those keys on ribbon tabs, groups, the two
' application menu styles and the Quick Access Toolbar. Form1_Load drives the setup inside a
' BeginUpdate/EndUpdate pair and only then fills the sample combo boxes, because those combos read
' and write ribbon settings. The combo, check box and button handlers then push the user's choices
' into the manager: toolbar style, file menu style, QAT location, color scheme, minimized state
' and which appearance object a property grid edits. The order matters: tool creation must come
' before any AddTool call that names a key, since those calls add instances of tools that already
' exist.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class Form1


    Private Shadows Const LargeImageIndexOpen As Integer = 0
    Private Shadows Const LargeImageIndexNew As Integer = 1
    Private Shadows Const LargeImageIndexClose As Integer = 2
    Private Shadows Const LargeImageIndexSave As Integer = 3
    Private Shadows Const LargeImageIndexSaveAs As Integer = 4
    Private Shadows Const LargeImageIndexPaste As Integer = 5

    ''' <summary>
    ''' Hosted as the content of the "PopupContainerControlTool" popup; it is created in code and
    ''' added to the form's Controls before it is assigned to the tool.
    ''' </summary>
    Private ultraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    ''' <summary>
    ''' Hosted by the "ListViewTool" popup container, which is placed inside the "Send" popup menu.
    ''' </summary>
    Private ultraListView1 As Infragistics.Win.UltraWinListView.UltraListView
    ''' <summary>
    ''' Cache for the embedded application menu button image, loaded the first time a non-Office
    ''' style is chosen and reused on every later style change.
    ''' </summary>
    Private applicationMenuButtonImage As Image


#Region "Initialize Ribbon"


    ''' <summary>
    ''' Runs once from Form1_Load inside BeginUpdate/EndUpdate. The image lists are assigned first
    ''' so that integer image indices given later resolve against them. The two Create*Tools calls
    ''' come before the tab and menu builders because those builders only add instances of keys that
    ''' must already be registered.
    ''' </summary>
    Private Sub InitializeRibbon()
        Me.UltraToolbarsManager1.Ribbon.Visible = True

        UltraToolbarsManager1.ImageListLarge = ilLarge
        UltraToolbarsManager1.ImageListSmall = ilSmall

        ' Registers the formatting, clipboard, file and font tools used by the Home tab, the
        ' Resizing Demo tab, the classic application menu and the QAT.
        CreateApplicationMenuTools()

        CreateApplicationMenu2010Tools()
        CreateHomeTab()
        CreateResizingDemoTab()
        CreateContextualTab()

        ' Both menu styles are filled so that switching FileMenuStyle at run time through
        ' cmbFileMenu shows populated menus either way.
        Me.InitializeApplicationMenu2010()
        Me.InitializeApplicationMenu()

        Me.InitializeQuickAccessToolbar()


    End Sub


    ''' <summary>
    ''' Fills the left-hand navigation pane of the 2010-style backstage menu. Each key names a tool
    ''' created in CreateApplicationMenu2010Tools. A missing key there would make the matching
    ''' AddTool call fail, because no root tool would exist to make an instance of.
    ''' </summary>
    Private Sub InitializeApplicationMenu2010()

        Dim menu As Infragistics.Win.UltraWinToolbars.ApplicationMenu2010 = Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010


        menu.NavigationMenu.Tools.AddTool("NewBtnTool")

        menu.NavigationMenu.Tools.AddTool("CopyBtnTool")
        menu.NavigationMenu.Tools.AddTool("SaveBtnTool")

        menu.NavigationMenu.Tools.AddTool("PopupRecent")
        ' The month view container added here is also the tool that the
        ' BeforeApplicationMenu2010Displayed handler makes active, so the calendar fills the
        ' content area when the menu opens.
        menu.NavigationMenu.Tools.AddTool("PopupContainerControlTool")
        menu.NavigationMenu.Tools.AddTool("SendPopupMenu")

        menu.NavigationMenu.Tools.AddTool("ExitBtnTool")


    End Sub

    ''' <summary>
    ''' Fills the classic application menu, which is shown when FileMenuStyle is not
    ''' ApplicationMenu2010. The left area holds the file commands, the right area holds the
    ''' "Recently Used" header label above the MRU list, and the footer holds Exit. All of these
    ''' keys come from CreateApplicationMenuTools.
    ''' </summary>
    Private Sub InitializeApplicationMenu()

        Dim menu As Infragistics.Win.UltraWinToolbars.ApplicationMenu = Me.UltraToolbarsManager1.Ribbon.ApplicationMenu

        menu.ToolAreaLeft.Tools.AddTool("New")
        menu.ToolAreaLeft.Tools.AddTool("Open")
        menu.ToolAreaLeft.Tools.AddTool("Save")
        menu.ToolAreaLeft.Tools.AddTool("SaveAs")
        ' IsFirstInGroup is an instance property, so the separator before Close appears only in
        ' this menu and not wherever else Close might be placed.
        menu.ToolAreaLeft.Tools.AddTool("Close").InstanceProps.IsFirstInGroup = True

        menu.ToolAreaRight.Tools.AddTool("Recently Used")
        menu.ToolAreaRight.Tools.AddTool("MRU")

        ' Header style makes the "Recently Used" label render as a caption bar over the list below
        ' it rather than as an ordinary menu item.
        menu.ToolAreaRight.Settings.LabelDisplayStyle = LabelMenuDisplayStyle.Header

        menu.FooterToolbar.Tools.AddTool("Exit")

        ' Footer buttons show only their caption, so Exit appears as a text button even though it
        ' has a small image.
        menu.FooterToolbar.Settings.ToolDisplayStyle = ToolDisplayStyle.TextOnlyAlways

    End Sub

    ''' <summary>
    ''' Places four existing tools on the Quick Access Toolbar and offers five in its context menu.
    ''' Location is set here, before InitializeSampleControls copies it into cboQatPosition, so the
    ''' combo starts out showing this value.
    ''' </summary>
    Private Sub InitializeQuickAccessToolbar()

        Dim qat As QuickAccessToolbar = Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar

        qat.Location = QuickAccessToolbarLocation.AboveRibbon
        qat.Tools.AddTool("Save")
        qat.Tools.AddTool("Open")
        ' Starts a new visual group so Undo and Redo are separated from Save and Open on the
        ' toolbar.
        qat.Tools.AddTool("Undo").InstanceProps.IsFirstInGroup = True
        qat.Tools.AddTool("Redo")


        'add some tools to the toolbar's context menu

        qat.ContextMenuTools.AddTool("New")
        qat.ContextMenuTools.AddTool("Open")
        qat.ContextMenuTools.AddTool("Save")
        qat.ContextMenuTools.AddTool("Undo")
        qat.ContextMenuTools.AddTool("Redo")
    End Sub

#Region "Instantiating Application Menu 2010 Tools in Code"

    ''' <summary>
    ''' Creates the tools shown in the 2010 backstage menu. Each tool is added to the manager's root
    ''' Tools first and configured afterwards; SharedProps settings apply to every instance of that
    ''' key. Image indices refer to imageListApplicationMenu2010 and ilLarge as they stand; a
    ''' shorter list would throw when indexed.
    ''' </summary>
    Private Sub CreateApplicationMenu2010Tools()

        'Create tools in code for this sample just like in the designer, leveraging the ApplicationMenu2010ToolDesigner to allow developer to chose between Button, List, Combo, PopupControlContainer, PopupMenu and Label
        'We will also instantiate many of the same tools for an Application Menu for comparison between the two, but just NavigationMenu (left-hand side)

        'Button Tools in Code
        Dim newbutton As New ButtonTool("NewBtnTool")
        ' Registering before setting SharedProps is the pattern used throughout; the later
        ' AddTool("NewBtnTool") in InitializeApplicationMenu2010 relies on this key existing.
        Me.UltraToolbarsManager1.Tools.Add(newbutton)

        newbutton.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListApplicationMenu2010.Images(14)
        newbutton.SharedProps.Caption = rm.GetString("New")

        Dim copyBtn As New ButtonTool("CopyBtnTool")
        Me.UltraToolbarsManager1.Tools.Add(copyBtn)

        copyBtn.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListApplicationMenu2010.Images(13)
        copyBtn.SharedProps.Caption = rm.GetString("Copy")

        Dim saveBtn As New ButtonTool("SaveBtnTool")
        Me.UltraToolbarsManager1.Tools.Add(saveBtn)

        saveBtn.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListApplicationMenu2010.Images(12)
        saveBtn.SharedProps.Caption = rm.GetString("Save")

        'Label Tool in Code
        Dim recentLabelTool As New LabelTool("RecentLabel")
        ' This label is later placed inside the "PopupRecent" popup as a heading above the
        ' "Recent" list.
        Me.UltraToolbarsManager1.Tools.Add(recentLabelTool)

        recentLabelTool.SharedProps.Caption = rm.GetString("RecentlyUsed")

        'List Tool in Code
        Dim recentListTool As New ListTool("Recent")

        'You can also populate the list with data bound to something like a BindingSource if filled programatically
        recentListTool.DisplayCheckmark = False
        ' Items are added by key and then fetched by the same key to set each image, so every key
        ' must be unique within this list.
        recentListTool.ListToolItems.Add("doc1", rm.GetString("Document1"))
        recentListTool.ListToolItems("doc1").Appearance.Image = Me.ilLarge.Images(63)

        recentListTool.ListToolItems.Add("doc2", rm.GetString("Document2"))
        recentListTool.ListToolItems("doc2").Appearance.Image = Me.ilLarge.Images(63)

        recentListTool.ListToolItems.Add("doc3", rm.GetString("Document3"))
        recentListTool.ListToolItems("doc3").Appearance.Image = Me.ilLarge.Images(63)


        ' The list is registered only after its items are filled. The popup below then refers to
        ' it by the key "Recent".
        Me.UltraToolbarsManager1.Tools.Add(recentListTool)


        ' PopupStyle.Toolbar makes the popup draw its children as a toolbar-style panel with their
        ' images, rather than as a plain menu.
        Dim popupMenuTool As New PopupMenuTool("PopupRecent")
        ' set default to show images
        popupMenuTool.Settings.PopupStyle = PopupStyle.Toolbar

        popupMenuTool.SharedProps.Caption = rm.GetString("Recent")
        Me.UltraToolbarsManager1.Tools.Add(popupMenuTool)

        'Add sibling tools to this Popup Control container in the ApplicationMenu2010 (left-hand side)
        popupMenuTool.Tools.AddTool("RecentLabel")
        ' Both children are keys registered just above, so this popup shows the label followed by
        ' the three document items.
        popupMenuTool.Tools.AddTool("Recent")


        'PopupControlContainerTool in Code

        Me.ultraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        ' The fixed 500 by 500 size is what the popup container shows; the control is never docked
        ' or laid out on the form itself.
        Me.ultraMonthViewMulti1.Width = 500
        Me.ultraMonthViewMulti1.Height = 500
        Me.ultraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1

        ' The calendar is added to the form's Controls before it is attached to the popup
        ' container tool.
        Me.Controls.Add(ultraMonthViewMulti1)

        Dim ultraMonthViewMultiPCCT As New PopupControlContainerTool("PopupContainerControlTool")
        Me.UltraToolbarsManager1.Tools.Add(ultraMonthViewMultiPCCT)

        ' Assigning Control makes this tool show the month view when it is activated, both as a
        ' drop-down and in the backstage content area.
        ultraMonthViewMultiPCCT.Control = Me.ultraMonthViewMulti1

        ultraMonthViewMultiPCCT.SharedProps.Caption = rm.GetString("Custom")


        'Combo Box Tool in Code
        Dim formattedComboTool As New ListTool("DocFormatTool")

        formattedComboTool.ListToolItems.Add("ExcelTool", rm.GetString("Excel"))
        ' The first item is fetched by position 0 rather than by key; this works only while
        ' "ExcelTool" is the first item added.
        formattedComboTool.ListToolItems(0).Appearance.Image = Me.imageListApplicationMenu2010.Images(3)

        formattedComboTool.ListToolItems.Add("WordTool", rm.GetString("Word"))
        formattedComboTool.ListToolItems.Add("PowerpointTool", rm.GetString("Powerpoint"))

        formattedComboTool.ListToolItems.Add("PDFTool", rm.GetString("PDF"))

        Me.UltraToolbarsManager1.Tools.Add(formattedComboTool)

        'PopupMenuTool In Code with ListView Control added as PopupControlContainerTool to it

        Me.ultraListView1 = New Infragistics.Win.UltraWinListView.UltraListView()

        ' Same 500 by 500 size as the calendar, so the two hosted popups match.
        ultraListView1.Width = 500
        ultraListView1.Height = 500
        'we need to turn on one of the Details Style views in order for the ListViewItems to display their text next to the image
        ultraListView1.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        ' The integer images given to the items below are indices into ilLarge through this
        ' setting.
        ultraListView1.ViewSettingsIcons.ImageList = Me.ilLarge


        'add ListViewItems through code
        'be sure to add a blank Subitem string for every column in your Detail Style view that you expect to be visible without programatically adding more

        ultraListView1.Items.Add("Excel", rm.GetString("Excel"))
        ultraListView1.Items(0).Appearance.Image = 68 ' Excel Image at index 68.

        ultraListView1.Items.Add("Word", rm.GetString("Word"))
        ultraListView1.Items(1).Appearance.Image = 67 ' Word Image at index 67

        ultraListView1.Items.Add("Powerpoint", rm.GetString("Powerpoint"))
        ultraListView1.Items(2).Appearance.Image = 69 ' Powerpoint Image at index 69

        ultraListView1.Items.Add("PDF", rm.GetString("PDF"))
        ultraListView1.Items(3).Appearance.Image = 70 ' Reader Image at index 70

        ' A popup container tool that wraps the list view so it can be placed inside the Send
        ' popup menu.
        Dim listViewTool As New PopupControlContainerTool("ListViewTool")
        listViewTool.SharedProps.Caption = rm.GetString("Format")

        Me.UltraToolbarsManager1.Tools.Add(listViewTool)
        ' Control is assigned after the tool is registered, matching the order used for the month
        ' view container.
        listViewTool.Control = ultraListView1

        ' Built like "PopupRecent": toolbar popup style, a caption from resources, and
        ' registration before children are added.
        Dim sendPopMenu As New PopupMenuTool("SendPopupMenu")
        ' set default to show images
        sendPopMenu.Settings.PopupStyle = PopupStyle.Toolbar

        sendPopMenu.SharedProps.Caption = rm.GetString("Send")
        Me.UltraToolbarsManager1.Tools.Add(sendPopMenu)

        'add a popupcontrolcontainer with the listview into the popup for Send, since it can't be a direct descendent of the PopupMenuTool
        sendPopMenu.Tools.AddTool("listViewTool")

        ' Exit is the last tool created here, and InitializeApplicationMenu2010 also adds it last
        ' to the navigation pane.
        Dim exitBtn As New ButtonTool("ExitBtnTool")
        Me.UltraToolbarsManager1.Tools.Add(exitBtn)

        exitBtn.SharedProps.AppearancesSmall.Appearance.Image = Me.imageListApplicationMenu2010.Images(15)
        exitBtn.SharedProps.Caption = rm.GetString("Exit")

    End Sub

#End Region

    ''' <summary>
    ''' Registers the StateButtonTools, font tools, dialog launchers and MRU items used by the Home
    ''' tab, the Resizing Demo tab, the QAT and the classic application menu. Small images come from
    ''' ilSmall. Some tools also get large images from ilLarge so they can render at large ribbon
    ''' size. Every key must be unique in the manager's root Tools, or Add fails.
    ''' </summary>
    Private Sub CreateApplicationMenuTools()
        'note that these are for an Application menu, not a Ribbon File or Application menu:

        Dim boldTool As New StateButtonTool("Bold")
        Me.UltraToolbarsManager1.Tools.Add(boldTool)
        boldTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(0)


        Dim italicTool As New StateButtonTool("Italic")
        Me.UltraToolbarsManager1.Tools.Add(italicTool)
        italicTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(1)


        Dim underlineTool As New StateButtonTool("Underline")
        Me.UltraToolbarsManager1.Tools.Add(underlineTool)
        underlineTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(2)


        Dim strikeThroughTool As New StateButtonTool("StrikeThrough")
        Me.UltraToolbarsManager1.Tools.Add(strikeThroughTool)
        strikeThroughTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(3)


        Dim doubleUnderlineTool As New StateButtonTool("DoubleUnderline")
        Me.UltraToolbarsManager1.Tools.Add(doubleUnderlineTool)
        doubleUnderlineTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(4)


        Dim leftAlignTool As New StateButtonTool("LeftAlign")
        Me.UltraToolbarsManager1.Tools.Add(leftAlignTool)
        leftAlignTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(5)


        Dim centerAlignTool As New StateButtonTool("CenterAlign")
        Me.UltraToolbarsManager1.Tools.Add(centerAlignTool)
        centerAlignTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(6)

        Dim rightAlignTool As New StateButtonTool("RightAlign")
        Me.UltraToolbarsManager1.Tools.Add(rightAlignTool)
        rightAlignTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(7)


        Dim justifyTool As New StateButtonTool("Justify")
        Me.UltraToolbarsManager1.Tools.Add(justifyTool)
        justifyTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(8)


        Dim cutItTool As New StateButtonTool("Cut")
        Me.UltraToolbarsManager1.Tools.Add(cutItTool)
        ' Only the clipboard and file tools get captions; the font and alignment tools above show
        ' just their images.
        cutItTool.SharedProps.Caption = rm.GetString("Cut")
        cutItTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(20)

        Dim copyTool As New StateButtonTool("Copy")
        Me.UltraToolbarsManager1.Tools.Add(copyTool)
        copyTool.SharedProps.Caption = rm.GetString("Copy")
        copyTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(19)


        Dim pasteTool As New StateButtonTool("Paste")
        Me.UltraToolbarsManager1.Tools.Add(pasteTool)
        pasteTool.SharedProps.Caption = rm.GetString("Paste")
        pasteTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(23)


        Dim undoTool As New StateButtonTool("Undo")
        Me.UltraToolbarsManager1.Tools.Add(undoTool)
        undoTool.SharedProps.Caption = rm.GetString("Undo")
        undoTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(25)


        Dim redoTool As New StateButtonTool("Redo")
        Me.UltraToolbarsManager1.Tools.Add(redoTool)
        redoTool.SharedProps.Caption = rm.GetString("Redo")
        redoTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(18)

        Dim saveTool As New StateButtonTool("Save")
        Me.UltraToolbarsManager1.Tools.Add(saveTool)
        saveTool.SharedProps.Caption = rm.GetString("Save")
        saveTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(26)

        Dim newTool As New StateButtonTool("New")
        Me.UltraToolbarsManager1.Tools.Add(newTool)
        newTool.SharedProps.Caption = rm.GetString("New")
        newTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(21)

        Dim openTool As New StateButtonTool("Open")
        Me.UltraToolbarsManager1.Tools.Add(openTool)
        openTool.SharedProps.Caption = rm.GetString("Open")
        openTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(22)

        Dim exitTool As New StateButtonTool("Exit")
        Me.UltraToolbarsManager1.Tools.Add(exitTool)
        exitTool.SharedProps.Caption = rm.GetString("Exit")
        exitTool.SharedProps.AppearancesSmall.Appearance.Image = Me.ilSmall.Images(27)



        'give these existing tools Large Image equivalents
        Me.UltraToolbarsManager1.Tools("Save").SharedProps.AppearancesLarge.Appearance.Image = ilLarge.Images(59)
        Me.UltraToolbarsManager1.Tools("New").SharedProps.AppearancesLarge.Appearance.Image = ilLarge.Images(62)
        Me.UltraToolbarsManager1.Tools("Open").SharedProps.AppearancesLarge.Appearance.Image = ilLarge.Images(64)
        Me.UltraToolbarsManager1.Tools("Paste").SharedProps.AppearancesLarge.Appearance.Image = ilLarge.Images(57)

        'but need additional ones

        Dim saveAsTool As New StateButtonTool("SaveAs")
        Me.UltraToolbarsManager1.Tools.Add(saveAsTool)
        saveAsTool.SharedProps.Caption = rm.GetString("SaveAs")
        saveAsTool.SharedProps.AppearancesLarge.Appearance.Image = ilLarge.Images(65)

        '...and a Close Tool
        Dim closeTool As New StateButtonTool("Close")
        Me.UltraToolbarsManager1.Tools.Add(closeTool)
        closeTool.SharedProps.Caption = rm.GetString("Close")
        closeTool.SharedProps.AppearancesLarge.Appearance.Image = ilLarge.Images(66)

        '...and Font List
        Dim fontListTool As New FontListTool("FontName")
        Me.UltraToolbarsManager1.Tools.Add(fontListTool)

        '...and Font Size Combo
        Dim fontSizeTool As New ComboBoxTool("FontSize")

        ' Sixteen fixed sizes from 8 to 72 populate the drop-down, which is later narrowed to 60
        ' pixels in the Font group.
        fontSizeTool.ValueList.ValueListItems.AddRange({New ValueListItem(8), _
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
        Me.UltraToolbarsManager1.Tools.Add(fontSizeTool)


        'DialogLauncher tools that will appear at the bottom right of groups in a Ribbon that have a DialogBoxLauncherKey value set
        Dim clipboardTool As ButtonTool = CreateStateButtonTool("ClipboardDialogLauncher", "Clipboard", -1, -1)
        Dim fontTool As ButtonTool = CreateStateButtonTool("FontDialogLauncher", "Font", -1, -1)

        ' One localized tooltip string is shared by both launchers.
        Dim dialogLauncherText As String = rm.GetString("DialogLauncherToolTip")
        clipboardTool.SharedProps.ToolTipTextFormatted = dialogLauncherText
        fontTool.SharedProps.ToolTipTextFormatted = dialogLauncherText


        'ListTool for File/Application Menu
        Dim mruList As New ListTool("MRU")

        'You can also populate the list with data bound to something like a BindingSource if filled programatically
        mruList.DisplayCheckmark = False
        mruList.ListToolItems.Add("doc1", rm.GetString("Document1"))
        mruList.ListToolItems.Add("doc2", rm.GetString("Document2"))
        mruList.ListToolItems.Add("doc3", rm.GetString("Document3"))

        Me.UltraToolbarsManager1.Tools.Add(mruList)

        'LabelTool for File/Application Menu
        Dim recentLabel As New LabelTool("Recently Used")
        recentLabel.SharedProps.Caption = rm.GetString("RecentlyUsed")
        Me.UltraToolbarsManager1.Tools.Add(recentLabel)

    End Sub

    ''' <summary>
    ''' Creates, captions and registers a StateButtonTool in one call and returns it so the caller
    ''' can set more properties. A negative index leaves that image unset. A non-negative value is
    ''' assigned as an integer, which resolves as a position in the manager's ImageListSmall or
    ''' ImageListLarge set in InitializeRibbon. For example, (key, caption, 3, -1) would give a
    ''' small image at index 3 and no large image.
    ''' </summary>
    Private Function CreateStateButtonTool(ByVal key As String, ByVal caption As String, ByVal smallImageIndex As Integer, ByVal largeImageIndex As Integer) As ButtonTool

        Dim btn As New StateButtonTool(key)
        btn.SharedProps.Caption = caption

        If smallImageIndex >= 0 Then
            btn.SharedProps.AppearancesSmall.Appearance.Image = smallImageIndex
        End If

        If largeImageIndex >= 0 Then
            btn.SharedProps.AppearancesLarge.Appearance.Image = largeImageIndex
        End If

        ' Registration comes after configuration here, the reverse of the inline code above;
        ' either order works because the properties live on the same object.
        Me.UltraToolbarsManager1.Tools.Add(btn)
        Return btn
    End Function

    ''' <summary>
    ''' Adds the Home tab with a Clipboard group and a Font group. Tabs and groups are fetched back
    ''' by key from the ribbon, so each key must be added before it is looked up.
    ''' </summary>
    Private Sub CreateHomeTab()


        Dim homeTab As New RibbonTab("Home", rm.GetString("Home"))
        Me.UltraToolbarsManager1.Ribbon.Tabs.Add(homeTab)

        Dim clipboardGroup As New RibbonGroup("Clipboard", rm.GetString("Clipboard"))
        ' The tab is fetched again by its key rather than through homeTab; both refer to the tab
        ' just added.
        Me.UltraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(clipboardGroup)

        'paste large format tool
        clipboardGroup.Tools.AddTool("Paste").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large

        'cut tool (initial medium because next two neighbors of same medium size will auto-stack)
        clipboardGroup.Tools.AddTool("Cut")

        'copy tool
        clipboardGroup.Tools.AddTool("Copy")

        ' Attaches the launcher tool registered in CreateApplicationMenuTools; the group draws it
        ' in its corner instead of as an ordinary tool.
        clipboardGroup.DialogBoxLauncherKey = "ClipboardDialogLauncher"


        Dim fontGroup As New RibbonGroup("Font", rm.GetString("Font"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("Home").Groups.Add(fontGroup)

        'Retain the horizontal ribbon group tool layout and add two documented extra features - 
        'Large Tools Cleaner Layout and RibbonGroup.DialogBoxLauncherKey

        fontGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal
        fontGroup.PreferredToolSize = RibbonToolSize.Normal

        'Set the group's DialogBoxLauncherKey property to the key of the tool that represents the dialog box launcher
        'It will be automatically placed in the DialogBoxLauncherLocation, in this case the bottom right
        fontGroup.DialogBoxLauncherKey = "FontDialogLauncher"


        'Normally with medium controls only two will appear in the first row of a Ribbon Group unless you set InstanceProps.May also explicitly set InstanceProps.PreferredSizeOnRibbon to control the fitting logic
        Dim firstFontTool As ToolBase = fontGroup.Tools.AddTool("FontName")
        Dim secondFontTool As ToolBase = fontGroup.Tools.AddTool("FontSize")

        ' These instance widths apply only within this group; the same font tools placed elsewhere
        ' keep their own widths.
        firstFontTool.InstanceProps.Width = 120
        secondFontTool.InstanceProps.Width = 60
        'but set this width small enough and you'll be able to fit three
        fontGroup.Tools.AddTool("Bold")
        fontGroup.Tools.AddTool("Italic")
        fontGroup.Tools.AddTool("Underline")
        fontGroup.Tools.AddTool("StrikeThrough")
        fontGroup.Tools.AddTool("DoubleUnderline")

    End Sub

    ''' <summary>
    ''' Adds the Resizing Demo tab. One group forces New, Open and Save to Large size per instance.
    ''' A horizontal group gathers the formatting, alignment, clipboard and undo tools into labeled
    ''' button groups, so the ribbon can show how it shrinks each group as the window narrows.
    ''' </summary>
    Private Sub CreateResizingDemoTab()

        'add the "Resizing Demo" Ribbon Tab and Groups to provide access to tools with manually set preferred sizes
        Dim resizeDemoTab As New RibbonTab("ResizingDemo", rm.GetString("ResizingDemo"))
        Me.UltraToolbarsManager1.Ribbon.Tabs.Add(resizeDemoTab)

        'Allow developer to set the size of the tool rather than letting UltraToolbarsManager automatically stack neighbors of same size.
        'This is an important new feature but one that is mostly used for demos and customer puzzles, less often compared to setting a default size.

        'Set the preferred sizes for a group's tools imperatively, just like in Microsoft's Office
        Dim largeToolsGroup As New RibbonGroup("LargeTools", rm.GetString("LargeTools"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("ResizingDemo").Groups.Add(largeToolsGroup)
        Dim imperativeNew As ToolBase = largeToolsGroup.Tools.AddTool("New")
        Dim imperativeOpen As ToolBase = largeToolsGroup.Tools.AddTool("Open")
        Dim imperativeSave As ToolBase = largeToolsGroup.Tools.AddTool("save")
        ' Setting the size on each instance overrides the automatic stacking the group would
        ' otherwise apply to tools of the same size.
        imperativeNew.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large
        imperativeOpen.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large
        imperativeSave.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large

        Dim horzGroup As New RibbonGroup("HorzGroup", rm.GetString("Horizontal"))
        Me.UltraToolbarsManager1.Ribbon.Tabs("ResizingDemo").Groups.Add(horzGroup)

        'If desired, change the layout direction from the current default of Vertical to Horizontal        
        horzGroup.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal
        horzGroup.PreferredToolSize = RibbonToolSize.Normal

        'by default the separators are assigned the value of the associated tool's ActiveGroupCaption which here is Align
        'we'll add buttons to group Font, Align, Clipboard and Undo
        horzGroup.Tools.AddTool("Bold").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Italic").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("Underline").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("StrikeThrough").InstanceProps.ButtonGroup = rm.GetString("Font")
        horzGroup.Tools.AddTool("DoubleUnderline").InstanceProps.ButtonGroup = rm.GetString("Font")

        horzGroup.Tools.AddTool("LeftAlign").InstanceProps.ButtonGroup = rm.GetString("Align")
        horzGroup.Tools.AddTool("CenterAlign").InstanceProps.ButtonGroup = rm.GetString("Align")
        horzGroup.Tools.AddTool("RightAlign").InstanceProps.ButtonGroup = rm.GetString("Align")
        horzGroup.Tools.AddTool("Justify").InstanceProps.ButtonGroup = rm.GetString("Align")

        horzGroup.Tools.AddTool("Cut").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
        horzGroup.Tools.AddTool("Copy").InstanceProps.ButtonGroup = rm.GetString("Clipboard")
        horzGroup.Tools.AddTool("Paste").InstanceProps.ButtonGroup = rm.GetString("Clipboard")

        'now for the Undo group we will test the Large>Medium>Small iterative scenario
        horzGroup.Tools.AddTool("Undo").InstanceProps.ButtonGroup = rm.GetString("Undo")
        horzGroup.Tools.AddTool("Redo").InstanceProps.ButtonGroup = rm.GetString("Undo")


    End Sub

    ''' <summary>
    ''' Creates a tab and a contextual tab group that share one caption, then links them. The tab is
    ''' attached to the group by setting its ContextualTabGroup, and it is found by key only after
    ''' both have been added to the ribbon.
    ''' </summary>
    Private Sub CreateContextualTab()


        Dim contextualTab As New RibbonTab("ContextualTab", rm.GetString("ContextualTab"))
        Me.UltraToolbarsManager1.Ribbon.Tabs.Add(contextualTab)

        Dim contextualTabGroup As New ContextualTabGroup("ContextualTabGroup", rm.GetString("ContextualTab"))
        Me.UltraToolbarsManager1.Ribbon.ContextualTabGroups.Add(contextualTabGroup)


        Me.UltraToolbarsManager1.Ribbon.Tabs("ContextualTab").ContextualTabGroup = contextualTabGroup

    End Sub

#End Region

    ''' <summary>
    ''' Maps the cmbFileBtnApp index to the ribbon's file menu button appearance and sets a matching
    ''' description through the ByRef argument. Indices 0 to 2 follow the order in which
    ''' InitializeSampleControls adds the combo items. For example, index 2 gives the hot-track
    ''' appearance. Any other value, including -1 when nothing is selected, gives Nothing and the
    ''' default description, so the property grid shows no object.
    ''' </summary>
    Private Function RetrieveFileBtnAppearanceBasedOnIndex(ByVal index As Integer, ByRef description As String) As Infragistics.Win.AppearanceBase
        Select Case index
            Case 0
                description = rm.GetString("DescriptionButtonApp")
                Return Me.UltraToolbarsManager1.Ribbon.FileMenuButtonAppearance
            Case 1
                description = rm.GetString("DescriptionButtonActiveApp")
                Return Me.UltraToolbarsManager1.Ribbon.FileMenuButtonActiveAppearance
            Case 2
                description = rm.GetString("DescriptionButtonHotTrackApp")
                Return Me.UltraToolbarsManager1.Ribbon.FileMenuButtonHotTrackAppearance
            Case Else
                description = rm.GetString("DescriptionDefault")
                Return Nothing
        End Select


    End Function

    ''' <summary>
    ''' Same scheme as the file button mapper for the 2010 menu: 0 is the header, 1 the navigation
    ''' pane settings, 2 the content area settings, and anything else gives Nothing. The combo items
    ''' must be added in this same order for the chosen text to match the object that is edited.
    ''' </summary>
    Private Function RetrieveAppMenu2010AppearanceBasedOnIndex(ByVal index As Integer, ByRef description As String) As Infragistics.Win.AppearanceBase
        Select Case index
            Case 0
                description = rm.GetString("DescAppMenu2010HeaderApp")
                Return Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.HeaderAppearance
            Case 1
                description = rm.GetString("DescAppMenu2010NavigationMenuApp")
                Return Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.NavigationMenu.Settings.Appearance
            Case 2
                description = rm.GetString("DescAppMenu2010ContentAreaApp")
                Return Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.ContentArea.Settings.Appearance
            Case Else
                description = rm.GetString("DescriptionDefault")
                Return Nothing
        End Select


    End Function

    ''' <summary>
    ''' Fills the demo's option combos from enum values and appearance names, then picks starting
    ''' selections. Picking those values at the end lets the SelectionChanged handlers below apply
    ''' the Office2010 style, the ApplicationMenu2010 file menu and the first appearance of each
    ''' kind. It must run after InitializeRibbon because it reads the QAT location and the ribbon's
    ''' appearance objects.
    ''' </summary>
    Private Sub InitializeSampleControls()

        Dim allStyles = System.Enum.GetValues(GetType(ToolbarStyle))

        For Each style In allStyles
            Me.cmbStyle.Items.Add(style)
        Next

        Dim allQatLocations = System.Enum.GetValues(GetType(QuickAccessToolbarLocation))

        For Each location As QuickAccessToolbarLocation In allQatLocations
            Me.cboQatPosition.Items.Add(location)
        Next

        ' Copies the location set in InitializeQuickAccessToolbar into the combo so its first
        ' shown value matches the ribbon.
        Me.cboQatPosition.Value = Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Location


        Dim allColorSchemes = System.Enum.GetValues(GetType(Office2010ColorScheme))

        For Each scheme In allColorSchemes
            Me.cboColorScheme.Items.Add(scheme)
        Next

        ' The color scheme is a shared setting on Office2010ColorTable, not on this manager, so
        ' the combo starts at whatever scheme is currently in effect.
        Me.cboColorScheme.Value = Office2010ColorTable.ColorScheme

        ' This combo is bound to the enum array, while the others get items added one by one;
        ' cmbFileMenu_SelectionChanged casts its Value back to FileMenuStyle.
        Me.cmbFileMenu.DataSource = System.Enum.GetValues(GetType(FileMenuStyle))


        Me.cmbFileBtnApp.ValueList.DropDownResizeHandleStyle = DropDownResizeHandleStyle.DiagonalResize
        Me.cmbFileBtnApp.ValueList.ValueListItems.Add(rm.GetString("FileMenuButtonAppearance"))
        Me.cmbFileBtnApp.ValueList.ValueListItems.Add(rm.GetString("FileMenuButtonActiveAppearance"))
        Me.cmbFileBtnApp.ValueList.ValueListItems.Add(rm.GetString("FileMenuButtonHotTrackAppearance"))

        Me.cmbAppMenu2010App.ValueList.DropDownResizeHandleStyle = DropDownResizeHandleStyle.DiagonalResize
        Me.cmbAppMenu2010App.ValueList.ValueListItems.Add(rm.GetString("AppMenu2010HeaderAppearance"))
        Me.cmbAppMenu2010App.ValueList.ValueListItems.Add(rm.GetString("AppMenu2010NavigationMenuAppearance"))
        Me.cmbAppMenu2010App.ValueList.ValueListItems.Add(rm.GetString("AppMenu2010ContentAreaAppearance"))

        Me.cmbStyle.Value = ToolbarStyle.Office2010
        Me.cmbFileMenu.Value = FileMenuStyle.ApplicationMenu2010
        ' Selecting index 0 here fills both property grids with their first appearance as soon as
        ' the form opens.
        Me.cmbFileBtnApp.SelectedIndex = 0
        Me.cmbAppMenu2010App.SelectedIndex = 0


    End Sub


    ''' <summary>
    ''' Suspends the manager's updates while tools, tabs and menus are built. Finally makes sure
    ''' EndUpdate runs even if a resource or image lookup throws, so the manager is never left
    ''' suspended.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.UltraToolbarsManager1.BeginUpdate()
        Try
            InitializeRibbon()
        Finally
            Me.UltraToolbarsManager1.EndUpdate()
        End Try

        'Now that Ribbon exists, initialize the sample controls
        InitializeSampleControls()

    End Sub


    ''' <summary>
    ''' Changes the shared Office 2010 color scheme to the chosen enum value; controls that draw
    ''' with this color table follow the new scheme.
    ''' </summary>
    Private Sub cboColorScheme_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColorScheme.SelectionChanged
        Office2010ColorTable.ColorScheme = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.Office2010ColorScheme)
    End Sub


    ''' <summary>
    ''' Moves the Quick Access Toolbar above or below the ribbon according to the chosen enum value.
    ''' </summary>
    Private Sub cboQatPosition_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboQatPosition.SelectionChanged
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Location = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Global.Infragistics.Win.UltraWinToolbars.QuickAccessToolbarLocation)
    End Sub


    ''' <summary>
    ''' Applies the chosen toolbar style and, for styles other than Office2010 and Office2007,
    ''' supplies a custom application menu button image. Office2007UICompatibility is turned off
    ''' before the style is set on each change.
    ''' </summary>
    Private Sub cmbStyle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStyle.SelectionChanged

        UltraToolbarsManager1.Office2007UICompatibility = False


        UltraToolbarsManager1.Style = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Global.Infragistics.Win.UltraWinToolbars.ToolbarStyle)


        ' The two Office styles draw their own button, so any custom image left from an earlier
        ' style is cleared.
        If UltraToolbarsManager1.Style = ToolbarStyle.Office2010 OrElse UltraToolbarsManager1.Style = ToolbarStyle.Office2007 Then
            UltraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = Nothing
        Else


            Dim myAssembly As System.Reflection.Assembly = GetType(Form1).Assembly


            ' The overload taking a Type prefixes the name with Form1's namespace.
            ' GetManifestResourceStream returns Nothing when no embedded resource has that full
            ' name, so the file name must match exactly.
            ' The image is loaded once and reused on later switches.
            If applicationMenuButtonImage Is Nothing Then
                applicationMenuButtonImage = Image.FromStream(myAssembly.GetManifestResourceStream(GetType(Form1), "ig_office_icon.png"))
            End If

            UltraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = applicationMenuButtonImage

            'need to clear Caption text set by default so Image isn't used as background image
            UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = Nothing

        End If


    End Sub


    ''' <summary>
    ''' Switches between the classic and 2010 application menus; both were filled in
    ''' InitializeRibbon, so either choice shows populated content.
    ''' </summary>
    Private Sub cmbFileMenu_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFileMenu.SelectionChanged
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = DirectCast(CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Global.Infragistics.Win.UltraWinToolbars.FileMenuStyle)
    End Sub

#Region "Initialization"
    ''' <summary>
    ''' rm is a field initializer, so it is set before InitializeComponent runs and is ready for
    ''' Form1_Load.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    Private rm As System.Resources.ResourceManager = My.Resources.ResourceManager

    ''' <summary>
    ''' Mirrors the check box into the ribbon: checked collapses the ribbon to its tab strip,
    ''' unchecked restores it.
    ''' </summary>
    Private Sub chkMinimizeRibbon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinimizeRibbon.CheckedChanged

        If CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked Then
            Me.UltraToolbarsManager1.Ribbon.IsMinimized = True
        Else
            Me.UltraToolbarsManager1.Ribbon.IsMinimized = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the selected file button appearance in the property grid so its properties can be
    ''' edited live, and shows its description beside it. Passing description ByRef fills it in the
    ''' same call.
    ''' </summary>
    Private Sub cmbFileBtnApp_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFileBtnApp.SelectionChanged
        Dim comboFromSender As Infragistics.Win.UltraWinEditors.UltraComboEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim description As String = Nothing

        Me.pgFileMenuBtnApp.SelectedObject = RetrieveFileBtnAppearanceBasedOnIndex(comboFromSender.SelectedIndex, description)
        Me.lblFileBtnAppDesc.Text = description

    End Sub

    ''' <summary>
    ''' The same pattern for the 2010 menu's appearances, feeding pgAppMenu2010App and its
    ''' description label.
    ''' </summary>
    Private Sub cmbAppMenu2010App_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAppMenu2010App.SelectionChanged
        Dim comboFromSender As Infragistics.Win.UltraWinEditors.UltraComboEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim description As String = Nothing

        Me.pgAppMenu2010App.SelectedObject = RetrieveAppMenu2010AppearanceBasedOnIndex(comboFromSender.SelectedIndex, description)
        Me.lblAppMenu2010AppDesc.Text = description
    End Sub

    ''' <summary>
    ''' Opens the 2010 menu from code, which raises BeforeApplicationMenu2010Displayed just as
    ''' opening it from the ribbon does.
    ''' </summary>
    Private Sub btnDisplayAppMenu2010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplayAppMenu2010.Click
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.DropDown()
    End Sub

    ''' <summary>
    ''' Each time the 2010 menu opens, makes the month view container the active content tool so its
    ''' calendar fills the content area. The key must match a tool in the navigation menu, which
    ''' InitializeApplicationMenu2010 adds.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeApplicationMenu2010Displayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeApplicationMenu2010DisplayedEventArgs) Handles UltraToolbarsManager1.BeforeApplicationMenu2010Displayed
        e.ActiveContentTool = CType(Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.NavigationMenu.Tools("PopupContainerControlTool"), Infragistics.Win.UltraWinToolbars.PopupToolBase)
    End Sub

End Class
