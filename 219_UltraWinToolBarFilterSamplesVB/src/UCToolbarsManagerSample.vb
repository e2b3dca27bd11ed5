' Builds a user control that hosts a toolbars manager for the filter samples. The constructor sets
' up the text area and the hidden sample controls, and creates every tool, menu and toolbar
' through CreateTools. It then adds the controls in docking order and wires right-clicks on the
' panel to the Edit menu. Tool clicks act on the text area, and the public properties let a sample
' reach the manager and list box and show or hide the list box, clear button and panel.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The toolbars manager that the filter samples work on: a main menu bar (File, Edit and Wrap Text
''' menus) and a standard toolbar whose tools are grouped by separators, docked over a text area.
''' The popup menu sample also shows a list box of the popup menus' client areas, a button that
''' clears it, and a panel whose right-click drops down the Edit menu.
''' </summary>
Public Class UCToolbarsManagerSample
    Inherits UserControl

    Private ReadOnly components As New System.ComponentModel.Container()
    Private ReadOnly manager As UltraToolbarsManager
    Private ReadOnly textArea As New TextBox()
    Private ReadOnly listBox As New ListBox()
    Private ReadOnly buttonClear As New Button()
    Private ReadOnly popupMenuPanel As New Panel()

    Public Sub New()
        ' The manager is created in the components container, so disposing the container in
        ' Dispose also disposes it.
        Me.manager = New UltraToolbarsManager(Me.components)
        Me.manager.DockWithinContainer = Me

        Me.textArea.Multiline = True
        Me.textArea.ScrollBars = ScrollBars.Vertical
        Me.textArea.WordWrap = True
        Me.textArea.Dock = DockStyle.Fill
        Me.textArea.Text = "Toolbars, menus and popup menus of an UltraToolbarsManager."

        Me.listBox.Dock = DockStyle.Right
        Me.listBox.Width = 220
        ' The list box, clear button and panel start hidden; only the samples that need them turn
        ' them on through the Visible properties.
        Me.listBox.Visible = False

        Me.buttonClear.Text = "Clear List"
        Me.buttonClear.Dock = DockStyle.Bottom
        Me.buttonClear.Visible = False
        AddHandler Me.buttonClear.Click, AddressOf Me.OnButtonClearClick

        Me.popupMenuPanel.Dock = DockStyle.Bottom
        Me.popupMenuPanel.Height = 40
        Me.popupMenuPanel.BorderStyle = BorderStyle.FixedSingle
        Me.popupMenuPanel.Visible = False
        ' The label fills the panel, so right-clicks land on it rather than on the panel; it is
        ' therefore given the same context menu below.
        Dim panelLabel As New Label With {.Text = "Right-click here to drop down the Edit menu.", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Me.popupMenuPanel.Controls.Add(panelLabel)

        Me.CreateTools()

        Dim topDockArea As New UltraToolbarsDockArea()
        topDockArea.ToolbarsManager = Me.manager
        topDockArea.DockedPosition = DockedPosition.Top

        ' WinForms docks the last-added control first: the dock area takes the top edge, the
        ' button and panel stack along the bottom, the list box takes the right side, and the text
        ' area fills what is left.
        Me.Controls.Add(Me.textArea)
        Me.Controls.Add(Me.listBox)
        Me.Controls.Add(Me.popupMenuPanel)
        Me.Controls.Add(Me.buttonClear)
        Me.Controls.Add(topDockArea)

        Me.manager.SetContextMenuUltra(Me.popupMenuPanel, "editMenu")
        Me.manager.SetContextMenuUltra(panelLabel, "editMenu")
        AddHandler Me.manager.ToolClick, AddressOf Me.OnToolClick
    End Sub

    Private Sub CreateTools()
        For Each key In {"new", "open", "save", "exit", "cut", "copy", "paste"}
            Dim tool As New ButtonTool(key)
            ' Capitalises the key for the caption, for example "open" becomes "Open".
            tool.SharedProps.Caption = Char.ToUpper(key(0)) & key.Substring(1)
            Me.manager.Tools.Add(tool)
        Next
        ' Both state buttons belong to the "wrap" option set, where AllowAllUp False keeps exactly
        ' one of them checked; wrapOn starts checked to match the text area's WordWrap.
        Dim wrapOn As New StateButtonTool("wrapOn", "wrap")
        wrapOn.SharedProps.Caption = "Wrap Long Lines"
        wrapOn.Checked = True
        Dim wrapOff As New StateButtonTool("wrapOff", "wrap")
        wrapOff.SharedProps.Caption = "Don't Wrap"
        Me.manager.OptionSets.Add(New OptionSet("wrap") With {.AllowAllUp = False})
        Me.manager.Tools.AddRange(New ToolBase() {wrapOn, wrapOff})

        Dim fileMenu As New PopupMenuTool("fileMenu")
        fileMenu.SharedProps.Caption = "File"
        Dim editMenu As New PopupMenuTool("editMenu")
        editMenu.SharedProps.Caption = "Edit"
        Dim wrapTextMenu As New PopupMenuTool("wrapTextMenu")
        wrapTextMenu.SharedProps.Caption = "Wrap Text"
        ' AddToolRange refers to tools by key, so every key listed below is one already added to
        ' the manager's Tools.
        Me.manager.Tools.AddRange(New ToolBase() {fileMenu, editMenu, wrapTextMenu})
        fileMenu.Tools.AddToolRange(New String() {"new", "open", "save", "exit"})
        ' IsFirstInGroup starts a new group, separating Exit from the other file commands.
        fileMenu.Tools("exit").InstanceProps.IsFirstInGroup = True
        editMenu.Tools.AddToolRange(New String() {"cut", "copy", "paste"})
        wrapTextMenu.Tools.AddToolRange(New String() {"wrapOn", "wrapOff"})

        Dim mainMenuBar = Me.manager.Toolbars.AddToolbar("MainMenuBar")
        mainMenuBar.IsMainMenuBar = True
        mainMenuBar.Tools.AddToolRange(New String() {"fileMenu", "editMenu", "wrapTextMenu"})

        ' Separators set apart the file tools from the clipboard tools on the standard toolbar.
        Dim standard = Me.manager.Toolbars.AddToolbar("Standard")
        standard.DockedRow = 1
        standard.Tools.AddToolRange(New String() {"new", "open", "save", "cut", "copy", "paste"})
        ' Starting a group at Cut places a separator between Save and Cut, which is what
        ' ToolSeparatorDrawFilter colours.
        standard.Tools("cut").InstanceProps.IsFirstInGroup = True
    End Sub

    Private Sub OnToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "wrapOn", "wrapOff"
                ' The option set keeps one of the pair checked, so wrapOn's state alone decides
                ' the wrapping, whichever of the two was clicked.
                Me.textArea.WordWrap = DirectCast(Me.manager.Tools("wrapOn"), StateButtonTool).Checked
            Case "new"
                Me.textArea.Clear()
            Case "cut"
                Me.textArea.Cut()
            Case "copy"
                Me.textArea.Copy()
            Case "paste"
                Me.textArea.Paste()
        End Select
    End Sub

    Private Sub OnButtonClearClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.listBox.Items.Clear()
    End Sub

    ''' <summary>The toolbars manager the filters are set on.</summary>
    Public ReadOnly Property ToolBarsManager() As UltraToolbarsManager
        Get
            Return Me.manager
        End Get
    End Property

    ''' <summary>The list box the popup menu sample lists the popup menus' client areas in.</summary>
    Public ReadOnly Property ListBoxDisplay() As ListBox
        Get
            Return Me.listBox
        End Get
    End Property

    Public Property ListBoxVisible() As Boolean
        Get
            Return Me.listBox.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.listBox.Visible = value
        End Set
    End Property

    Public Property ButtonClearListBoxVisible() As Boolean
        Get
            Return Me.buttonClear.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.buttonClear.Visible = value
        End Set
    End Property

    Public Property PopupMenuPanelVisible() As Boolean
        Get
            Return Me.popupMenuPanel.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.popupMenuPanel.Visible = value
        End Set
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
