Namespace Basic_Features_VB
	Partial Class Form1
		''' <summary>
		''' Required designer variable.
		''' </summary>
		Private components As System.ComponentModel.IContainer

		Friend WithEvents panel1 As System.Windows.Forms.Panel
		Friend WithEvents tabControl1 As System.Windows.Forms.TabControl
		Friend WithEvents tabPage1 As System.Windows.Forms.TabPage
		Friend WithEvents pnlPropertyGrids As System.Windows.Forms.Panel
		Friend WithEvents panel5 As System.Windows.Forms.Panel
		Friend WithEvents pgItemSettings As System.Windows.Forms.PropertyGrid
		Friend WithEvents label5 As System.Windows.Forms.Label
		Friend WithEvents splitter2 As System.Windows.Forms.Splitter
		Friend WithEvents panel4 As System.Windows.Forms.Panel
		Friend WithEvents label4 As System.Windows.Forms.Label
		Friend WithEvents pgGroupSettings As System.Windows.Forms.PropertyGrid
		Friend WithEvents coStyle As System.Windows.Forms.ComboBox
		Friend WithEvents label3 As System.Windows.Forms.Label
		Friend WithEvents chSupportsThemes As System.Windows.Forms.CheckBox
		Friend WithEvents label2 As System.Windows.Forms.Label
		Friend WithEvents coViewStyle As System.Windows.Forms.ComboBox
		Friend WithEvents label21 As System.Windows.Forms.Label
		Friend WithEvents coGroupStyle As System.Windows.Forms.ComboBox
		Friend WithEvents label9 As System.Windows.Forms.Label
		Friend WithEvents coUseLargeGroupHeaderImages As System.Windows.Forms.ComboBox
		Friend WithEvents coAcceptsFocus As System.Windows.Forms.ComboBox
		Friend WithEvents label11 As System.Windows.Forms.Label
		Friend WithEvents tabPage2 As System.Windows.Forms.TabPage
		Friend WithEvents pnlItems As System.Windows.Forms.Panel
		Friend WithEvents lblItems As System.Windows.Forms.Label
		Friend WithEvents pgItem As System.Windows.Forms.PropertyGrid
		Friend WithEvents coItems As System.Windows.Forms.ComboBox
		Friend WithEvents label10 As System.Windows.Forms.Label
		Friend WithEvents cmdRemoveItem As System.Windows.Forms.Button
		Friend WithEvents cmdAddItem As System.Windows.Forms.Button
		Friend WithEvents splitter4 As System.Windows.Forms.Splitter
		Friend WithEvents pnlGroups As System.Windows.Forms.Panel
		Friend WithEvents cmdAddGroup As System.Windows.Forms.Button
		Friend WithEvents cmdRemoveGroup As System.Windows.Forms.Button
		Friend WithEvents pgGroup As System.Windows.Forms.PropertyGrid
		Friend WithEvents coGroups As System.Windows.Forms.ComboBox
		Friend WithEvents label7 As System.Windows.Forms.Label
		Friend WithEvents label6 As System.Windows.Forms.Label
		Friend WithEvents tabPage3 As System.Windows.Forms.TabPage
		Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
		Friend WithEvents label17 As System.Windows.Forms.Label
		Friend WithEvents spinColumnCount As System.Windows.Forms.NumericUpDown
		Friend WithEvents label16 As System.Windows.Forms.Label
		Friend WithEvents tbColumnSpacing As System.Windows.Forms.TrackBar
		Friend WithEvents groupBox3 As System.Windows.Forms.GroupBox
		Friend WithEvents label20 As System.Windows.Forms.Label
		Friend WithEvents spinColumnsSpanned As System.Windows.Forms.NumericUpDown
		Friend WithEvents label19 As System.Windows.Forms.Label
		Friend WithEvents coGroups2 As System.Windows.Forms.ComboBox
		Friend WithEvents label18 As System.Windows.Forms.Label
		Friend WithEvents tbGroupSpacing As System.Windows.Forms.TrackBar
		Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
		Friend WithEvents tbLeftMargin As System.Windows.Forms.TrackBar
		Friend WithEvents cmdResetMarginsToDefaults As System.Windows.Forms.Button
		Friend WithEvents lblMarginSizerInner As System.Windows.Forms.Label
		Friend WithEvents coMargins As System.Windows.Forms.ComboBox
		Friend WithEvents lblTopMargin As System.Windows.Forms.Label
		Friend WithEvents lblBottomMargin As System.Windows.Forms.Label
		Friend WithEvents lblLeftMargin As System.Windows.Forms.Label
		Friend WithEvents lblRightMargin As System.Windows.Forms.Label
		Friend WithEvents tbBottomMargin As System.Windows.Forms.TrackBar
		Friend WithEvents tbRightMargin As System.Windows.Forms.TrackBar
		Friend WithEvents tbTopMargin As System.Windows.Forms.TrackBar
		Friend WithEvents tabPage4 As System.Windows.Forms.TabPage
		Friend WithEvents liEvents As System.Windows.Forms.CheckedListBox
		Friend WithEvents cmdClearEventLog As System.Windows.Forms.Button
		Friend WithEvents lvEventLog As System.Windows.Forms.ListView
		Friend WithEvents label8 As System.Windows.Forms.Label
		Friend WithEvents panel2 As System.Windows.Forms.Panel
		Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
		Friend WithEvents label1 As System.Windows.Forms.Label
		Friend WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
		Friend WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
		Friend WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
		Friend WithEvents columnHeader4 As System.Windows.Forms.ColumnHeader
		Friend WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
		Friend WithEvents chkShowExpansionIndicators As System.Windows.Forms.CheckBox
		Friend WithEvents chkShowNavigationArea As System.Windows.Forms.CheckBox
		Friend WithEvents toolTip As System.Windows.Forms.ToolTip

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

#Region "Windows Form Designer generated code"

		''' <summary>
		''' Required method for Designer support - do not modify
		''' the contents of this method with the code editor.
		''' </summary>
		<System.Diagnostics.DebuggerStepThrough()> _
		Private Sub InitializeComponent()
			Me.components = New System.ComponentModel.Container()
			Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
			Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
			Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
			Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
			Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
			Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
			Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim UltraExplorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
			Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Me.panel1 = New System.Windows.Forms.Panel()
			Me.tabControl1 = New System.Windows.Forms.TabControl()
			Me.tabPage1 = New System.Windows.Forms.TabPage()
			Me.chkShowNavigationArea = New System.Windows.Forms.CheckBox()
			Me.chkShowExpansionIndicators = New System.Windows.Forms.CheckBox()
			Me.pnlPropertyGrids = New System.Windows.Forms.Panel()
			Me.panel5 = New System.Windows.Forms.Panel()
			Me.pgItemSettings = New System.Windows.Forms.PropertyGrid()
			Me.label5 = New System.Windows.Forms.Label()
			Me.splitter2 = New System.Windows.Forms.Splitter()
			Me.panel4 = New System.Windows.Forms.Panel()
			Me.label4 = New System.Windows.Forms.Label()
			Me.pgGroupSettings = New System.Windows.Forms.PropertyGrid()
			Me.coStyle = New System.Windows.Forms.ComboBox()
			Me.label3 = New System.Windows.Forms.Label()
			Me.chSupportsThemes = New System.Windows.Forms.CheckBox()
			Me.label2 = New System.Windows.Forms.Label()
			Me.coViewStyle = New System.Windows.Forms.ComboBox()
			Me.label21 = New System.Windows.Forms.Label()
			Me.coGroupStyle = New System.Windows.Forms.ComboBox()
			Me.label9 = New System.Windows.Forms.Label()
			Me.coUseLargeGroupHeaderImages = New System.Windows.Forms.ComboBox()
			Me.coAcceptsFocus = New System.Windows.Forms.ComboBox()
			Me.label11 = New System.Windows.Forms.Label()
			Me.tabPage2 = New System.Windows.Forms.TabPage()
			Me.pnlItems = New System.Windows.Forms.Panel()
			Me.lblItems = New System.Windows.Forms.Label()
			Me.pgItem = New System.Windows.Forms.PropertyGrid()
			Me.coItems = New System.Windows.Forms.ComboBox()
			Me.label10 = New System.Windows.Forms.Label()
			Me.cmdRemoveItem = New System.Windows.Forms.Button()
			Me.cmdAddItem = New System.Windows.Forms.Button()
			Me.splitter4 = New System.Windows.Forms.Splitter()
			Me.pnlGroups = New System.Windows.Forms.Panel()
			Me.cmdAddGroup = New System.Windows.Forms.Button()
			Me.cmdRemoveGroup = New System.Windows.Forms.Button()
			Me.pgGroup = New System.Windows.Forms.PropertyGrid()
			Me.coGroups = New System.Windows.Forms.ComboBox()
			Me.label7 = New System.Windows.Forms.Label()
			Me.label6 = New System.Windows.Forms.Label()
			Me.tabPage3 = New System.Windows.Forms.TabPage()
			Me.groupBox2 = New System.Windows.Forms.GroupBox()
			Me.label17 = New System.Windows.Forms.Label()
			Me.spinColumnCount = New System.Windows.Forms.NumericUpDown()
			Me.label16 = New System.Windows.Forms.Label()
			Me.tbColumnSpacing = New System.Windows.Forms.TrackBar()
			Me.groupBox3 = New System.Windows.Forms.GroupBox()
			Me.label20 = New System.Windows.Forms.Label()
			Me.spinColumnsSpanned = New System.Windows.Forms.NumericUpDown()
			Me.label19 = New System.Windows.Forms.Label()
			Me.coGroups2 = New System.Windows.Forms.ComboBox()
			Me.label18 = New System.Windows.Forms.Label()
			Me.tbGroupSpacing = New System.Windows.Forms.TrackBar()
			Me.groupBox1 = New System.Windows.Forms.GroupBox()
			Me.tbLeftMargin = New System.Windows.Forms.TrackBar()
			Me.cmdResetMarginsToDefaults = New System.Windows.Forms.Button()
			Me.lblMarginSizerInner = New System.Windows.Forms.Label()
			Me.coMargins = New System.Windows.Forms.ComboBox()
			Me.lblTopMargin = New System.Windows.Forms.Label()
			Me.lblBottomMargin = New System.Windows.Forms.Label()
			Me.lblLeftMargin = New System.Windows.Forms.Label()
			Me.lblRightMargin = New System.Windows.Forms.Label()
			Me.tbBottomMargin = New System.Windows.Forms.TrackBar()
			Me.tbRightMargin = New System.Windows.Forms.TrackBar()
			Me.tbTopMargin = New System.Windows.Forms.TrackBar()
			Me.tabPage4 = New System.Windows.Forms.TabPage()
			Me.liEvents = New System.Windows.Forms.CheckedListBox()
			Me.cmdClearEventLog = New System.Windows.Forms.Button()
			Me.lvEventLog = New System.Windows.Forms.ListView()
			Me.columnHeader1 = New System.Windows.Forms.ColumnHeader()
			Me.columnHeader2 = New System.Windows.Forms.ColumnHeader()
			Me.columnHeader3 = New System.Windows.Forms.ColumnHeader()
			Me.columnHeader4 = New System.Windows.Forms.ColumnHeader()
			Me.label8 = New System.Windows.Forms.Label()
			Me.panel2 = New System.Windows.Forms.Panel()
			Me.pictureBox1 = New System.Windows.Forms.PictureBox()
			Me.label1 = New System.Windows.Forms.Label()
			Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
			Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
			Me.panel1.SuspendLayout()
			Me.tabControl1.SuspendLayout()
			Me.tabPage1.SuspendLayout()
			Me.pnlPropertyGrids.SuspendLayout()
			Me.panel5.SuspendLayout()
			Me.panel4.SuspendLayout()
			Me.tabPage2.SuspendLayout()
			Me.pnlItems.SuspendLayout()
			Me.pnlGroups.SuspendLayout()
			Me.tabPage3.SuspendLayout()
			Me.groupBox2.SuspendLayout()
			CType(Me.spinColumnCount, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.tbColumnSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.groupBox3.SuspendLayout()
			CType(Me.spinColumnsSpanned, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.tbGroupSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.groupBox1.SuspendLayout()
			CType(Me.tbLeftMargin, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.tbBottomMargin, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.tbRightMargin, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.tbTopMargin, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.tabPage4.SuspendLayout()
			Me.panel2.SuspendLayout()
			CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.SuspendLayout()
			' 
			' panel1
			' 
			Me.panel1.Controls.Add(Me.tabControl1)
			Me.panel1.Controls.Add(Me.panel2)
			resources.ApplyResources(Me.panel1, "panel1")
			Me.panel1.Name = "panel1"
			' 
			' tabControl1
			' 
			resources.ApplyResources(Me.tabControl1, "tabControl1")
			Me.tabControl1.Controls.Add(Me.tabPage1)
			Me.tabControl1.Controls.Add(Me.tabPage2)
			Me.tabControl1.Controls.Add(Me.tabPage3)
			Me.tabControl1.Controls.Add(Me.tabPage4)
			Me.tabControl1.Name = "tabControl1"
			Me.tabControl1.SelectedIndex = 0
			' 
			' tabPage1
			' 
			Me.tabPage1.BackColor = System.Drawing.Color.WhiteSmoke
			Me.tabPage1.Controls.Add(Me.chkShowNavigationArea)
			Me.tabPage1.Controls.Add(Me.chkShowExpansionIndicators)
			Me.tabPage1.Controls.Add(Me.pnlPropertyGrids)
			Me.tabPage1.Controls.Add(Me.coStyle)
			Me.tabPage1.Controls.Add(Me.label3)
			Me.tabPage1.Controls.Add(Me.chSupportsThemes)
			Me.tabPage1.Controls.Add(Me.label2)
			Me.tabPage1.Controls.Add(Me.coViewStyle)
			Me.tabPage1.Controls.Add(Me.label21)
			Me.tabPage1.Controls.Add(Me.coGroupStyle)
			Me.tabPage1.Controls.Add(Me.label9)
			Me.tabPage1.Controls.Add(Me.coUseLargeGroupHeaderImages)
			Me.tabPage1.Controls.Add(Me.coAcceptsFocus)
			Me.tabPage1.Controls.Add(Me.label11)
			resources.ApplyResources(Me.tabPage1, "tabPage1")
			Me.tabPage1.Name = "tabPage1"
			' 
			' chkShowNavigationArea
			' 
			resources.ApplyResources(Me.chkShowNavigationArea, "chkShowNavigationArea")
			Me.chkShowNavigationArea.Name = "chkShowNavigationArea"
			' 
			' chkShowExpansionIndicators
			' 
			resources.ApplyResources(Me.chkShowExpansionIndicators, "chkShowExpansionIndicators")
			Me.chkShowExpansionIndicators.Name = "chkShowExpansionIndicators"
			Me.toolTip.SetToolTip(Me.chkShowExpansionIndicators, resources.GetString("chkShowExpansionIndicators.ToolTip"))
			' 
			' pnlPropertyGrids
			' 
			resources.ApplyResources(Me.pnlPropertyGrids, "pnlPropertyGrids")
			Me.pnlPropertyGrids.Controls.Add(Me.panel5)
			Me.pnlPropertyGrids.Controls.Add(Me.splitter2)
			Me.pnlPropertyGrids.Controls.Add(Me.panel4)
			Me.pnlPropertyGrids.Name = "pnlPropertyGrids"
			' 
			' panel5
			' 
			Me.panel5.Controls.Add(Me.pgItemSettings)
			Me.panel5.Controls.Add(Me.label5)
			resources.ApplyResources(Me.panel5, "panel5")
			Me.panel5.Name = "panel5"
			' 
			' pgItemSettings
			' 
			resources.ApplyResources(Me.pgItemSettings, "pgItemSettings")
			Me.pgItemSettings.CommandsBackColor = System.Drawing.Color.WhiteSmoke
			Me.pgItemSettings.LineColor = System.Drawing.SystemColors.ScrollBar
			Me.pgItemSettings.Name = "pgItemSettings"
			Me.pgItemSettings.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
			Me.pgItemSettings.ToolbarVisible = False
			' 
			' label5
			' 
			Me.label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label5, "label5")
			Me.label5.Name = "label5"
			' 
			' splitter2
			' 
			Me.splitter2.BackColor = System.Drawing.SystemColors.ControlDark
			Me.splitter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
			resources.ApplyResources(Me.splitter2, "splitter2")
			Me.splitter2.Name = "splitter2"
			Me.splitter2.TabStop = False
			' 
			' panel4
			' 
			Me.panel4.Controls.Add(Me.label4)
			Me.panel4.Controls.Add(Me.pgGroupSettings)
			resources.ApplyResources(Me.panel4, "panel4")
			Me.panel4.Name = "panel4"
			' 
			' label4
			' 
			Me.label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label4, "label4")
			Me.label4.Name = "label4"
			' 
			' pgGroupSettings
			' 
			resources.ApplyResources(Me.pgGroupSettings, "pgGroupSettings")
			Me.pgGroupSettings.CommandsBackColor = System.Drawing.Color.WhiteSmoke
			Me.pgGroupSettings.LineColor = System.Drawing.SystemColors.ScrollBar
			Me.pgGroupSettings.Name = "pgGroupSettings"
			Me.pgGroupSettings.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
			Me.pgGroupSettings.ToolbarVisible = False
			' 
			' coStyle
			' 
			Me.coStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coStyle, "coStyle")
			Me.coStyle.Name = "coStyle"
			' 
			' label3
			' 
			Me.label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label3, "label3")
			Me.label3.Name = "label3"
			' 
			' chSupportsThemes
			' 
			resources.ApplyResources(Me.chSupportsThemes, "chSupportsThemes")
			Me.chSupportsThemes.Name = "chSupportsThemes"
			' 
			' label2
			' 
			Me.label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label2, "label2")
			Me.label2.Name = "label2"
			' 
			' coViewStyle
			' 
			Me.coViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coViewStyle, "coViewStyle")
			Me.coViewStyle.Name = "coViewStyle"
			' 
			' label21
			' 
			Me.label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label21, "label21")
			Me.label21.Name = "label21"
			' 
			' coGroupStyle
			' 
			Me.coGroupStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coGroupStyle, "coGroupStyle")
			Me.coGroupStyle.Name = "coGroupStyle"
			' 
			' label9
			' 
			Me.label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label9, "label9")
			Me.label9.Name = "label9"
			' 
			' coUseLargeGroupHeaderImages
			' 
			Me.coUseLargeGroupHeaderImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coUseLargeGroupHeaderImages, "coUseLargeGroupHeaderImages")
			Me.coUseLargeGroupHeaderImages.Name = "coUseLargeGroupHeaderImages"
			' 
			' coAcceptsFocus
			' 
			Me.coAcceptsFocus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coAcceptsFocus, "coAcceptsFocus")
			Me.coAcceptsFocus.Name = "coAcceptsFocus"
			' 
			' label11
			' 
			Me.label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label11, "label11")
			Me.label11.Name = "label11"
			' 
			' tabPage2
			' 
			Me.tabPage2.BackColor = System.Drawing.Color.WhiteSmoke
			Me.tabPage2.Controls.Add(Me.pnlItems)
			Me.tabPage2.Controls.Add(Me.splitter4)
			Me.tabPage2.Controls.Add(Me.pnlGroups)
			resources.ApplyResources(Me.tabPage2, "tabPage2")
			Me.tabPage2.Name = "tabPage2"
			' 
			' pnlItems
			' 
			Me.pnlItems.Controls.Add(Me.lblItems)
			Me.pnlItems.Controls.Add(Me.pgItem)
			Me.pnlItems.Controls.Add(Me.coItems)
			Me.pnlItems.Controls.Add(Me.label10)
			Me.pnlItems.Controls.Add(Me.cmdRemoveItem)
			Me.pnlItems.Controls.Add(Me.cmdAddItem)
			resources.ApplyResources(Me.pnlItems, "pnlItems")
			Me.pnlItems.Name = "pnlItems"
			' 
			' lblItems
			' 
			resources.ApplyResources(Me.lblItems, "lblItems")
			Me.lblItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			Me.lblItems.Name = "lblItems"
			' 
			' pgItem
			' 
			resources.ApplyResources(Me.pgItem, "pgItem")
			Me.pgItem.CommandsBackColor = System.Drawing.Color.WhiteSmoke
			Me.pgItem.LineColor = System.Drawing.SystemColors.ScrollBar
			Me.pgItem.Name = "pgItem"
			Me.pgItem.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
			Me.pgItem.ToolbarVisible = False
			' 
			' coItems
			' 
			resources.ApplyResources(Me.coItems, "coItems")
			Me.coItems.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			Me.coItems.Name = "coItems"
			' 
			' label10
			' 
			resources.ApplyResources(Me.label10, "label10")
			Me.label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			Me.label10.Name = "label10"
			' 
			' cmdRemoveItem
			' 
			resources.ApplyResources(Me.cmdRemoveItem, "cmdRemoveItem")
			Me.cmdRemoveItem.Name = "cmdRemoveItem"
			' 
			' cmdAddItem
			' 
			resources.ApplyResources(Me.cmdAddItem, "cmdAddItem")
			Me.cmdAddItem.Name = "cmdAddItem"
			' 
			' splitter4
			' 
			Me.splitter4.BackColor = System.Drawing.SystemColors.ControlDark
			Me.splitter4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
			resources.ApplyResources(Me.splitter4, "splitter4")
			Me.splitter4.Name = "splitter4"
			Me.splitter4.TabStop = False
			' 
			' pnlGroups
			' 
			Me.pnlGroups.Controls.Add(Me.cmdAddGroup)
			Me.pnlGroups.Controls.Add(Me.cmdRemoveGroup)
			Me.pnlGroups.Controls.Add(Me.pgGroup)
			Me.pnlGroups.Controls.Add(Me.coGroups)
			Me.pnlGroups.Controls.Add(Me.label7)
			Me.pnlGroups.Controls.Add(Me.label6)
			resources.ApplyResources(Me.pnlGroups, "pnlGroups")
			Me.pnlGroups.Name = "pnlGroups"
			' 
			' cmdAddGroup
			' 
			resources.ApplyResources(Me.cmdAddGroup, "cmdAddGroup")
			Me.cmdAddGroup.Name = "cmdAddGroup"
			' 
			' cmdRemoveGroup
			' 
			resources.ApplyResources(Me.cmdRemoveGroup, "cmdRemoveGroup")
			Me.cmdRemoveGroup.Name = "cmdRemoveGroup"
			' 
			' pgGroup
			' 
			resources.ApplyResources(Me.pgGroup, "pgGroup")
			Me.pgGroup.CommandsBackColor = System.Drawing.Color.WhiteSmoke
			Me.pgGroup.LineColor = System.Drawing.SystemColors.ScrollBar
			Me.pgGroup.Name = "pgGroup"
			Me.pgGroup.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
			Me.pgGroup.ToolbarVisible = False
			' 
			' coGroups
			' 
			resources.ApplyResources(Me.coGroups, "coGroups")
			Me.coGroups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			Me.coGroups.Name = "coGroups"
			' 
			' label7
			' 
			Me.label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label7, "label7")
			Me.label7.Name = "label7"
			' 
			' label6
			' 
			Me.label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label6, "label6")
			Me.label6.Name = "label6"
			' 
			' tabPage3
			' 
			Me.tabPage3.BackColor = System.Drawing.Color.WhiteSmoke
			Me.tabPage3.Controls.Add(Me.groupBox2)
			Me.tabPage3.Controls.Add(Me.groupBox1)
			resources.ApplyResources(Me.tabPage3, "tabPage3")
			Me.tabPage3.Name = "tabPage3"
			' 
			' groupBox2
			' 
			resources.ApplyResources(Me.groupBox2, "groupBox2")
			Me.groupBox2.Controls.Add(Me.label17)
			Me.groupBox2.Controls.Add(Me.spinColumnCount)
			Me.groupBox2.Controls.Add(Me.label16)
			Me.groupBox2.Controls.Add(Me.tbColumnSpacing)
			Me.groupBox2.Controls.Add(Me.groupBox3)
			Me.groupBox2.Controls.Add(Me.label18)
			Me.groupBox2.Controls.Add(Me.tbGroupSpacing)
			Me.groupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
			Me.groupBox2.Name = "groupBox2"
			Me.groupBox2.TabStop = False
			' 
			' label17
			' 
			resources.ApplyResources(Me.label17, "label17")
			Me.label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			Me.label17.Name = "label17"
			' 
			' spinColumnCount
			' 
			resources.ApplyResources(Me.spinColumnCount, "spinColumnCount")
			Me.spinColumnCount.Maximum = New System.Decimal(New Integer() {10, 0, 0, 0})
			Me.spinColumnCount.Minimum = New System.Decimal(New Integer() {1, 0, 0, 0})
			Me.spinColumnCount.Name = "spinColumnCount"
			Me.spinColumnCount.Value = New System.Decimal(New Integer() {1, 0, 0, 0})
			' 
			' label16
			' 
			Me.label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label16, "label16")
			Me.label16.Name = "label16"
			' 
			' tbColumnSpacing
			' 
			resources.ApplyResources(Me.tbColumnSpacing, "tbColumnSpacing")
			Me.tbColumnSpacing.Maximum = 100
			Me.tbColumnSpacing.Name = "tbColumnSpacing"
			Me.tbColumnSpacing.TickFrequency = 5
			' 
			' groupBox3
			' 
			resources.ApplyResources(Me.groupBox3, "groupBox3")
			Me.groupBox3.Controls.Add(Me.label20)
			Me.groupBox3.Controls.Add(Me.spinColumnsSpanned)
			Me.groupBox3.Controls.Add(Me.label19)
			Me.groupBox3.Controls.Add(Me.coGroups2)
			Me.groupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
			Me.groupBox3.Name = "groupBox3"
			Me.groupBox3.TabStop = False
			' 
			' label20
			' 
			Me.label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label20, "label20")
			Me.label20.Name = "label20"
			' 
			' spinColumnsSpanned
			' 
			resources.ApplyResources(Me.spinColumnsSpanned, "spinColumnsSpanned")
			Me.spinColumnsSpanned.Maximum = New System.Decimal(New Integer() {10, 0, 0, 0})
			Me.spinColumnsSpanned.Minimum = New System.Decimal(New Integer() {1, 0, 0, 0})
			Me.spinColumnsSpanned.Name = "spinColumnsSpanned"
			Me.spinColumnsSpanned.Value = New System.Decimal(New Integer() {1, 0, 0, 0})
			' 
			' label19
			' 
			Me.label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.label19, "label19")
			Me.label19.Name = "label19"
			' 
			' coGroups2
			' 
			Me.coGroups2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coGroups2, "coGroups2")
			Me.coGroups2.Name = "coGroups2"
			' 
			' label18
			' 
			resources.ApplyResources(Me.label18, "label18")
			Me.label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			Me.label18.Name = "label18"
			' 
			' tbGroupSpacing
			' 
			resources.ApplyResources(Me.tbGroupSpacing, "tbGroupSpacing")
			Me.tbGroupSpacing.Maximum = 100
			Me.tbGroupSpacing.Name = "tbGroupSpacing"
			Me.tbGroupSpacing.TickFrequency = 5
			' 
			' groupBox1
			' 
			Me.groupBox1.Controls.Add(Me.tbLeftMargin)
			Me.groupBox1.Controls.Add(Me.cmdResetMarginsToDefaults)
			Me.groupBox1.Controls.Add(Me.lblMarginSizerInner)
			Me.groupBox1.Controls.Add(Me.coMargins)
			Me.groupBox1.Controls.Add(Me.lblTopMargin)
			Me.groupBox1.Controls.Add(Me.lblBottomMargin)
			Me.groupBox1.Controls.Add(Me.lblLeftMargin)
			Me.groupBox1.Controls.Add(Me.lblRightMargin)
			Me.groupBox1.Controls.Add(Me.tbBottomMargin)
			Me.groupBox1.Controls.Add(Me.tbRightMargin)
			Me.groupBox1.Controls.Add(Me.tbTopMargin)
			Me.groupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
			resources.ApplyResources(Me.groupBox1, "groupBox1")
			Me.groupBox1.Name = "groupBox1"
			Me.groupBox1.TabStop = False
			' 
			' tbLeftMargin
			' 
			resources.ApplyResources(Me.tbLeftMargin, "tbLeftMargin")
			Me.tbLeftMargin.Maximum = 100
			Me.tbLeftMargin.Minimum = -1
			Me.tbLeftMargin.Name = "tbLeftMargin"
			Me.tbLeftMargin.TickStyle = System.Windows.Forms.TickStyle.None
			' 
			' cmdResetMarginsToDefaults
			' 
			resources.ApplyResources(Me.cmdResetMarginsToDefaults, "cmdResetMarginsToDefaults")
			Me.cmdResetMarginsToDefaults.Name = "cmdResetMarginsToDefaults"
			' 
			' lblMarginSizerInner
			' 
			Me.lblMarginSizerInner.BackColor = System.Drawing.SystemColors.ControlDark
			Me.lblMarginSizerInner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
			resources.ApplyResources(Me.lblMarginSizerInner, "lblMarginSizerInner")
			Me.lblMarginSizerInner.Name = "lblMarginSizerInner"
			' 
			' coMargins
			' 
			Me.coMargins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
			resources.ApplyResources(Me.coMargins, "coMargins")
			Me.coMargins.Name = "coMargins"
			' 
			' lblTopMargin
			' 
			Me.lblTopMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.lblTopMargin, "lblTopMargin")
			Me.lblTopMargin.Name = "lblTopMargin"
			' 
			' lblBottomMargin
			' 
			Me.lblBottomMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.lblBottomMargin, "lblBottomMargin")
			Me.lblBottomMargin.Name = "lblBottomMargin"
			' 
			' lblLeftMargin
			' 
			Me.lblLeftMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.lblLeftMargin, "lblLeftMargin")
			Me.lblLeftMargin.Name = "lblLeftMargin"
			' 
			' lblRightMargin
			' 
			Me.lblRightMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
			resources.ApplyResources(Me.lblRightMargin, "lblRightMargin")
			Me.lblRightMargin.Name = "lblRightMargin"
			' 
			' tbBottomMargin
			' 
			resources.ApplyResources(Me.tbBottomMargin, "tbBottomMargin")
			Me.tbBottomMargin.Maximum = 100
			Me.tbBottomMargin.Minimum = -1
			Me.tbBottomMargin.Name = "tbBottomMargin"
			Me.tbBottomMargin.TickStyle = System.Windows.Forms.TickStyle.None
			' 
			' tbRightMargin
			' 
			resources.ApplyResources(Me.tbRightMargin, "tbRightMargin")
			Me.tbRightMargin.Maximum = 100
			Me.tbRightMargin.Minimum = -1
			Me.tbRightMargin.Name = "tbRightMargin"
			Me.tbRightMargin.TickStyle = System.Windows.Forms.TickStyle.None
			' 
			' tbTopMargin
			' 
			resources.ApplyResources(Me.tbTopMargin, "tbTopMargin")
			Me.tbTopMargin.Maximum = 100
			Me.tbTopMargin.Minimum = -1
			Me.tbTopMargin.Name = "tbTopMargin"
			Me.tbTopMargin.TickStyle = System.Windows.Forms.TickStyle.None
			' 
			' tabPage4
			' 
			Me.tabPage4.BackColor = System.Drawing.Color.WhiteSmoke
			Me.tabPage4.Controls.Add(Me.liEvents)
			Me.tabPage4.Controls.Add(Me.cmdClearEventLog)
			Me.tabPage4.Controls.Add(Me.lvEventLog)
			Me.tabPage4.Controls.Add(Me.label8)
			resources.ApplyResources(Me.tabPage4, "tabPage4")
			Me.tabPage4.Name = "tabPage4"
			' 
			' liEvents
			' 
			resources.ApplyResources(Me.liEvents, "liEvents")
			Me.liEvents.Name = "liEvents"
			' 
			' cmdClearEventLog
			' 
			resources.ApplyResources(Me.cmdClearEventLog, "cmdClearEventLog")
			Me.cmdClearEventLog.Name = "cmdClearEventLog"
			' 
			' lvEventLog
			' 
			resources.ApplyResources(Me.lvEventLog, "lvEventLog")
			Me.lvEventLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1, Me.columnHeader2, Me.columnHeader3, Me.columnHeader4})
			Me.lvEventLog.GridLines = True
			Me.lvEventLog.Name = "lvEventLog"
			Me.lvEventLog.UseCompatibleStateImageBehavior = False
			Me.lvEventLog.View = System.Windows.Forms.View.Details
			' 
			' columnHeader1
			' 
			resources.ApplyResources(Me.columnHeader1, "columnHeader1")
			' 
			' columnHeader2
			' 
			resources.ApplyResources(Me.columnHeader2, "columnHeader2")
			' 
			' columnHeader3
			' 
			resources.ApplyResources(Me.columnHeader3, "columnHeader3")
			' 
			' columnHeader4
			' 
			resources.ApplyResources(Me.columnHeader4, "columnHeader4")
			' 
			' label8
			' 
			resources.ApplyResources(Me.label8, "label8")
			Me.label8.Name = "label8"
			' 
			' panel2
			' 
			Me.panel2.BackColor = System.Drawing.Color.White
			Me.panel2.Controls.Add(Me.pictureBox1)
			Me.panel2.Controls.Add(Me.label1)
			resources.ApplyResources(Me.panel2, "panel2")
			Me.panel2.Name = "panel2"
			' 
			' pictureBox1
			' 
			resources.ApplyResources(Me.pictureBox1, "pictureBox1")
			Me.pictureBox1.Name = "pictureBox1"
			Me.pictureBox1.TabStop = False
			' 
			' label1
			' 
			resources.ApplyResources(Me.label1, "label1")
			Me.label1.ForeColor = System.Drawing.Color.FromArgb((CInt((CByte(0)))), (CInt((CByte(0)))), (CInt((CByte(192)))))
			Me.label1.Name = "label1"
			' 
			' ultraExplorerBar1
			' 
			Me.ultraExplorerBar1.ColumnCount = 2
			resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
			UltraExplorerBarGroup1.ColumnsSpanned = 2
			resources.ApplyResources(UltraExplorerBarItem1, "UltraExplorerBarItem1")
			UltraExplorerBarItem1.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem2, "UltraExplorerBarItem2")
			UltraExplorerBarItem2.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem3, "UltraExplorerBarItem3")
			UltraExplorerBarItem3.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3})
			Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
			UltraExplorerBarGroup1.ItemSettings.AppearancesSmall.Appearance = Appearance1
			Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
			UltraExplorerBarGroup1.Settings.AppearancesLarge.HeaderAppearance = Appearance2
			resources.ApplyResources(UltraExplorerBarGroup1, "UltraExplorerBarGroup1")
			UltraExplorerBarGroup1.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem4, "UltraExplorerBarItem4")
			UltraExplorerBarItem4.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem5, "UltraExplorerBarItem5")
			UltraExplorerBarItem5.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem6, "UltraExplorerBarItem6")
			UltraExplorerBarItem6.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem7, "UltraExplorerBarItem7")
			UltraExplorerBarItem7.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7})
			Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
			UltraExplorerBarGroup2.ItemSettings.AppearancesSmall.Appearance = Appearance3
			Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
			UltraExplorerBarGroup2.Settings.AppearancesLarge.HeaderAppearance = Appearance4
			resources.ApplyResources(UltraExplorerBarGroup2, "UltraExplorerBarGroup2")
			UltraExplorerBarGroup2.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem8, "UltraExplorerBarItem8")
			UltraExplorerBarItem8.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem9, "UltraExplorerBarItem9")
			UltraExplorerBarItem9.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem10, "UltraExplorerBarItem10")
			UltraExplorerBarItem10.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10})
			Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
			UltraExplorerBarGroup3.ItemSettings.AppearancesSmall.Appearance = Appearance5
			Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
			UltraExplorerBarGroup3.Settings.AppearancesLarge.HeaderAppearance = Appearance6
			resources.ApplyResources(UltraExplorerBarGroup3, "UltraExplorerBarGroup3")
			UltraExplorerBarGroup3.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			UltraExplorerBarGroup4.ColumnsSpanned = 2
			resources.ApplyResources(UltraExplorerBarItem11, "UltraExplorerBarItem11")
			UltraExplorerBarItem11.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem12, "UltraExplorerBarItem12")
			UltraExplorerBarItem12.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem11, UltraExplorerBarItem12})
			Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
			UltraExplorerBarGroup4.ItemSettings.AppearancesSmall.Appearance = Appearance7
			Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
			UltraExplorerBarGroup4.Settings.AppearancesLarge.HeaderAppearance = Appearance8
			resources.ApplyResources(UltraExplorerBarGroup4, "UltraExplorerBarGroup4")
			UltraExplorerBarGroup4.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem13, "UltraExplorerBarItem13")
			UltraExplorerBarItem13.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem14, "UltraExplorerBarItem14")
			UltraExplorerBarItem14.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			resources.ApplyResources(UltraExplorerBarItem15, "UltraExplorerBarItem15")
			UltraExplorerBarItem15.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem13, UltraExplorerBarItem14, UltraExplorerBarItem15})
			Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
			UltraExplorerBarGroup5.ItemSettings.AppearancesSmall.Appearance = Appearance9
			Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
			UltraExplorerBarGroup5.Settings.AppearancesLarge.HeaderAppearance = Appearance10
			resources.ApplyResources(UltraExplorerBarGroup5, "UltraExplorerBarGroup5")
			UltraExplorerBarGroup5.ForceApplyResources = "" & Global.Microsoft.VisualBasic.ChrW(0)
			Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5})
			Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
			Me.ultraExplorerBar1.ItemSettings.AppearancesLarge.Appearance = Appearance11
			Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
			' 
			' Form1
			' 
			resources.ApplyResources(Me, "$this")
			Me.Controls.Add(Me.panel1)
			Me.Controls.Add(Me.ultraExplorerBar1)
			Me.Name = "Form1"
			Me.panel1.ResumeLayout(False)
			Me.tabControl1.ResumeLayout(False)
			Me.tabPage1.ResumeLayout(False)
			Me.pnlPropertyGrids.ResumeLayout(False)
			Me.panel5.ResumeLayout(False)
			Me.panel4.ResumeLayout(False)
			Me.tabPage2.ResumeLayout(False)
			Me.pnlItems.ResumeLayout(False)
			Me.pnlGroups.ResumeLayout(False)
			Me.tabPage3.ResumeLayout(False)
			Me.groupBox2.ResumeLayout(False)
			CType(Me.spinColumnCount, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.tbColumnSpacing, System.ComponentModel.ISupportInitialize).EndInit()
			Me.groupBox3.ResumeLayout(False)
			CType(Me.spinColumnsSpanned, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.tbGroupSpacing, System.ComponentModel.ISupportInitialize).EndInit()
			Me.groupBox1.ResumeLayout(False)
			CType(Me.tbLeftMargin, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.tbBottomMargin, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.tbRightMargin, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.tbTopMargin, System.ComponentModel.ISupportInitialize).EndInit()
			Me.tabPage4.ResumeLayout(False)
			Me.panel2.ResumeLayout(False)
			CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)

		End Sub

#End Region
	End Class
End Namespace
