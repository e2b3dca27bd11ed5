Imports Infragistics.Win.UltraWinDock
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Drawing
Imports System.Windows.Forms


Partial Public Class MainDialog

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">Whether we are disposing or not.</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDialog))
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("9a6a6969-b1c0-439b-8d35-89b4e732d0e3"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("68375033-c98a-4fa4-bfe6-5d756db09be3"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("9a6a6969-b1c0-439b-8d35-89b4e732d0e3"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("fcde3930-5ca4-4df1-9dc3-fc18f568028b"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("9a6a6969-b1c0-439b-8d35-89b4e732d0e3"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("f20b49fa-5dad-4785-934b-df0a953af287"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("fcde3930-5ca4-4df1-9dc3-fc18f568028b"), -1)
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1a7503ce-177f-4c57-8f85-6ad12a4a66ba"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("fcde3930-5ca4-4df1-9dc3-fc18f568028b"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0"))
        Dim DockableGroupPane2 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("7eb28cb0-b747-4678-aa88-55e84bee6816"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0"), -1)
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("16ac2a5d-7b08-4c4a-961b-15ac76ba913e"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("7eb28cb0-b747-4678-aa88-55e84bee6816"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e5530a50-99a2-4108-b95e-b5a955a22c2f"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("7eb28cb0-b747-4678-aa88-55e84bee6816"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane6 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e16a8014-d41f-48bb-9158-22529bdd3e64"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0"), -1)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a"))
        Dim DockableControlPane7 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("4460ec07-b273-486a-a526-6a108a864b38"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a"), -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane8 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("4fad5c9d-7edf-457f-b475-4cccf871c3ca"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a"), -1)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("0cd6f9e0-f177-49cf-9316-abc330a5e75e"))
        Dim DockableControlPane9 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("6db16e02-e806-4066-8dc7-43f685be9846"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("0cd6f9e0-f177-49cf-9316-abc330a5e75e"), -1)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane5 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("8bbbcee5-d9b9-4711-867f-1b81397929f8"))
        Dim DockableControlPane10 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("24d635fb-cf13-4169-9e02-f27038c39213"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("8bbbcee5-d9b9-4711-867f-1b81397929f8"), -1)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane6 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("eb83a324-24a8-4a13-b660-1bf401ea0d24"))
        Dim DockableControlPane11 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9b1aecf5-040d-47f7-8101-e012fc4be8e1"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("eb83a324-24a8-4a13-b660-1bf401ea0d24"), -1)
        Dim DockableControlPane12 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("43e62c43-a2ff-461f-9e94-458caf4a9ce4"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("eb83a324-24a8-4a13-b660-1bf401ea0d24"), -1)
        Dim DockableControlPane13 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("bbd8169f-a169-49c3-b970-d85496a8766f"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("eb83a324-24a8-4a13-b660-1bf401ea0d24"), -1)
        Dim DockableControlPane14 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("3135063f-286b-4364-a30d-7cd56c699e31"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("eb83a324-24a8-4a13-b660-1bf401ea0d24"), -1)
        Me.treeServerExplorer = New System.Windows.Forms.TreeView()
        Me.listviewToolBox1 = New System.Windows.Forms.ListView()
        Me.imageListControls = New System.Windows.Forms.ImageList(Me.components)
        Me.listViewToolbox2 = New System.Windows.Forms.ListView()
        Me.treeSolutionExplorer = New System.Windows.Forms.TreeView()
        Me.treeClassView = New System.Windows.Forms.TreeView()
        Me.property1 = New System.Windows.Forms.PropertyGrid()
        Me.textCommand = New System.Windows.Forms.RichTextBox()
        Me.listViewTaskList = New System.Windows.Forms.ListView()
        Me.columnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.listViewPendingCheckins = New System.Windows.Forms.ListView()
        Me.columnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.columnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.panelBrowser = New System.Windows.Forms.Panel()
        Me.axWebBrowser1 = New AxSHDocVw.AxWebBrowser()
        Me.comboWebBrowserAddress = New System.Windows.Forms.ComboBox()
        Me.pnlBasicProps = New System.Windows.Forms.Panel()
        Me.labelWindowStyle = New System.Windows.Forms.Label()
        Me.comboBoxDragWindowStyle = New System.Windows.Forms.ComboBox()
        Me.labelPaneBorderStyle = New System.Windows.Forms.Label()
        Me.comboBoxTabSizing = New System.Windows.Forms.ComboBox()
        Me.labelDragWindowStyle = New System.Windows.Forms.Label()
        Me.comboBoxWindowStyle = New System.Windows.Forms.ComboBox()
        Me.labelTabStyle = New System.Windows.Forms.Label()
        Me.labelCloseButtonBehavior = New System.Windows.Forms.Label()
        Me.comboBoxCaptionButtonStyle = New System.Windows.Forms.ComboBox()
        Me.labelTabSizing = New System.Windows.Forms.Label()
        Me.comboBoxTabStyle = New System.Windows.Forms.ComboBox()
        Me.labelPinBtnBehavior = New System.Windows.Forms.Label()
        Me.labelCaptionButtonStyle = New System.Windows.Forms.Label()
        Me.comboBoxCloseButtonBehavior = New System.Windows.Forms.ComboBox()
        Me.comboBoxPaneBorderStyle = New System.Windows.Forms.ComboBox()
        Me.comboBoxPinBtnBehavior = New System.Windows.Forms.ComboBox()
        Me.listBoxEvents = New System.Windows.Forms.ListBox()
        Me.contextMenuListbox = New System.Windows.Forms.ContextMenu()
        Me.menuItemClearListbox = New System.Windows.Forms.MenuItem()
        Me.listBoxMouseEvents = New System.Windows.Forms.ListBox()
        Me.propertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.menuItemFile = New System.Windows.Forms.MenuItem()
        Me.menuItemSaveLayout = New System.Windows.Forms.MenuItem()
        Me.menuItemLoadLayout = New System.Windows.Forms.MenuItem()
        Me.menuItemTools = New System.Windows.Forms.MenuItem()
        Me.menuItemAlphablend = New System.Windows.Forms.MenuItem()
        Me.menuItemSupportThemes = New System.Windows.Forms.MenuItem()
        Me.menuItemLogEvents = New System.Windows.Forms.MenuItem()
        Me.menuItemLogMouseEvents = New System.Windows.Forms.MenuItem()
        Me.menuItemSeparator = New System.Windows.Forms.MenuItem()
        Me.menuItemShow = New System.Windows.Forms.MenuItem()
        Me.menuItemDisabledButtons = New System.Windows.Forms.MenuItem()
        Me.menuItemShowClose = New System.Windows.Forms.MenuItem()
        Me.menuItemShowMaximize = New System.Windows.Forms.MenuItem()
        Me.menuItemShowMinimize = New System.Windows.Forms.MenuItem()
        Me.menuItemShowPin = New System.Windows.Forms.MenuItem()
        Me.menuItemReset = New System.Windows.Forms.MenuItem()
        Me.menuItemWindow = New System.Windows.Forms.MenuItem()
        Me.menuItemShowAll = New System.Windows.Forms.MenuItem()
        Me.menuItemHideAll = New System.Windows.Forms.MenuItem()
        Me.menuItemPinAll = New System.Windows.Forms.MenuItem()
        Me.menuItemUnpinAll = New System.Windows.Forms.MenuItem()
        Me.imageListPanes = New System.Windows.Forms.ImageList(Me.components)
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._MainDialogUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainDialogUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainDialogUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainDialogUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainDialogAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow9 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow7 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow8 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow14 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow13 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow12 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow11 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow10 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea5 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea8 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.panelBrowser.SuspendLayout()
        CType(Me.axWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBasicProps.SuspendLayout()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._MainDialogAutoHideControl.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow9.SuspendLayout()
        Me.DockableWindow6.SuspendLayout()
        Me.DockableWindow7.SuspendLayout()
        Me.DockableWindow8.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow14.SuspendLayout()
        Me.DockableWindow13.SuspendLayout()
        Me.DockableWindow12.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow11.SuspendLayout()
        Me.DockableWindow10.SuspendLayout()
        Me.WindowDockingArea3.SuspendLayout()
        Me.WindowDockingArea8.SuspendLayout()
        Me.WindowDockingArea4.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeServerExplorer
        '
        resources.ApplyResources(Me.treeServerExplorer, "treeServerExplorer")
        Me.treeServerExplorer.Name = "treeServerExplorer"
        Me.treeServerExplorer.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("treeServerExplorer.Nodes"), System.Windows.Forms.TreeNode), CType(resources.GetObject("treeServerExplorer.Nodes1"), System.Windows.Forms.TreeNode)})
        '
        'listviewToolBox1
        '
        resources.ApplyResources(Me.listviewToolBox1, "listviewToolBox1")
        Me.listviewToolBox1.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("listviewToolBox1.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items6"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items7"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items8"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items9"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items10"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items11"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items12"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items13"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items14"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items15"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items16"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items17"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items18"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items19"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listviewToolBox1.Items20"), System.Windows.Forms.ListViewItem)})
        Me.listviewToolBox1.LargeImageList = Me.imageListControls
        Me.listviewToolBox1.Name = "listviewToolBox1"
        Me.listviewToolBox1.SmallImageList = Me.imageListControls
        Me.listviewToolBox1.UseCompatibleStateImageBehavior = False
        Me.listviewToolBox1.View = System.Windows.Forms.View.SmallIcon
        '
        'imageListControls
        '
        Me.imageListControls.ImageStream = CType(resources.GetObject("imageListControls.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListControls.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListControls.Images.SetKeyName(0, "")
        Me.imageListControls.Images.SetKeyName(1, "")
        Me.imageListControls.Images.SetKeyName(2, "")
        Me.imageListControls.Images.SetKeyName(3, "")
        Me.imageListControls.Images.SetKeyName(4, "")
        Me.imageListControls.Images.SetKeyName(5, "")
        Me.imageListControls.Images.SetKeyName(6, "")
        Me.imageListControls.Images.SetKeyName(7, "")
        Me.imageListControls.Images.SetKeyName(8, "")
        Me.imageListControls.Images.SetKeyName(9, "")
        Me.imageListControls.Images.SetKeyName(10, "")
        Me.imageListControls.Images.SetKeyName(11, "")
        Me.imageListControls.Images.SetKeyName(12, "")
        Me.imageListControls.Images.SetKeyName(13, "")
        Me.imageListControls.Images.SetKeyName(14, "")
        Me.imageListControls.Images.SetKeyName(15, "")
        Me.imageListControls.Images.SetKeyName(16, "")
        Me.imageListControls.Images.SetKeyName(17, "")
        Me.imageListControls.Images.SetKeyName(18, "")
        Me.imageListControls.Images.SetKeyName(19, "")
        Me.imageListControls.Images.SetKeyName(20, "")
        '
        'listViewToolbox2
        '
        resources.ApplyResources(Me.listViewToolbox2, "listViewToolbox2")
        Me.listViewToolbox2.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("listViewToolbox2.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items6"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items7"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items8"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items9"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items10"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items11"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items12"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items13"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items14"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items15"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items16"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items17"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items18"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items19"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("listViewToolbox2.Items20"), System.Windows.Forms.ListViewItem)})
        Me.listViewToolbox2.LargeImageList = Me.imageListControls
        Me.listViewToolbox2.Name = "listViewToolbox2"
        Me.listViewToolbox2.SmallImageList = Me.imageListControls
        Me.listViewToolbox2.UseCompatibleStateImageBehavior = False
        '
        'treeSolutionExplorer
        '
        resources.ApplyResources(Me.treeSolutionExplorer, "treeSolutionExplorer")
        Me.treeSolutionExplorer.Name = "treeSolutionExplorer"
        Me.treeSolutionExplorer.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("treeSolutionExplorer.Nodes"), System.Windows.Forms.TreeNode)})
        '
        'treeClassView
        '
        resources.ApplyResources(Me.treeClassView, "treeClassView")
        Me.treeClassView.Name = "treeClassView"
        Me.treeClassView.Nodes.AddRange(New System.Windows.Forms.TreeNode() {CType(resources.GetObject("treeClassView.Nodes"), System.Windows.Forms.TreeNode), CType(resources.GetObject("treeClassView.Nodes1"), System.Windows.Forms.TreeNode)})
        '
        'property1
        '
        resources.ApplyResources(Me.property1, "property1")
        Me.property1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.property1.Name = "property1"
        Me.property1.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        '
        'textCommand
        '
        resources.ApplyResources(Me.textCommand, "textCommand")
        Me.textCommand.Name = "textCommand"
        '
        'listViewTaskList
        '
        resources.ApplyResources(Me.listViewTaskList, "listViewTaskList")
        Me.listViewTaskList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1, Me.columnHeader2, Me.columnHeader3, Me.columnHeader4})
        Me.listViewTaskList.Name = "listViewTaskList"
        Me.listViewTaskList.UseCompatibleStateImageBehavior = False
        Me.listViewTaskList.View = System.Windows.Forms.View.Details
        '
        'columnHeader1
        '
        resources.ApplyResources(Me.columnHeader1, "columnHeader1")
        '
        'columnHeader2
        '
        resources.ApplyResources(Me.columnHeader2, "columnHeader2")
        '
        'columnHeader3
        '
        resources.ApplyResources(Me.columnHeader3, "columnHeader3")
        '
        'columnHeader4
        '
        resources.ApplyResources(Me.columnHeader4, "columnHeader4")
        '
        'listViewPendingCheckins
        '
        resources.ApplyResources(Me.listViewPendingCheckins, "listViewPendingCheckins")
        Me.listViewPendingCheckins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader5, Me.columnHeader6, Me.columnHeader9})
        Me.listViewPendingCheckins.Name = "listViewPendingCheckins"
        Me.listViewPendingCheckins.UseCompatibleStateImageBehavior = False
        Me.listViewPendingCheckins.View = System.Windows.Forms.View.Details
        '
        'columnHeader5
        '
        resources.ApplyResources(Me.columnHeader5, "columnHeader5")
        '
        'columnHeader6
        '
        resources.ApplyResources(Me.columnHeader6, "columnHeader6")
        '
        'columnHeader9
        '
        resources.ApplyResources(Me.columnHeader9, "columnHeader9")
        '
        'panelBrowser
        '
        resources.ApplyResources(Me.panelBrowser, "panelBrowser")
        Me.panelBrowser.Controls.Add(Me.axWebBrowser1)
        Me.panelBrowser.Controls.Add(Me.comboWebBrowserAddress)
        Me.panelBrowser.Name = "panelBrowser"
        '
        'axWebBrowser1
        '
        resources.ApplyResources(Me.axWebBrowser1, "axWebBrowser1")
        Me.axWebBrowser1.OcxState = CType(resources.GetObject("axWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        '
        'comboWebBrowserAddress
        '
        resources.ApplyResources(Me.comboWebBrowserAddress, "comboWebBrowserAddress")
        Me.comboWebBrowserAddress.Name = "comboWebBrowserAddress"
        '
        'pnlBasicProps
        '
        resources.ApplyResources(Me.pnlBasicProps, "pnlBasicProps")
        Me.pnlBasicProps.Controls.Add(Me.labelWindowStyle)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxDragWindowStyle)
        Me.pnlBasicProps.Controls.Add(Me.labelPaneBorderStyle)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxTabSizing)
        Me.pnlBasicProps.Controls.Add(Me.labelDragWindowStyle)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxWindowStyle)
        Me.pnlBasicProps.Controls.Add(Me.labelTabStyle)
        Me.pnlBasicProps.Controls.Add(Me.labelCloseButtonBehavior)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxCaptionButtonStyle)
        Me.pnlBasicProps.Controls.Add(Me.labelTabSizing)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxTabStyle)
        Me.pnlBasicProps.Controls.Add(Me.labelPinBtnBehavior)
        Me.pnlBasicProps.Controls.Add(Me.labelCaptionButtonStyle)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxCloseButtonBehavior)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxPaneBorderStyle)
        Me.pnlBasicProps.Controls.Add(Me.comboBoxPinBtnBehavior)
        Me.pnlBasicProps.Name = "pnlBasicProps"
        '
        'labelWindowStyle
        '
        resources.ApplyResources(Me.labelWindowStyle, "labelWindowStyle")
        Me.labelWindowStyle.Name = "labelWindowStyle"
        '
        'comboBoxDragWindowStyle
        '
        resources.ApplyResources(Me.comboBoxDragWindowStyle, "comboBoxDragWindowStyle")
        Me.comboBoxDragWindowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxDragWindowStyle.Name = "comboBoxDragWindowStyle"
        '
        'labelPaneBorderStyle
        '
        resources.ApplyResources(Me.labelPaneBorderStyle, "labelPaneBorderStyle")
        Me.labelPaneBorderStyle.Name = "labelPaneBorderStyle"
        '
        'comboBoxTabSizing
        '
        resources.ApplyResources(Me.comboBoxTabSizing, "comboBoxTabSizing")
        Me.comboBoxTabSizing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxTabSizing.Name = "comboBoxTabSizing"
        '
        'labelDragWindowStyle
        '
        resources.ApplyResources(Me.labelDragWindowStyle, "labelDragWindowStyle")
        Me.labelDragWindowStyle.Name = "labelDragWindowStyle"
        '
        'comboBoxWindowStyle
        '
        resources.ApplyResources(Me.comboBoxWindowStyle, "comboBoxWindowStyle")
        Me.comboBoxWindowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxWindowStyle.Name = "comboBoxWindowStyle"
        '
        'labelTabStyle
        '
        resources.ApplyResources(Me.labelTabStyle, "labelTabStyle")
        Me.labelTabStyle.Name = "labelTabStyle"
        '
        'labelCloseButtonBehavior
        '
        resources.ApplyResources(Me.labelCloseButtonBehavior, "labelCloseButtonBehavior")
        Me.labelCloseButtonBehavior.Name = "labelCloseButtonBehavior"
        '
        'comboBoxCaptionButtonStyle
        '
        resources.ApplyResources(Me.comboBoxCaptionButtonStyle, "comboBoxCaptionButtonStyle")
        Me.comboBoxCaptionButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxCaptionButtonStyle.Name = "comboBoxCaptionButtonStyle"
        '
        'labelTabSizing
        '
        resources.ApplyResources(Me.labelTabSizing, "labelTabSizing")
        Me.labelTabSizing.Name = "labelTabSizing"
        '
        'comboBoxTabStyle
        '
        resources.ApplyResources(Me.comboBoxTabStyle, "comboBoxTabStyle")
        Me.comboBoxTabStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxTabStyle.Name = "comboBoxTabStyle"
        '
        'labelPinBtnBehavior
        '
        resources.ApplyResources(Me.labelPinBtnBehavior, "labelPinBtnBehavior")
        Me.labelPinBtnBehavior.Name = "labelPinBtnBehavior"
        '
        'labelCaptionButtonStyle
        '
        resources.ApplyResources(Me.labelCaptionButtonStyle, "labelCaptionButtonStyle")
        Me.labelCaptionButtonStyle.Name = "labelCaptionButtonStyle"
        '
        'comboBoxCloseButtonBehavior
        '
        resources.ApplyResources(Me.comboBoxCloseButtonBehavior, "comboBoxCloseButtonBehavior")
        Me.comboBoxCloseButtonBehavior.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxCloseButtonBehavior.Name = "comboBoxCloseButtonBehavior"
        '
        'comboBoxPaneBorderStyle
        '
        resources.ApplyResources(Me.comboBoxPaneBorderStyle, "comboBoxPaneBorderStyle")
        Me.comboBoxPaneBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxPaneBorderStyle.Name = "comboBoxPaneBorderStyle"
        '
        'comboBoxPinBtnBehavior
        '
        resources.ApplyResources(Me.comboBoxPinBtnBehavior, "comboBoxPinBtnBehavior")
        Me.comboBoxPinBtnBehavior.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBoxPinBtnBehavior.Name = "comboBoxPinBtnBehavior"
        '
        'listBoxEvents
        '
        resources.ApplyResources(Me.listBoxEvents, "listBoxEvents")
        Me.listBoxEvents.ContextMenu = Me.contextMenuListbox
        Me.listBoxEvents.Name = "listBoxEvents"
        '
        'contextMenuListbox
        '
        Me.contextMenuListbox.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemClearListbox})
        resources.ApplyResources(Me.contextMenuListbox, "contextMenuListbox")
        '
        'menuItemClearListbox
        '
        resources.ApplyResources(Me.menuItemClearListbox, "menuItemClearListbox")
        Me.menuItemClearListbox.Index = 0
        '
        'listBoxMouseEvents
        '
        resources.ApplyResources(Me.listBoxMouseEvents, "listBoxMouseEvents")
        Me.listBoxMouseEvents.ContextMenu = Me.contextMenuListbox
        Me.listBoxMouseEvents.Name = "listBoxMouseEvents"
        '
        'propertyGrid1
        '
        resources.ApplyResources(Me.propertyGrid1, "propertyGrid1")
        Me.propertyGrid1.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGrid1.Name = "propertyGrid1"
        Me.propertyGrid1.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propertyGrid1.ToolbarVisible = False
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.DefaultExt = "udm"
        Me.saveFileDialog1.FileName = "DockManagerTest"
        resources.ApplyResources(Me.saveFileDialog1, "saveFileDialog1")
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemFile, Me.menuItemTools, Me.menuItemWindow})
        resources.ApplyResources(Me.mainMenu1, "mainMenu1")
        '
        'menuItemFile
        '
        resources.ApplyResources(Me.menuItemFile, "menuItemFile")
        Me.menuItemFile.Index = 0
        Me.menuItemFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemSaveLayout, Me.menuItemLoadLayout})
        '
        'menuItemSaveLayout
        '
        resources.ApplyResources(Me.menuItemSaveLayout, "menuItemSaveLayout")
        Me.menuItemSaveLayout.Index = 0
        '
        'menuItemLoadLayout
        '
        resources.ApplyResources(Me.menuItemLoadLayout, "menuItemLoadLayout")
        Me.menuItemLoadLayout.Index = 1
        '
        'menuItemTools
        '
        resources.ApplyResources(Me.menuItemTools, "menuItemTools")
        Me.menuItemTools.Index = 1
        Me.menuItemTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemAlphablend, Me.menuItemSupportThemes, Me.menuItemLogEvents, Me.menuItemLogMouseEvents, Me.menuItemSeparator, Me.menuItemShow, Me.menuItemReset})
        '
        ' menuItemAlphablend
        ' 
        Me.menuItemAlphablend.Checked = True
        resources.ApplyResources(Me.menuItemAlphablend, "menuItemAlphablend")
        Me.menuItemAlphablend.Index = 0
        '
        ' menuItemSupportThemes
        ' 
        resources.ApplyResources(Me.menuItemSupportThemes, "menuItemSupportThemes")
        Me.menuItemSupportThemes.Index = 1
        '
        ' menuItemLogEvents
        ' 
        Me.menuItemLogEvents.Checked = True
        resources.ApplyResources(Me.menuItemLogEvents, "menuItemLogEvents")
        Me.menuItemLogEvents.Index = 2
        '
        ' menuItemLogMouseEvents
        ' 
        Me.menuItemLogMouseEvents.Checked = True
        resources.ApplyResources(Me.menuItemLogMouseEvents, "menuItemLogMouseEvents")
        Me.menuItemLogMouseEvents.Index = 3
        '
        ' menuItemSeparator
        ' 
        resources.ApplyResources(Me.menuItemSeparator, "menuItemSeparator")
        Me.menuItemSeparator.Index = 4
        '
        ' menuItemShow
        ' 
        resources.ApplyResources(Me.menuItemShow, "menuItemShow")
        Me.menuItemShow.Index = 5
        Me.menuItemShow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemDisabledButtons, Me.menuItemShowClose, Me.menuItemShowMaximize, Me.menuItemShowMinimize, Me.menuItemShowPin})
        '
        ' menuItemDisabledButtons
        ' 
        Me.menuItemDisabledButtons.Checked = True
        resources.ApplyResources(Me.menuItemDisabledButtons, "menuItemDisabledButtons")
        Me.menuItemDisabledButtons.Index = 0
        '
        ' menuItemShowClose
        ' 
        Me.menuItemShowClose.Checked = True
        resources.ApplyResources(Me.menuItemShowClose, "menuItemShowClose")
        Me.menuItemShowClose.Index = 1
        '
        ' menuItemShowMaximize
        ' 
        Me.menuItemShowMaximize.Checked = True
        resources.ApplyResources(Me.menuItemShowMaximize, "menuItemShowMaximize")
        Me.menuItemShowMaximize.Index = 2
        '
        ' menuItemShowMinimize
        ' 
        Me.menuItemShowMinimize.Checked = True
        resources.ApplyResources(Me.menuItemShowMinimize, "menuItemShowMinimize")
        Me.menuItemShowMinimize.Index = 3
        '
        ' menuItemShowPin
        ' 
        Me.menuItemShowPin.Checked = True
        resources.ApplyResources(Me.menuItemShowPin, "menuItemShowPin")
        Me.menuItemShowPin.Index = 4
        '
        ' menuItemReset
        ' 
        resources.ApplyResources(Me.menuItemReset, "menuItemReset")
        Me.menuItemReset.Index = 6
        '
        ' menuItemWindow
        ' 
        resources.ApplyResources(Me.menuItemWindow, "menuItemWindow")
        Me.menuItemWindow.Index = 2
        Me.menuItemWindow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemShowAll, Me.menuItemHideAll, Me.menuItemPinAll, Me.menuItemUnpinAll})
        '
        ' menuItemShowAll
        ' 
        resources.ApplyResources(Me.menuItemShowAll, "menuItemShowAll")
        Me.menuItemShowAll.Index = 0
        '
        ' menuItemHideAll
        ' 
        resources.ApplyResources(Me.menuItemHideAll, "menuItemHideAll")
        Me.menuItemHideAll.Index = 1
        '
        ' menuItemPinAll
        ' 
        resources.ApplyResources(Me.menuItemPinAll, "menuItemPinAll")
        Me.menuItemPinAll.Index = 2
        '
        ' menuItemUnpinAll
        ' 
        resources.ApplyResources(Me.menuItemUnpinAll, "menuItemUnpinAll")
        Me.menuItemUnpinAll.Index = 3
        '
        ' imageListPanes
        ' 
        Me.imageListPanes.ImageStream = CType(resources.GetObject("imageListPanes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListPanes.TransparentColor = System.Drawing.Color.Silver
        Me.imageListPanes.Images.SetKeyName(0, "")
        Me.imageListPanes.Images.SetKeyName(1, "")
        Me.imageListPanes.Images.SetKeyName(2, "")
        Me.imageListPanes.Images.SetKeyName(3, "")
        Me.imageListPanes.Images.SetKeyName(4, "")
        Me.imageListPanes.Images.SetKeyName(5, "")
        Me.imageListPanes.Images.SetKeyName(6, "")
        Me.imageListPanes.Images.SetKeyName(7, "")
        Me.imageListPanes.Images.SetKeyName(8, "")
        Me.imageListPanes.Images.SetKeyName(9, "")
        Me.imageListPanes.Images.SetKeyName(10, "")
        Me.imageListPanes.Images.SetKeyName(11, "")
        Me.imageListPanes.Images.SetKeyName(12, "")
        Me.imageListPanes.Images.SetKeyName(13, "")
        Me.imageListPanes.Images.SetKeyName(14, "")
        Me.imageListPanes.Images.SetKeyName(15, "")
        Me.imageListPanes.Images.SetKeyName(16, "")
        '
        ' openFileDialog1
        ' 
        Me.openFileDialog1.DefaultExt = "udm"
        resources.ApplyResources(Me.openFileDialog1, "openFileDialog1")
        Me.openFileDialog1.ReadOnlyChecked = True
        '
        ' ultraDockManager1
        ' 
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane1.DockedBefore = New System.Guid("4fa3b8dd-1123-4bac-96be-86eede7833c0")
        DockableControlPane1.Control = Me.treeServerExplorer
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance1.Image = "11"
        resources.ApplyResources(Appearance1, "Appearance1")
        DockableControlPane1.Settings.TabAppearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(163, 397)
        resources.ApplyResources(DockableControlPane1, "DockableControlPane1")
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.SlidingGroup
        DockableControlPane2.Control = Me.listviewToolBox1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        DockableControlPane2.Size = New System.Drawing.Size(163, 354)
        resources.ApplyResources(DockableControlPane2, "DockableControlPane2")
        DockableControlPane3.Control = Me.listViewToolbox2
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        DockableControlPane3.Size = New System.Drawing.Size(163, 19)
        resources.ApplyResources(DockableControlPane3, "DockableControlPane3")
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2, DockableControlPane3})
        Appearance2.Image = "15"
        resources.ApplyResources(Appearance2, "Appearance2")
        DockableGroupPane1.Settings.TabAppearance = Appearance2
        DockableGroupPane1.Size = New System.Drawing.Size(163, 397)
        resources.ApplyResources(DockableGroupPane1, "DockableGroupPane1")
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableGroupPane1})
        DockAreaPane1.Size = New System.Drawing.Size(163, 395)
        resources.ApplyResources(DockAreaPane1, "DockAreaPane1")
        DockAreaPane2.DockedBefore = New System.Guid("e89a19ee-133a-41b6-b6a9-ef55b3e40c1a")
        DockableGroupPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane4.Control = Me.treeSolutionExplorer
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance3.Image = "12"
        resources.ApplyResources(Appearance3, "Appearance3")
        DockableControlPane4.Settings.TabAppearance = Appearance3
        DockableControlPane4.Size = New System.Drawing.Size(114, 186)
        resources.ApplyResources(DockableControlPane4, "DockableControlPane4")
        DockableControlPane5.Control = Me.treeClassView
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance4.Image = "0"
        resources.ApplyResources(Appearance4, "Appearance4")
        DockableControlPane5.Settings.TabAppearance = Appearance4
        DockableControlPane5.Size = New System.Drawing.Size(114, 186)
        resources.ApplyResources(DockableControlPane5, "DockableControlPane5")
        DockableGroupPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4, DockableControlPane5})
        DockableGroupPane2.Size = New System.Drawing.Size(114, 206)
        resources.ApplyResources(DockableGroupPane2, "DockableGroupPane2")
        DockableControlPane6.Control = Me.property1
        DockableControlPane6.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance5.Image = "9"
        resources.ApplyResources(Appearance5, "Appearance5")
        DockableControlPane6.Settings.TabAppearance = Appearance5
        DockableControlPane6.Size = New System.Drawing.Size(114, 206)
        resources.ApplyResources(DockableControlPane6, "DockableControlPane6")
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableGroupPane2, DockableControlPane6})
        DockAreaPane2.Size = New System.Drawing.Size(114, 395)
        resources.ApplyResources(DockAreaPane2, "DockAreaPane2")
        DockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockAreaPane3.DockedBefore = New System.Guid("0cd6f9e0-f177-49cf-9316-abc330a5e75e")
        DockableControlPane7.Control = Me.textCommand
        DockableControlPane7.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance6.Image = "1"
        resources.ApplyResources(Appearance6, "Appearance6")
        DockableControlPane7.Settings.TabAppearance = Appearance6
        DockableControlPane7.Size = New System.Drawing.Size(186, 89)
        resources.ApplyResources(DockableControlPane7, "DockableControlPane7")
        DockableControlPane8.Control = Me.listViewTaskList
        DockableControlPane8.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance7.Image = "14"
        resources.ApplyResources(Appearance7, "Appearance7")
        DockableControlPane8.Settings.TabAppearance = Appearance7
        DockableControlPane8.Size = New System.Drawing.Size(186, 89)
        resources.ApplyResources(DockableControlPane8, "DockableControlPane8")
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane7, DockableControlPane8})
        DockAreaPane3.Size = New System.Drawing.Size(377, 89)
        resources.ApplyResources(DockAreaPane3, "DockAreaPane3")
        DockAreaPane4.DockedBefore = New System.Guid("8bbbcee5-d9b9-4711-867f-1b81397929f8")
        DockableControlPane9.Control = Me.listViewPendingCheckins
        DockableControlPane9.FlyoutSize = New System.Drawing.Size(-1, 100)
        DockableControlPane9.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        DockableControlPane9.Pinned = False
        Appearance8.Image = "8"
        resources.ApplyResources(Appearance8, "Appearance8")
        DockableControlPane9.Settings.TabAppearance = Appearance8
        DockableControlPane9.Size = New System.Drawing.Size(100, 100)
        resources.ApplyResources(DockableControlPane9, "DockableControlPane9")
        DockAreaPane4.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane9})
        DockAreaPane4.Size = New System.Drawing.Size(365, 119)
        resources.ApplyResources(DockAreaPane4, "DockAreaPane4")
        DockAreaPane5.DockedBefore = New System.Guid("eb83a324-24a8-4a13-b660-1bf401ea0d24")
        DockableControlPane10.Control = Me.panelBrowser
        DockableControlPane10.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Appearance9.Image = "13"
        resources.ApplyResources(Appearance9, "Appearance9")
        DockableControlPane10.Settings.TabAppearance = Appearance9
        DockableControlPane10.Size = New System.Drawing.Size(100, 100)
        resources.ApplyResources(DockableControlPane10, "DockableControlPane10")
        DockAreaPane5.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane10})
        DockAreaPane5.Size = New System.Drawing.Size(377, 70)
        resources.ApplyResources(DockAreaPane5, "DockAreaPane5")
        DockAreaPane6.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane6.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.False
        DockAreaPane6.DefaultPaneSettings.AllowDragging = Infragistics.Win.DefaultableBoolean.False
        DockAreaPane6.DefaultPaneSettings.AllowPin = Infragistics.Win.DefaultableBoolean.False
        DockAreaPane6.DefaultPaneSettings.DoubleClickAction = Infragistics.Win.UltraWinDock.PaneDoubleClickAction.None
        DockAreaPane6.GroupSettings.TabSizing = Infragistics.Win.UltraWinTabs.TabSizing.TabsPerRow
        DockAreaPane6.Key = "FillDockArea"
        DockableControlPane11.Control = Me.pnlBasicProps
        DockableControlPane11.OriginalControlBounds = New System.Drawing.Rectangle(24, 16, 328, 168)
        DockableControlPane11.Size = New System.Drawing.Size(377, 228)
        resources.ApplyResources(DockableControlPane11, "DockableControlPane11")
        DockableControlPane12.Control = Me.listBoxEvents
        DockableControlPane12.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 376, 200)
        DockableControlPane12.Size = New System.Drawing.Size(377, 228)
        resources.ApplyResources(DockableControlPane12, "DockableControlPane12")
        DockableControlPane13.Control = Me.listBoxMouseEvents
        DockableControlPane13.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 376, 200)
        DockableControlPane13.Size = New System.Drawing.Size(377, 228)
        resources.ApplyResources(DockableControlPane13, "DockableControlPane13")
        DockableControlPane14.Control = Me.propertyGrid1
        DockableControlPane14.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 376, 200)
        DockableControlPane14.Size = New System.Drawing.Size(377, 228)
        resources.ApplyResources(DockableControlPane14, "DockableControlPane14")
        DockAreaPane6.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane11, DockableControlPane12, DockableControlPane13, DockableControlPane14})
        DockAreaPane6.Size = New System.Drawing.Size(377, 226)
        resources.ApplyResources(DockAreaPane6, "DockAreaPane6")
        DockAreaPane6.UnfilledSize = New System.Drawing.Size(374, 100)
        Me.ultraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2, DockAreaPane3, DockAreaPane4, DockAreaPane5, DockAreaPane6})
        Me.ultraDockManager1.HostControl = Me
        Me.ultraDockManager1.ImageList = Me.imageListPanes
        Me.ultraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.ultraDockManager1.ShowDisabledButtons = False
        Me.ultraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Office2003
        '
        '_MainDialogUnpinnedTabAreaLeft
        '
        resources.ApplyResources(Me._MainDialogUnpinnedTabAreaLeft, "_MainDialogUnpinnedTabAreaLeft")
        Me._MainDialogUnpinnedTabAreaLeft.Name = "_MainDialogUnpinnedTabAreaLeft"
        Me._MainDialogUnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
        '
        '_MainDialogUnpinnedTabAreaRight
        '
        resources.ApplyResources(Me._MainDialogUnpinnedTabAreaRight, "_MainDialogUnpinnedTabAreaRight")
        Me._MainDialogUnpinnedTabAreaRight.Name = "_MainDialogUnpinnedTabAreaRight"
        Me._MainDialogUnpinnedTabAreaRight.Owner = Me.ultraDockManager1
        '
        '_MainDialogUnpinnedTabAreaTop
        '
        resources.ApplyResources(Me._MainDialogUnpinnedTabAreaTop, "_MainDialogUnpinnedTabAreaTop")
        Me._MainDialogUnpinnedTabAreaTop.Name = "_MainDialogUnpinnedTabAreaTop"
        Me._MainDialogUnpinnedTabAreaTop.Owner = Me.ultraDockManager1
        '
        '_MainDialogUnpinnedTabAreaBottom
        '
        resources.ApplyResources(Me._MainDialogUnpinnedTabAreaBottom, "_MainDialogUnpinnedTabAreaBottom")
        Me._MainDialogUnpinnedTabAreaBottom.Name = "_MainDialogUnpinnedTabAreaBottom"
        Me._MainDialogUnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
        '
        '_MainDialogAutoHideControl
        '
        resources.ApplyResources(Me._MainDialogAutoHideControl, "_MainDialogAutoHideControl")
        Me._MainDialogAutoHideControl.Controls.Add(Me.DockableWindow13)
        Me._MainDialogAutoHideControl.Name = "_MainDialogAutoHideControl"
        Me._MainDialogAutoHideControl.Owner = Me.ultraDockManager1
        '
        'DockableWindow4
        '
        resources.ApplyResources(Me.DockableWindow4, "DockableWindow4")
        Me.DockableWindow4.Controls.Add(Me.treeServerExplorer)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.ultraDockManager1
        '
        'DockableWindow9
        '
        resources.ApplyResources(Me.DockableWindow9, "DockableWindow9")
        Me.DockableWindow9.Controls.Add(Me.listviewToolBox1)
        Me.DockableWindow9.Name = "DockableWindow9"
        Me.DockableWindow9.Owner = Me.ultraDockManager1
        '
        'DockableWindow6
        '
        resources.ApplyResources(Me.DockableWindow6, "DockableWindow6")
        Me.DockableWindow6.Controls.Add(Me.listViewToolbox2)
        Me.DockableWindow6.Name = "DockableWindow6"
        Me.DockableWindow6.Owner = Me.ultraDockManager1
        '
        'DockableWindow7
        '
        resources.ApplyResources(Me.DockableWindow7, "DockableWindow7")
        Me.DockableWindow7.Controls.Add(Me.treeSolutionExplorer)
        Me.DockableWindow7.Name = "DockableWindow7"
        Me.DockableWindow7.Owner = Me.ultraDockManager1
        '
        'DockableWindow8
        '
        resources.ApplyResources(Me.DockableWindow8, "DockableWindow8")
        Me.DockableWindow8.Controls.Add(Me.treeClassView)
        Me.DockableWindow8.Name = "DockableWindow8"
        Me.DockableWindow8.Owner = Me.ultraDockManager1
        '
        'DockableWindow5
        '
        resources.ApplyResources(Me.DockableWindow5, "DockableWindow5")
        Me.DockableWindow5.Controls.Add(Me.property1)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.ultraDockManager1
        '
        'DockableWindow1
        '
        resources.ApplyResources(Me.DockableWindow1, "DockableWindow1")
        Me.DockableWindow1.Controls.Add(Me.textCommand)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea1
        '
        resources.ApplyResources(Me.WindowDockingArea1, "WindowDockingArea1")
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow9)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow6)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.ultraDockManager1
        '
        'DockableWindow14
        '
        resources.ApplyResources(Me.DockableWindow14, "DockableWindow14")
        Me.DockableWindow14.Controls.Add(Me.listViewTaskList)
        Me.DockableWindow14.Name = "DockableWindow14"
        Me.DockableWindow14.Owner = Me.ultraDockManager1
        '
        'DockableWindow13
        '
        resources.ApplyResources(Me.DockableWindow13, "DockableWindow13")
        Me.DockableWindow13.Controls.Add(Me.listViewPendingCheckins)
        Me.DockableWindow13.Name = "DockableWindow13"
        Me.DockableWindow13.Owner = Me.ultraDockManager1
        '
        'DockableWindow12
        '
        resources.ApplyResources(Me.DockableWindow12, "DockableWindow12")
        Me.DockableWindow12.Controls.Add(Me.panelBrowser)
        Me.DockableWindow12.Name = "DockableWindow12"
        Me.DockableWindow12.Owner = Me.ultraDockManager1
        '
        'DockableWindow3
        '
        resources.ApplyResources(Me.DockableWindow3, "DockableWindow3")
        Me.DockableWindow3.Controls.Add(Me.pnlBasicProps)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.ultraDockManager1
        '
        'DockableWindow2
        '
        resources.ApplyResources(Me.DockableWindow2, "DockableWindow2")
        Me.DockableWindow2.Controls.Add(Me.listBoxEvents)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea2
        '
        resources.ApplyResources(Me.WindowDockingArea2, "WindowDockingArea2")
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow7)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow8)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.ultraDockManager1
        '
        'DockableWindow11
        '
        resources.ApplyResources(Me.DockableWindow11, "DockableWindow11")
        Me.DockableWindow11.Controls.Add(Me.listBoxMouseEvents)
        Me.DockableWindow11.Name = "DockableWindow11"
        Me.DockableWindow11.Owner = Me.ultraDockManager1
        '
        'DockableWindow10
        '
        resources.ApplyResources(Me.DockableWindow10, "DockableWindow10")
        Me.DockableWindow10.Controls.Add(Me.propertyGrid1)
        Me.DockableWindow10.Name = "DockableWindow10"
        Me.DockableWindow10.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea3
        '
        resources.ApplyResources(Me.WindowDockingArea3, "WindowDockingArea3")
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow14)
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea5
        '
        resources.ApplyResources(Me.WindowDockingArea5, "WindowDockingArea5")
        Me.WindowDockingArea5.Name = "WindowDockingArea5"
        Me.WindowDockingArea5.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea8
        '
        resources.ApplyResources(Me.WindowDockingArea8, "WindowDockingArea8")
        Me.WindowDockingArea8.Controls.Add(Me.DockableWindow12)
        Me.WindowDockingArea8.Name = "WindowDockingArea8"
        Me.WindowDockingArea8.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea4
        '
        resources.ApplyResources(Me.WindowDockingArea4, "WindowDockingArea4")
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow11)
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow10)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.ultraDockManager1
        '
        'MainDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me._MainDialogAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea5)
        Me.Controls.Add(Me.WindowDockingArea4)
        Me.Controls.Add(Me.WindowDockingArea8)
        Me.Controls.Add(Me.WindowDockingArea3)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._MainDialogUnpinnedTabAreaTop)
        Me.Controls.Add(Me._MainDialogUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._MainDialogUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._MainDialogUnpinnedTabAreaRight)
        Me.Menu = Me.mainMenu1
        Me.Name = "MainDialog"
        Me.panelBrowser.ResumeLayout(False)
        CType(Me.axWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBasicProps.ResumeLayout(False)
        Me.pnlBasicProps.PerformLayout()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._MainDialogAutoHideControl.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow9.ResumeLayout(False)
        Me.DockableWindow6.ResumeLayout(False)
        Me.DockableWindow7.ResumeLayout(False)
        Me.DockableWindow8.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow14.ResumeLayout(False)
        Me.DockableWindow13.ResumeLayout(False)
        Me.DockableWindow12.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow11.ResumeLayout(False)
        Me.DockableWindow10.ResumeLayout(False)
        Me.WindowDockingArea3.ResumeLayout(False)
        Me.WindowDockingArea8.ResumeLayout(False)
        Me.WindowDockingArea4.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region
    Friend WithEvents imageListControls As System.Windows.Forms.ImageList
    Friend WithEvents contextMenuListbox As System.Windows.Forms.ContextMenu
    Friend WithEvents menuItemClearListbox As System.Windows.Forms.MenuItem
    Friend WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents menuItemFile As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSaveLayout As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemLoadLayout As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTools As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAlphablend As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSupportThemes As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemLogEvents As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemLogMouseEvents As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShow As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDisabledButtons As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShowClose As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShowMaximize As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShowMinimize As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShowPin As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemReset As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemWindow As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShowAll As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemHideAll As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPinAll As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemUnpinAll As System.Windows.Forms.MenuItem
    Friend WithEvents imageListPanes As System.Windows.Forms.ImageList
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents labelWindowStyle As System.Windows.Forms.Label
    Friend WithEvents comboBoxWindowStyle As System.Windows.Forms.ComboBox
    Friend WithEvents labelDragWindowStyle As System.Windows.Forms.Label
    Friend WithEvents comboBoxDragWindowStyle As System.Windows.Forms.ComboBox
    Friend WithEvents labelCaptionButtonStyle As System.Windows.Forms.Label
    Friend WithEvents comboBoxCaptionButtonStyle As System.Windows.Forms.ComboBox
    Friend WithEvents comboBoxTabStyle As System.Windows.Forms.ComboBox
    Friend WithEvents labelTabStyle As System.Windows.Forms.Label
    Friend WithEvents labelTabSizing As System.Windows.Forms.Label
    Friend WithEvents comboBoxTabSizing As System.Windows.Forms.ComboBox
    Friend WithEvents comboBoxCloseButtonBehavior As System.Windows.Forms.ComboBox
    Friend WithEvents labelCloseButtonBehavior As System.Windows.Forms.Label
    Friend WithEvents labelPinBtnBehavior As System.Windows.Forms.Label
    Friend WithEvents comboBoxPinBtnBehavior As System.Windows.Forms.ComboBox
    Friend WithEvents labelPaneBorderStyle As System.Windows.Forms.Label
    Friend WithEvents comboBoxPaneBorderStyle As System.Windows.Forms.ComboBox
    Friend WithEvents listBoxEvents As System.Windows.Forms.ListBox
    Friend WithEvents listBoxMouseEvents As System.Windows.Forms.ListBox
    Friend WithEvents propertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents panelBrowser As System.Windows.Forms.Panel
    Friend WithEvents axWebBrowser1 As AxSHDocVw.AxWebBrowser
    Friend WithEvents comboWebBrowserAddress As System.Windows.Forms.ComboBox
    Friend WithEvents textCommand As System.Windows.Forms.RichTextBox
    Friend WithEvents treeServerExplorer As System.Windows.Forms.TreeView
    Friend WithEvents treeSolutionExplorer As System.Windows.Forms.TreeView
    Friend WithEvents property1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents listViewTaskList As System.Windows.Forms.ListView
    Friend WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents listViewPendingCheckins As System.Windows.Forms.ListView
    Friend WithEvents columnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents listviewToolBox1 As System.Windows.Forms.ListView
    Friend WithEvents listViewToolbox2 As System.Windows.Forms.ListView
    Friend WithEvents treeClassView As System.Windows.Forms.TreeView
    Friend WithEvents _MainDialogUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainDialogUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainDialogUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainDialogUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _MainDialogAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow7 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow8 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow9 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea5 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow10 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents pnlBasicProps As System.Windows.Forms.Panel
    Friend WithEvents DockableWindow11 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow12 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow13 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea8 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow14 As Infragistics.Win.UltraWinDock.DockableWindow

End Class
