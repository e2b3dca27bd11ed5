' Hosts an Infragistics toolbars manager, tree, grid and explorer bar in a user control, and
' assembles its menus and a task pane at run time. The constructor loads a style library from a
' theme stream and then hooks the Load, ToolValueChanged and ToolClick events. On Load the control
' applies an Office2013 dark-gray look and fills the tree, then builds the File, Edit, Format and
' Library menus, the task pane and the style combo, in that order. Choosing a style in the combo
' raises ToolValueChanged, which maps the chosen value's text to a ToolbarStyle. Clicking a
' Library list item hands that item's text to Process.Start.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Extension.Models

Partial Public Class MenuControl

#Region "Uninteresting Code"
    ''' <summary>
    ''' Passes straight through to the toolbars manager; the control keeps no copy of this flag.
    ''' </summary>
    Public Property UseLargeImagesForToolbar() As Boolean
        Get
            Return ultraToolbarsManager1.UseLargeImagesOnToolbar
        End Get
        Set(value As Boolean)
            ultraToolbarsManager1.UseLargeImagesOnToolbar = value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the top-level menu captions by key; ResourceManager.GetString returns Nothing for a
    ''' key it cannot find.
    ''' </summary>
    Private ReadOnly _rm As System.Resources.ResourceManager = My.Resources.ResourceManager
#End Region

    Public Sub New()
        ' GetTheme may return Nothing, so the style library is loaded only when a stream comes
        ' back.
        Dim stream As IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
        If stream IsNot Nothing Then
            ' The Using block disposes the stream once StyleManager.Load has read it. Loading
            ' happens before InitializeComponent, so the style library is in place when the form's
            ' controls are set up.
            Using stream
                Infragistics.Win.AppStyling.StyleManager.Load(stream)
            End Using
        End If
        InitializeComponent()
        ' Handlers are attached after InitializeComponent, because the manager's events can only
        ' be hooked once that field holds an instance.
        AddHandler Me.Load, AddressOf MenuControl_Load
        AddHandler Me.ultraToolbarsManager1.ToolValueChanged, New Infragistics.Win.UltraWinToolbars.ToolEventHandler(AddressOf UltraToolbarsManager1ToolValueChanged)
        AddHandler ultraToolbarsManager1.ToolClick, New ToolClickEventHandler(AddressOf ultraToolbarsManager1_ToolClick)
    End Sub

    Private Sub MenuControl_Load(sender As Object, e As EventArgs)


        ' This is the same style and color pair as the "Office2013" case in the value-changed
        ' handler.
        ultraToolbarsManager1.Style = ToolbarStyle.Office2013
        Infragistics.Win.Office2013ColorTable.ColorScheme = Office2013ColorScheme.DarkGray

        ' The image list must be assigned before LoadTree runs, because the tree nodes look up
        ' their flag images in it by key.
        ultraTree1.ImageList = imageListSmall
        Me.ultraToolbarsManager1.StyleLibraryName = "None"

        ' LoadStyles runs last. Its first item, Office2013, matches the style set above, so
        ' selecting index 0 there leaves the look unchanged.
        LoadTree()
        ' File, Edit and Format are appended to the "MainMenuBar" toolbar in call order, so these
        ' calls set the order of the menus on that bar.
        CreateFileMenu()
        CreateEditMenu()
        CreateFormatMenu()
        CreateLibraryMenu()
        CreateTaskPaneTool()
        LoadStyles()
    End Sub

    Private Sub UltraToolbarsManager1ToolValueChanged(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolEventArgs)
        ' ToolValueChanged fires for any tool whose value changes; TryCast leaves only combo box
        ' tools to act on.
        Dim name As Infragistics.Win.UltraWinToolbars.ComboBoxTool = TryCast(e.Tool, Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        If name IsNot Nothing AndAlso name.Value IsNot Nothing Then
            ' The combo items are ToolbarStyle values, so ToString gives enum names. For example,
            ' picking the fourth item gives ToolbarStyle.Office2003, which becomes "Office2003"
            ' and selects that case. A string matching no case changes nothing.
            Dim selectedValue As String = name.Value.ToString()
            Select Case selectedValue
                ' Only this case sets the Office2013 color scheme; the other styles leave the
                ' scheme as it was.
                Case "Office2013"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.Office2013
                    Infragistics.Win.Office2013ColorTable.ColorScheme = Office2013ColorScheme.DarkGray
                    Exit Select

                Case "Office2010"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.Office2010
                    Exit Select

                Case "Office2007"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.Office2007
                    Exit Select

                Case "Office2003"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.Office2003
                    Exit Select

                Case "OfficeXP"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.OfficeXP
                    Exit Select

                Case "ScenicRibbon"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.ScenicRibbon
                    Exit Select

                Case "VisualStudio2005"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.VisualStudio2005
                    Exit Select

                Case "WindowsVista"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.WindowsVista
                    Exit Select

                Case "Default"
                    Me.ultraToolbarsManager1.Style = ToolbarStyle.Default
                    Exit Select
            End Select
        End If
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs)
        ' ToolClick fires for every tool. ListToolItem is Nothing except when a list item is
        ' clicked, so only the Library list items reach Process.Start.
        Dim name As Infragistics.Win.UltraWinToolbars.ListToolItem = e.ListToolItem
        If Not name Is Nothing Then
            Dim selectedValue As String = name.Text
            If Not String.IsNullOrEmpty(selectedValue) Then
                ' The item's text is passed to the shell unchanged, so it must be something the
                ' shell can open, such as a path or a URL.
                Process.Start(selectedValue)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Builds the File popup and fills it with existing "New", "Open" and "Save" tools, looked up
    ''' by key, so those keys must already be in the manager's Tools collection.
    ''' </summary>
    Public Sub CreateFileMenu()
        Dim OriginalMainMenuBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = ultraToolbarsManager1.Toolbars("MainMenuBar")
        Dim uptFile As PopupMenuTool = New PopupMenuTool("file_menu")
        uptFile.SharedProps.Caption = _rm.GetString("Menu_Tool_File")
        ' The popup goes into the manager's root Tools collection before it is placed on the bar,
        ' because toolbars and menus hold instances of root tools.
        ultraToolbarsManager1.Tools.Add(uptFile)
        OriginalMainMenuBar.Tools.Add(uptFile)

        ' The caption is set through SharedProps, so it applies to every instance of the tool, the
        ' new menu entry included.
        ultraToolbarsManager1.Tools("New").SharedProps.Caption = My.Resources.NewCaption
        uptFile.Tools.Add(ultraToolbarsManager1.Tools("New"))

        ultraToolbarsManager1.Tools("Open").SharedProps.Caption = My.Resources.Open
        uptFile.Tools.Add(ultraToolbarsManager1.Tools("Open"))

        ultraToolbarsManager1.Tools("Save").SharedProps.Caption = My.Resources.Save
        uptFile.Tools.Add(ultraToolbarsManager1.Tools("Save"))

        ' Each menu gets its own side-strip color (violet here, then blue, green-yellow and gold)
        ' at the same width of 9.
        uptFile.Settings.IsSideStripVisible = DefaultableBoolean.True
        uptFile.Settings.SideStripAppearance.BackColor = Color.Violet
        uptFile.Settings.SideStripWidth = 9
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the File menu, with five edit tools that must already exist
    ''' under these keys.
    ''' </summary>
    Public Sub CreateEditMenu()
        Dim OriginalMainMenuBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = ultraToolbarsManager1.Toolbars("MainMenuBar")
        Dim uptEdit As PopupMenuTool = New PopupMenuTool("edit_menu")
        uptEdit.SharedProps.Caption = _rm.GetString("Menu_Tool_Edit")
        ultraToolbarsManager1.Tools.Add(uptEdit)
        OriginalMainMenuBar.Tools.Add(uptEdit)

        ultraToolbarsManager1.Tools("Cut").SharedProps.Caption = My.Resources.Cut
        uptEdit.Tools.Add(ultraToolbarsManager1.Tools("Cut"))

        ultraToolbarsManager1.Tools("Copy").SharedProps.Caption = My.Resources.Copy
        uptEdit.Tools.Add(ultraToolbarsManager1.Tools("Copy"))

        ultraToolbarsManager1.Tools("Paste").SharedProps.Caption = My.Resources.Paste
        uptEdit.Tools.Add(ultraToolbarsManager1.Tools("Paste"))

        ultraToolbarsManager1.Tools("Undo").SharedProps.Caption = My.Resources.Undo
        uptEdit.Tools.Add(ultraToolbarsManager1.Tools("Undo"))

        ultraToolbarsManager1.Tools("Redo").SharedProps.Caption = My.Resources.Redo
        uptEdit.Tools.Add(ultraToolbarsManager1.Tools("Redo"))

        uptEdit.Settings.IsSideStripVisible = DefaultableBoolean.True
        uptEdit.Settings.SideStripAppearance.BackColor = Color.DeepSkyBlue
        uptEdit.Settings.SideStripWidth = 9
    End Sub


    ''' <summary>
    ''' Follows the same pattern, with six formatting tools. The Align_* keys take their captions
    ''' from the AlignLeft, AlignCenter and AlignRight resources.
    ''' </summary>
    Public Sub CreateFormatMenu()
        Dim OriginalMainMenuBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = ultraToolbarsManager1.Toolbars("MainMenuBar")
        Dim uptFormat As PopupMenuTool = New PopupMenuTool("format_menu")
        uptFormat.SharedProps.Caption = _rm.GetString("Menu_Tool_Format")
        ultraToolbarsManager1.Tools.Add(uptFormat)
        OriginalMainMenuBar.Tools.Add(uptFormat)

        ultraToolbarsManager1.Tools("Bold").SharedProps.Caption = My.Resources.Bold
        uptFormat.Tools.Add(ultraToolbarsManager1.Tools("Bold"))

        ultraToolbarsManager1.Tools("Underline").SharedProps.Caption = My.Resources.Underline
        uptFormat.Tools.Add(ultraToolbarsManager1.Tools("Underline"))

        ultraToolbarsManager1.Tools("Italic").SharedProps.Caption = My.Resources.Italic
        uptFormat.Tools.Add(ultraToolbarsManager1.Tools("Italic"))

        ultraToolbarsManager1.Tools("Align_Left").SharedProps.Caption = My.Resources.AlignLeft
        uptFormat.Tools.Add(ultraToolbarsManager1.Tools("Align_Left"))

        ultraToolbarsManager1.Tools("Align_Center").SharedProps.Caption = My.Resources.AlignCenter
        uptFormat.Tools.Add(ultraToolbarsManager1.Tools("Align_Center"))

        ultraToolbarsManager1.Tools("Align_Right").SharedProps.Caption = My.Resources.AlignRight
        uptFormat.Tools.Add(ultraToolbarsManager1.Tools("Align_Right"))
        uptFormat.Settings.IsSideStripVisible = DefaultableBoolean.True
        uptFormat.Settings.SideStripAppearance.BackColor = Color.GreenYellow
        uptFormat.Settings.SideStripWidth = 9
    End Sub

    ''' <summary>
    ''' Unlike the other menus, this one is placed on Toolbars(0), the first toolbar by index,
    ''' instead of the bar named "MainMenuBar".
    ''' </summary>
    Public Sub CreateLibraryMenu()
        Dim uptLibrary As PopupMenuTool = New PopupMenuTool("LibraryMenu")
        uptLibrary.SharedProps.Caption = _rm.GetString("Menu_Tool_Library")
        Dim lstTool As ListTool = New ListTool("listTool")
        ultraToolbarsManager1.Tools.Add(uptLibrary)
        ultraToolbarsManager1.Toolbars(0).Tools.Add(uptLibrary)
        ultraToolbarsManager1.Tools.Add(lstTool)
        ' The list tool is also placed directly on that toolbar, so its items appear there as well
        ' as inside the Library popup.
        ultraToolbarsManager1.Toolbars(0).Tools.Add(lstTool)

        ' Four items are added. A click on any of them reaches ultraToolbarsManager1_ToolClick,
        ' which launches the item's text.
        lstTool.ListToolItems.Add("IG Home", My.Resources.IGHome_Page)
        lstTool.ListToolItems.Add("IG Products", My.Resources.IGProducts_Page)
        lstTool.ListToolItems.Add("IG Support", My.Resources.IGSupport_Page)
        lstTool.ListToolItems.Add("IG Documentation", My.Resources.IGDocumentation_Page)

        ' AddTool takes a key, so it adds an instance of the root "listTool" registered a few
        ' lines above.
        uptLibrary.Tools.AddTool("listTool")
        uptLibrary.Settings.IsSideStripVisible = DefaultableBoolean.True
        uptLibrary.Settings.SideStripAppearance.BackColor = Color.Gold
        uptLibrary.Settings.SideStripWidth = 9
    End Sub

    ''' <summary>
    ''' Creates a right-docked task pane, 300 wide, with two panes hosting the grid and the explorer
    ''' bar; the second pane is shown first.
    ''' </summary>
    Public Sub CreateTaskPaneTool()

        Dim taskPaneToolbar As UltraTaskPaneToolbar = New UltraTaskPaneToolbar("TaskPane")
        taskPaneToolbar.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.ultraToolbarsManager1.Toolbars.Add(taskPaneToolbar)
        taskPaneToolbar.DockedContentExtent = 300
        Dim tptTool1 As TaskPaneTool = New TaskPaneTool("Tool1")
        tptTool1.HeaderCaption = My.Resources.TaskPane_Tool1
        Dim tptTool2 As TaskPaneTool = New TaskPaneTool("Tool2")
        tptTool2.HeaderCaption = My.Resources.TaskPane_Tool2
        Me.ultraToolbarsManager1.Tools.Add(tptTool1)
        Me.ultraToolbarsManager1.Tools.Add(tptTool2)
        ' AddTool resolves these keys, so the two tools must be registered in the manager (just
        ' above) before this call.
        taskPaneToolbar.Tools.AddTool("Tool1")
        taskPaneToolbar.Tools.AddTool("Tool2")
        tptTool1.SharedProps.Caption = My.Resources.TaskPane_Tool1
        tptTool2.SharedProps.Caption = My.Resources.TaskPane_Tool2
        tptTool1.AutoActivateControl = Infragistics.Win.DefaultableBoolean.True
        taskPaneToolbar.AllowNavigationViaMenu = Infragistics.Win.DefaultableBoolean.True

        ' The grid is bound to fresh TestData and added to the control's Controls before it
        ' becomes the first pane's hosted control.
        ultraGrid1.DataSource = New TestData()
        Me.Controls.Add(ultraGrid1)
        tptTool1.Control = ultraGrid1
        ' The explorer bar's groups are filled in before the bar is handed to the second pane.
        InitializeExplorerBarContent()
        Me.Controls.Add(ultraExplorerBar1)
        tptTool2.Control = ultraExplorerBar1
        taskPaneToolbar.SelectedTaskPaneTool = tptTool2
    End Sub

    Public Sub InitializeExplorerBarContent()

        Me.ultraExplorerBar1.NavigationPaneExpansionMode = CType(1, Infragistics.Win.UltraWinExplorerBar.NavigationPaneExpansionMode)
        Me.ultraExplorerBar1.NavigationOverflowButtonAreaVisible = True

        ' Groups are read by index 0, 1 and 2, so the explorer bar needs at least three groups.
        Dim exG1 As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(0)
        If exG1 IsNot Nothing Then
            exG1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.Default
            ' The relative path resolves against the process's current directory, not the
            ' executable's folder. The Bitmap constructor throws if the file is missing, and the
            ' large and small appearances each load their own copy.
            exG1.ItemSettings.AppearancesLarge.Appearance.Image = New Bitmap("..\Images\IG_Icon.ico")
            exG1.ItemSettings.AppearancesSmall.Appearance.Image = New Bitmap("..\Images\IG_Icon.ico")
        End If

        ' DropDownList lets the user pick only from the bound TestData items, not type text; index
        ' 0 preselects the first item.
        Dim ultraCombo As New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        ultraCombo.Dock = DockStyle.Top
        ultraCombo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ultraCombo.DataSource = New TestData()
        ultraCombo.SelectedIndex = 0

        Dim exG2 As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(1)
        If exG2 IsNot Nothing Then
            ' The group is switched to ControlContainer style so that its Container can hold the
            ' combo as a child control.
            exG2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
            exG2.Container.Controls.Add(ultraCombo)
        End If

        ' The calculator fills the third group, which gets the same ControlContainer treatment.
        Dim calc As New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
        calc.Dock = DockStyle.Fill

        Dim exG3 As UltraExplorerBarGroup = Me.ultraExplorerBar1.Groups(2)
        If exG3 IsNot Nothing Then
            exG3.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
            exG3.Container.Controls.Add(calc)
        End If
    End Sub

    ''' <summary>
    ''' Fills the style combo box with the available toolbar styles
    ''' </summary>
    Public Sub LoadStyles()

        ' TryCast gives Nothing if the "cmbOfficeStyle" tool is not a combo box tool; in that case
        ' the combo stays empty.
        Dim comboBoxTool As ComboBoxTool = TryCast(ultraToolbarsManager1.Tools("cmbOfficeStyle"), ComboBoxTool)

        If comboBoxTool IsNot Nothing Then
            ' The items are added as enum values, not strings. Their ToString names are what the
            ' value-changed handler matches, and the order puts Office2013 at index 0.
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.Office2013)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.Office2010)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.Office2007)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.Office2003)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.OfficeXP)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.ScenicRibbon)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.VisualStudio2005)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.WindowsVista)
            comboBoxTool.ValueList.ValueListItems.Add(ToolbarStyle.Default)
            comboBoxTool.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Adds one root node with five country children. Each child's left image is a key into the
    ''' small image list assigned in the Load handler.
    ''' </summary>
    Private Sub LoadTree()
        Dim Nodes As Infragistics.Win.UltraWinTree.TreeNodesCollection = ultraTree1.Nodes

        Dim fNode As Infragistics.Win.UltraWinTree.UltraTreeNode = Nodes.Add(My.Resources.WorldFlags)

        fNode.Nodes.Add(My.Resources.USA).LeftImages.Add("USA_flag.png")
        fNode.Nodes.Add(My.Resources.UK).LeftImages.Add("UK_flag.png")
        fNode.Nodes.Add(My.Resources.France).LeftImages.Add("France_flag.png")
        fNode.Nodes.Add(My.Resources.Norway).LeftImages.Add("Norway_flag.png")
        fNode.Nodes.Add(My.Resources.Japan).LeftImages.Add("Japan_flag.png")

        ' Expanding everything shows the country nodes without the user having to open the root.
        ultraTree1.ExpandAll()
    End Sub
End Class
