' Builds the runtime toolbar UI of a form that demonstrates touch support for an Infragistics
' toolbars manager. On load it applies the Office 2013 dark-gray look, adds File, Edit and Library
' popup menus and a right-docked task pane, fills a style combo box, and then syncs two option
' sets from the current component state. Afterwards, the combo box switches toolbar styles, the
' first option set drives the manager's three-state TouchEnabled, and the second toggles the touch
' provider. Existing tools such as New, Cut and ComboBoxTool1 are looked up by key and are not
' created here.
Imports System.Resources

Namespace TouchEnabledToolBarsManager
Partial Public Class FrmMain

    ''' <summary>
    ''' Shared by every menu and task pane builder for caption text. GetString returns Nothing for
    ''' an unknown key, which leaves that caption empty.
    ''' </summary>
    Private ReadOnly _rm As ResourceManager = My.Resources.ResourceManager

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'A caller can change the style during runtime, 
        'but the real strengh of this sample is individaul tool styling.
        UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013
        ' ColorScheme is set on the color table type rather than on this manager, which is why the
        ' Office2013 branch in ToolValueChanged sets it again.
        Infragistics.Win.Office2013ColorTable.ColorScheme = Infragistics.Win.Office2013ColorScheme.DarkGray

        'Adds the menus and the task pane to the toolbars
        CreateFileMenu()
        CreateEditMenu()
        CreateLibraryMenu()
        CreateTaskPaneTool()
        'Populates a comboBoxTool that demonstrates different toolbar styles
        LoadStyles()

        'manager is initialized as default
        Select Case UltraToolbarsManager1.TouchEnabled
            ' Maps the three-state value to option indices: True gives 0, False gives 1, and
            ' Default or any other value gives 2.
            Case Infragistics.Win.DefaultableBoolean.True
                UltraOptionSet1.ValueList.SelectedIndex = 0
            Case Infragistics.Win.DefaultableBoolean.False
                UltraOptionSet1.ValueList.SelectedIndex = 1
            Case Else
                UltraOptionSet1.ValueList.SelectedIndex = 2
        End Select

        'provider is enabled as default
        UltraOptionSet2.ValueList.SelectedIndex = If(UltraTouchProvider1.Enabled, 0, 1)
    End Sub


    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        ' TryCast yields Nothing for any tool that is not a combo box, so value changes from other
        ' tools are ignored.
        Dim tool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = TryCast(e.Tool, Infragistics.Win.UltraWinToolbars.ComboBoxTool)

        ' Changes the style of the toolbar
        If tool IsNot Nothing AndAlso tool.Value IsNot Nothing Then
            ' LoadStyles added ToolbarStyle enum values, so ToString gives the enum names matched
            ' below. Any other text leaves the style unchanged.
            Select Case tool.Value.ToString()
                Case "Office2013"
                    UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013
                    Infragistics.Win.Office2013ColorTable.ColorScheme = Infragistics.Win.Office2013ColorScheme.DarkGray
                Case "Office2010"
                    UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
                Case "Office2007"
                    UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
                Case "Default"
                    UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Default
            End Select

        End If
    End Sub


    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraOptionSet1.ValueChanged
        ' Matched by value text rather than index, unlike UltraOptionSet2. A value matching none
        ' of the three cases changes nothing.
        Select Case UltraOptionSet1.Value.ToString()
            Case "Enable"
                'sets the touch enabled property on the toolbars manager to true
                UltraToolbarsManager1.TouchEnabled = Infragistics.Win.DefaultableBoolean.True
            Case "Disable"
                'sets the touch enabled property to false
                UltraToolbarsManager1.TouchEnabled = Infragistics.Win.DefaultableBoolean.False
            Case "Default"
                'resets the touch enabled property to its default value
                UltraToolbarsManager1.TouchEnabled = Infragistics.Win.DefaultableBoolean.Default
        End Select
    End Sub

    Private Sub UltraOptionSet2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraOptionSet2.ValueChanged
        'enable or disable the toolbars touch provider
        UltraTouchProvider1.Enabled = If(UltraOptionSet2.ValueList.SelectedIndex = 0, True, False)
    End Sub


    Sub CreateFileMenu()

        ' Found by key here, while CreateLibraryMenu uses Toolbars(0), which is simply the first
        ' toolbar in the collection.
        Dim toolBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = UltraToolbarsManager1.Toolbars("MainMenuBar")

        'Creates a new popup menu
        Dim fileMenu As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("file_menu")
        fileMenu.SharedProps.Caption = _rm.GetString("Menu_Tool_File")
        ' The menu is registered in the manager's root Tools collection first, then placed on the
        ' menu bar.
        UltraToolbarsManager1.Tools.Add(fileMenu)
        toolBar.Tools.Add(fileMenu)

        'Adds the tools that will be used on this menu
        fileMenu.Tools.Add(UltraToolbarsManager1.Tools("New"))
        ' Reuses the existing root tools as menu entries instead of creating new ones.
        fileMenu.Tools.Add(UltraToolbarsManager1.Tools("Open"))
        fileMenu.Tools.Add(UltraToolbarsManager1.Tools("Save"))

        'Menu styling
        fileMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True
        fileMenu.Settings.SideStripAppearance.BackColor = Color.Violet
        ' Each menu gets the same 9-pixel side strip in its own color: violet here, deep sky blue
        ' for Edit and gold for Library.
        fileMenu.Settings.SideStripWidth = 9

    End Sub


    Sub CreateEditMenu()
        Dim toolBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = UltraToolbarsManager1.Toolbars("MainMenuBar")

        'Creates a new popup menu using the constructor that takes the key of the menu being created
        Dim editMenu As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("edit_menu")
        editMenu.SharedProps.Caption = _rm.GetString("Menu_Tool_Edit")
        UltraToolbarsManager1.Tools.Add(editMenu)
        toolBar.Tools.Add(editMenu)

        'Adds the tools that will be used on this menu
        editMenu.Tools.Add(UltraToolbarsManager1.Tools("Cut"))
        editMenu.Tools.Add(UltraToolbarsManager1.Tools("Copy"))
        editMenu.Tools.Add(UltraToolbarsManager1.Tools("Paste"))

        'Menu styling
        editMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True
        editMenu.Settings.SideStripAppearance.BackColor = Color.DeepSkyBlue
        editMenu.Settings.SideStripWidth = 9
    End Sub


    Sub CreateLibraryMenu()

        Dim LibraryMenu = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("LibraryMenu")
        LibraryMenu.SharedProps.Caption = _rm.GetString("Menu_Tool_Library")
        Dim libTool As New Infragistics.Win.UltraWinToolbars.ListTool("listTool")

        UltraToolbarsManager1.Tools.Add(LibraryMenu)
        ' Both the menu and the list tool are registered at root level and placed on the first
        ' toolbar, so the list tool also shows there directly.
        UltraToolbarsManager1.Toolbars(0).Tools.Add(LibraryMenu)

        UltraToolbarsManager1.Tools.Add(libTool)
        UltraToolbarsManager1.Toolbars(0).Tools.Add(libTool)

        ' Each item pairs a text key with its image from the project resources.
        libTool.ListToolItems.Add("Documents", My.Resources.ListTool_Documents)
        libTool.ListToolItems.Add("Music", My.Resources.ListTool_Music)
        libTool.ListToolItems.Add("Pictures", My.Resources.ListTool_Pictures)
        libTool.ListToolItems.Add("Videos", My.Resources.ListTool_Videos)

        ' AddTool takes the key registered above and adds an instance of that root list tool, so
        ' the items also appear inside the menu.
        LibraryMenu.Tools.AddTool("listTool")

        LibraryMenu.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.True
        LibraryMenu.Settings.SideStripAppearance.BackColor = Color.Gold
        LibraryMenu.Settings.SideStripWidth = 9
    End Sub

    Sub LoadStyles()
        Dim combo As Infragistics.Win.UltraWinToolbars.ComboBoxTool = TryCast(UltraToolbarsManager1.Tools("ComboBoxTool1"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        If combo IsNot Nothing Then
            ' Enum values are added rather than strings. Their ToString names are the cases that
            ' ToolValueChanged matches.
            combo.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2013)
            combo.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010)
            combo.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007)
            combo.ValueList.ValueListItems.Add(Infragistics.Win.UltraWinToolbars.ToolbarStyle.Default)
            ' Index 0 is Office2013, which matches the style set in FrmMain_Load.
            combo.SelectedIndex = 0
        End If
    End Sub

    Sub CreateTaskPaneTool()
        Dim panetoolbar = New Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar("TaskPane")
        panetoolbar.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        ' The pane docks on the right with a content extent of 200.
        panetoolbar.DockedContentExtent = 200
        UltraToolbarsManager1.Toolbars.Add(panetoolbar)

        ' The header caption and the shared caption below read the same resource key.
        Dim taskPaneTool1 = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("Button1") With {.HeaderCaption = _rm.GetString("TaskPane_Tool_Button_1")}
        Dim taskPaneTool2 = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("Button2")
        UltraToolbarsManager1.Tools.Add(taskPaneTool1)
        UltraToolbarsManager1.Tools.Add(taskPaneTool2)
        ' AddTool by key works only because both tools were added to the manager's root Tools
        ' collection just above.
        panetoolbar.Tools.AddTool("Button1")
        panetoolbar.Tools.AddTool("Button2")

        taskPaneTool1.SharedProps.Caption = _rm.GetString("TaskPane_Tool_Button_1")
        taskPaneTool1.AutoActivateControl = Infragistics.Win.DefaultableBoolean.True
        ' Lets the user switch between the two pane tools through the pane's navigation menu.
        panetoolbar.AllowNavigationViaMenu = Infragistics.Win.DefaultableBoolean.True

        taskPaneTool2.SharedProps.Caption = _rm.GetString("TaskPane_Tool_Button_2")

        ' Each pane tool hosts a hidden 10 by 10 colored button as its content. The button is
        ' parented to the form before being assigned to the tool.
        Dim btn As New Button
        btn.Visible = False
        btn.Width = 10
        btn.Height = 10
        btn.BackColor = Color.DeepSkyBlue
        btn.Dock = DockStyle.None
        Controls.Add(btn)
        ' With AutoActivateControl set above, this button belongs to the first pane tool.
        taskPaneTool1.Control = btn


        Dim btn2 As New Button
        btn2.Visible = False
        btn2.Width = 10
        btn2.Height = 10
        btn2.BackColor = Color.Violet
        btn2.Dock = DockStyle.None
        Controls.Add(btn2)
        taskPaneTool2.Control = btn2
    End Sub
End Class
End Namespace
