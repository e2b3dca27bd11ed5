Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab37 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab22 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab23 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab24 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab25 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab26 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab27 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab28 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab29 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab30 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab31 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab32 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab33 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab34 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab35 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab36 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.coViewStyle = New System.Windows.Forms.ComboBox
		Me.Label20 = New System.Windows.Forms.Label
		Me.coNavigationStyle = New System.Windows.Forms.ComboBox
		Me.label19 = New System.Windows.Forms.Label
		Me.grpTabWidthConstraints = New System.Windows.Forms.GroupBox
		Me.udMaxTabWidth = New System.Windows.Forms.NumericUpDown
		Me.label17 = New System.Windows.Forms.Label
		Me.udMinTabWidth = New System.Windows.Forms.NumericUpDown
		Me.label18 = New System.Windows.Forms.Label
		Me.grpTabSize = New System.Windows.Forms.GroupBox
		Me.udTabSizeHeight = New System.Windows.Forms.NumericUpDown
		Me.label13 = New System.Windows.Forms.Label
		Me.udTabSizeWidth = New System.Windows.Forms.NumericUpDown
		Me.lblTabSizeWidth = New System.Windows.Forms.Label
		Me.grpTabsPerRow = New System.Windows.Forms.GroupBox
		Me.udTabsPerRow = New System.Windows.Forms.NumericUpDown
		Me.label7 = New System.Windows.Forms.Label
		Me.grpMultiRowSettings = New System.Windows.Forms.GroupBox
		Me.udMaxVisibleTabRows = New System.Windows.Forms.NumericUpDown
		Me.label16 = New System.Windows.Forms.Label
		Me.label6 = New System.Windows.Forms.Label
		Me.coMultiRowSelectionStyle = New System.Windows.Forms.ComboBox
		Me.coTextOrientation = New System.Windows.Forms.ComboBox
		Me.label4 = New System.Windows.Forms.Label
		Me.coTabOrientation = New System.Windows.Forms.ComboBox
		Me.label5 = New System.Windows.Forms.Label
		Me.coTabLayoutStyle = New System.Windows.Forms.ComboBox
		Me.label3 = New System.Windows.Forms.Label
		Me.coStyle = New System.Windows.Forms.ComboBox
		Me.label2 = New System.Windows.Forms.Label
		Me.chAllowTabMoving = New System.Windows.Forms.CheckBox
		Me.ultraTabPageControl33 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.liEvents = New System.Windows.Forms.CheckedListBox
		Me.cmdClearEventLog = New System.Windows.Forms.Button
		Me.lvEventLog = New System.Windows.Forms.ListView
		Me.columnHeader5 = New System.Windows.Forms.ColumnHeader
		Me.columnHeader6 = New System.Windows.Forms.ColumnHeader
		Me.columnHeader7 = New System.Windows.Forms.ColumnHeader
		Me.columnHeader8 = New System.Windows.Forms.ColumnHeader
		Me.label8 = New System.Windows.Forms.Label
		Me.ultraTabPageControl34 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.lbltabs = New System.Windows.Forms.Label
		Me.coTabs = New System.Windows.Forms.ComboBox
		Me.pgTab = New System.Windows.Forms.PropertyGrid
		Me.label10 = New System.Windows.Forms.Label
		Me.ultraTabPageControl35 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.grpTabPadding = New System.Windows.Forms.GroupBox
		Me.udTabPaddingHeight = New System.Windows.Forms.NumericUpDown
		Me.label14 = New System.Windows.Forms.Label
		Me.udTabPaddingWidth = New System.Windows.Forms.NumericUpDown
		Me.label15 = New System.Windows.Forms.Label
		Me.grpInterRowSpacing = New System.Windows.Forms.GroupBox
		Me.lblInterRowSpacing = New System.Windows.Forms.Label
		Me.tbInterRowSpacing = New System.Windows.Forms.TrackBar
		Me.chInterRowSpacingDefault = New System.Windows.Forms.CheckBox
		Me.grpInterTabSpacing = New System.Windows.Forms.GroupBox
		Me.lblInterTabSpacing = New System.Windows.Forms.Label
		Me.tbInterTabSpacing = New System.Windows.Forms.TrackBar
		Me.chInterTabSpacingDefault = New System.Windows.Forms.CheckBox
		Me.chHotTrack = New System.Windows.Forms.CheckBox
		Me.label9 = New System.Windows.Forms.Label
		Me.coAppearances = New System.Windows.Forms.ComboBox
		Me.pgAppearance = New System.Windows.Forms.PropertyGrid
		Me.label11 = New System.Windows.Forms.Label
		Me.chSupportsThemes = New System.Windows.Forms.CheckBox
		Me.grpTabPageMargins = New System.Windows.Forms.GroupBox
		Me.tbLeftMargin = New System.Windows.Forms.TrackBar
		Me.cmdResetMarginsToDefaults = New System.Windows.Forms.Button
		Me.lblMarginSizerInner = New System.Windows.Forms.Label
		Me.lblTopMargin = New System.Windows.Forms.Label
		Me.lblBottomMargin = New System.Windows.Forms.Label
		Me.lblLeftMargin = New System.Windows.Forms.Label
		Me.lblRightMargin = New System.Windows.Forms.Label
		Me.tbBottomMargin = New System.Windows.Forms.TrackBar
		Me.tbRightMargin = New System.Windows.Forms.TrackBar
		Me.tbTopMargin = New System.Windows.Forms.TrackBar
		Me.ultraTabPageControl36 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.coShowPartialTabs = New System.Windows.Forms.ComboBox
		Me.label22 = New System.Windows.Forms.Label
		Me.coShowTabListButton = New System.Windows.Forms.ComboBox
		Me.label21 = New System.Windows.Forms.Label
		Me.chScrollButtonsThemed = New System.Windows.Forms.CheckBox
		Me.grpScrollButtonTypes = New System.Windows.Forms.GroupBox
		Me.optScrollButtonsSpecific = New System.Windows.Forms.RadioButton
		Me.optScrollButtonsDefault = New System.Windows.Forms.RadioButton
		Me.grpScrollButtonsSpecific = New System.Windows.Forms.GroupBox
		Me.grpScrollTrackExtent = New System.Windows.Forms.GroupBox
		Me.lblScrollTrackExtent = New System.Windows.Forms.Label
		Me.tbScrollTrackExtent = New System.Windows.Forms.TrackBar
		Me.chScrollTrackExtentDefault = New System.Windows.Forms.CheckBox
		Me.chThumb = New System.Windows.Forms.CheckBox
		Me.chFirstLast = New System.Windows.Forms.CheckBox
		Me.chNextPagePreviousPage = New System.Windows.Forms.CheckBox
		Me.chNextPrevious = New System.Windows.Forms.CheckBox
		Me.coScrollButtonStyle = New System.Windows.Forms.ComboBox
		Me.lblScrollButtonStyle = New System.Windows.Forms.Label
		Me.coScrollArrowStyle = New System.Windows.Forms.ComboBox
		Me.lblScrollArrowStyle = New System.Windows.Forms.Label
		Me.coScrollButtons = New System.Windows.Forms.ComboBox
		Me.label12 = New System.Windows.Forms.Label
		Me.UltraTabPageControl37 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.grpTabCloseButton = New System.Windows.Forms.GroupBox
		Me.cboTabCloseButtonVisibility = New System.Windows.Forms.ComboBox
		Me.lblTabCloseButtonVisibility = New System.Windows.Forms.Label
		Me.cboTabCloseButtonAlignment = New System.Windows.Forms.ComboBox
		Me.lblTabCloseButtonAlignment = New System.Windows.Forms.Label
		Me.cboCloseButtonLocation = New System.Windows.Forms.ComboBox
		Me.lblCloseButtonLocation = New System.Windows.Forms.Label
		Me.chkAllowTabClosing = New System.Windows.Forms.CheckBox
		Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.groupBox1 = New System.Windows.Forms.GroupBox
		Me.button1 = New System.Windows.Forms.Button
		Me.textBox1 = New System.Windows.Forms.TextBox
		Me.lblSelectedTab = New System.Windows.Forms.Label
		Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl20 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl22 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl25 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl26 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl27 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl28 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl29 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl30 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl31 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.ultraTabPageControl32 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.wizard = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.ultraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me.panel1 = New System.Windows.Forms.Panel
		Me.optCloseButtons = New System.Windows.Forms.RadioButton
		Me.optScrollButtons = New System.Windows.Forms.RadioButton
		Me.optAppearance = New System.Windows.Forms.RadioButton
		Me.optTabs = New System.Windows.Forms.RadioButton
		Me.optEvents = New System.Windows.Forms.RadioButton
		Me.optStyle = New System.Windows.Forms.RadioButton
		Me.panel2 = New System.Windows.Forms.Panel
		Me.pictureBox3 = New System.Windows.Forms.PictureBox
		Me.label1 = New System.Windows.Forms.Label
		Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me.splitter1 = New System.Windows.Forms.Splitter
		Me.ultraTabPageControl1.SuspendLayout()
		Me.grpTabWidthConstraints.SuspendLayout()
		CType(Me.udMaxTabWidth, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.udMinTabWidth, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpTabSize.SuspendLayout()
		CType(Me.udTabSizeHeight, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.udTabSizeWidth, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpTabsPerRow.SuspendLayout()
		CType(Me.udTabsPerRow, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpMultiRowSettings.SuspendLayout()
		CType(Me.udMaxVisibleTabRows, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabPageControl33.SuspendLayout()
		Me.ultraTabPageControl34.SuspendLayout()
		Me.ultraTabPageControl35.SuspendLayout()
		Me.grpTabPadding.SuspendLayout()
		CType(Me.udTabPaddingHeight, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.udTabPaddingWidth, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpInterRowSpacing.SuspendLayout()
		CType(Me.tbInterRowSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpInterTabSpacing.SuspendLayout()
		CType(Me.tbInterTabSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpTabPageMargins.SuspendLayout()
		CType(Me.tbLeftMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbBottomMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbRightMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tbTopMargin, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabPageControl36.SuspendLayout()
		Me.grpScrollButtonTypes.SuspendLayout()
		Me.grpScrollButtonsSpecific.SuspendLayout()
		Me.grpScrollTrackExtent.SuspendLayout()
		CType(Me.tbScrollTrackExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl37.SuspendLayout()
		Me.grpTabCloseButton.SuspendLayout()
		Me.ultraTabPageControl2.SuspendLayout()
		Me.groupBox1.SuspendLayout()
		CType(Me.wizard, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.wizard.SuspendLayout()
		Me.panel1.SuspendLayout()
		Me.panel2.SuspendLayout()
		CType(Me.pictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabControl1.SuspendLayout()
		Me.ultraTabSharedControlsPage1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ultraTabPageControl1
		'
		Me.ultraTabPageControl1.Controls.Add(Me.coViewStyle)
		Me.ultraTabPageControl1.Controls.Add(Me.Label20)
		Me.ultraTabPageControl1.Controls.Add(Me.coNavigationStyle)
		Me.ultraTabPageControl1.Controls.Add(Me.label19)
		Me.ultraTabPageControl1.Controls.Add(Me.grpTabWidthConstraints)
		Me.ultraTabPageControl1.Controls.Add(Me.grpTabSize)
		Me.ultraTabPageControl1.Controls.Add(Me.grpTabsPerRow)
		Me.ultraTabPageControl1.Controls.Add(Me.grpMultiRowSettings)
		Me.ultraTabPageControl1.Controls.Add(Me.coTextOrientation)
		Me.ultraTabPageControl1.Controls.Add(Me.label4)
		Me.ultraTabPageControl1.Controls.Add(Me.coTabOrientation)
		Me.ultraTabPageControl1.Controls.Add(Me.label5)
		Me.ultraTabPageControl1.Controls.Add(Me.coTabLayoutStyle)
		Me.ultraTabPageControl1.Controls.Add(Me.label3)
		Me.ultraTabPageControl1.Controls.Add(Me.coStyle)
		Me.ultraTabPageControl1.Controls.Add(Me.label2)
		Me.ultraTabPageControl1.Controls.Add(Me.chAllowTabMoving)
		resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
		Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
		'
		'coViewStyle
		'
		Me.coViewStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coViewStyle, "coViewStyle")
		Me.coViewStyle.Name = "coViewStyle"
		'
		'Label20
		'
		Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.Label20, "Label20")
		Me.Label20.Name = "Label20"
		'
		'coNavigationStyle
		'
		Me.coNavigationStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coNavigationStyle, "coNavigationStyle")
		Me.coNavigationStyle.Name = "coNavigationStyle"
		'
		'label19
		'
		Me.label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label19, "label19")
		Me.label19.Name = "label19"
		'
		'grpTabWidthConstraints
		'
		Me.grpTabWidthConstraints.Controls.Add(Me.udMaxTabWidth)
		Me.grpTabWidthConstraints.Controls.Add(Me.label17)
		Me.grpTabWidthConstraints.Controls.Add(Me.udMinTabWidth)
		Me.grpTabWidthConstraints.Controls.Add(Me.label18)
		resources.ApplyResources(Me.grpTabWidthConstraints, "grpTabWidthConstraints")
		Me.grpTabWidthConstraints.Name = "grpTabWidthConstraints"
		Me.grpTabWidthConstraints.TabStop = False
		'
		'udMaxTabWidth
		'
		resources.ApplyResources(Me.udMaxTabWidth, "udMaxTabWidth")
		Me.udMaxTabWidth.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
		Me.udMaxTabWidth.Name = "udMaxTabWidth"
		'
		'label17
		'
		Me.label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label17, "label17")
		Me.label17.Name = "label17"
		'
		'udMinTabWidth
		'
		resources.ApplyResources(Me.udMinTabWidth, "udMinTabWidth")
		Me.udMinTabWidth.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
		Me.udMinTabWidth.Name = "udMinTabWidth"
		'
		'label18
		'
		Me.label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label18, "label18")
		Me.label18.Name = "label18"
		'
		'grpTabSize
		'
		Me.grpTabSize.Controls.Add(Me.udTabSizeHeight)
		Me.grpTabSize.Controls.Add(Me.label13)
		Me.grpTabSize.Controls.Add(Me.udTabSizeWidth)
		Me.grpTabSize.Controls.Add(Me.lblTabSizeWidth)
		resources.ApplyResources(Me.grpTabSize, "grpTabSize")
		Me.grpTabSize.Name = "grpTabSize"
		Me.grpTabSize.TabStop = False
		'
		'udTabSizeHeight
		'
		resources.ApplyResources(Me.udTabSizeHeight, "udTabSizeHeight")
		Me.udTabSizeHeight.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
		Me.udTabSizeHeight.Name = "udTabSizeHeight"
		'
		'label13
		'
		Me.label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label13, "label13")
		Me.label13.Name = "label13"
		'
		'udTabSizeWidth
		'
		resources.ApplyResources(Me.udTabSizeWidth, "udTabSizeWidth")
		Me.udTabSizeWidth.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
		Me.udTabSizeWidth.Name = "udTabSizeWidth"
		'
		'lblTabSizeWidth
		'
		Me.lblTabSizeWidth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblTabSizeWidth, "lblTabSizeWidth")
		Me.lblTabSizeWidth.Name = "lblTabSizeWidth"
		'
		'grpTabsPerRow
		'
		Me.grpTabsPerRow.Controls.Add(Me.udTabsPerRow)
		Me.grpTabsPerRow.Controls.Add(Me.label7)
		resources.ApplyResources(Me.grpTabsPerRow, "grpTabsPerRow")
		Me.grpTabsPerRow.Name = "grpTabsPerRow"
		Me.grpTabsPerRow.TabStop = False
		'
		'udTabsPerRow
		'
		resources.ApplyResources(Me.udTabsPerRow, "udTabsPerRow")
		Me.udTabsPerRow.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.udTabsPerRow.Name = "udTabsPerRow"
		Me.udTabsPerRow.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'label7
		'
		Me.label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label7, "label7")
		Me.label7.Name = "label7"
		'
		'grpMultiRowSettings
		'
		Me.grpMultiRowSettings.Controls.Add(Me.udMaxVisibleTabRows)
		Me.grpMultiRowSettings.Controls.Add(Me.label16)
		Me.grpMultiRowSettings.Controls.Add(Me.label6)
		Me.grpMultiRowSettings.Controls.Add(Me.coMultiRowSelectionStyle)
		resources.ApplyResources(Me.grpMultiRowSettings, "grpMultiRowSettings")
		Me.grpMultiRowSettings.Name = "grpMultiRowSettings"
		Me.grpMultiRowSettings.TabStop = False
		'
		'udMaxVisibleTabRows
		'
		resources.ApplyResources(Me.udMaxVisibleTabRows, "udMaxVisibleTabRows")
		Me.udMaxVisibleTabRows.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
		Me.udMaxVisibleTabRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.udMaxVisibleTabRows.Name = "udMaxVisibleTabRows"
		Me.udMaxVisibleTabRows.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'label16
		'
		Me.label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label16, "label16")
		Me.label16.Name = "label16"
		'
		'label6
		'
		Me.label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label6, "label6")
		Me.label6.Name = "label6"
		'
		'coMultiRowSelectionStyle
		'
		Me.coMultiRowSelectionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coMultiRowSelectionStyle, "coMultiRowSelectionStyle")
		Me.coMultiRowSelectionStyle.Name = "coMultiRowSelectionStyle"
		'
		'coTextOrientation
		'
		Me.coTextOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coTextOrientation, "coTextOrientation")
		Me.coTextOrientation.Name = "coTextOrientation"
		'
		'label4
		'
		Me.label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label4, "label4")
		Me.label4.Name = "label4"
		'
		'coTabOrientation
		'
		Me.coTabOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coTabOrientation, "coTabOrientation")
		Me.coTabOrientation.Name = "coTabOrientation"
		'
		'label5
		'
		Me.label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label5, "label5")
		Me.label5.Name = "label5"
		'
		'coTabLayoutStyle
		'
		Me.coTabLayoutStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coTabLayoutStyle, "coTabLayoutStyle")
		Me.coTabLayoutStyle.Name = "coTabLayoutStyle"
		'
		'label3
		'
		Me.label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label3, "label3")
		Me.label3.Name = "label3"
		'
		'coStyle
		'
		Me.coStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coStyle, "coStyle")
		Me.coStyle.Name = "coStyle"
		'
		'label2
		'
		Me.label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label2, "label2")
		Me.label2.Name = "label2"
		'
		'chAllowTabMoving
		'
		resources.ApplyResources(Me.chAllowTabMoving, "chAllowTabMoving")
		Me.chAllowTabMoving.Name = "chAllowTabMoving"
		'
		'ultraTabPageControl33
		'
		Me.ultraTabPageControl33.Controls.Add(Me.liEvents)
		Me.ultraTabPageControl33.Controls.Add(Me.cmdClearEventLog)
		Me.ultraTabPageControl33.Controls.Add(Me.lvEventLog)
		Me.ultraTabPageControl33.Controls.Add(Me.label8)
		resources.ApplyResources(Me.ultraTabPageControl33, "ultraTabPageControl33")
		Me.ultraTabPageControl33.Name = "ultraTabPageControl33"
		'
		'liEvents
		'
		resources.ApplyResources(Me.liEvents, "liEvents")
		Me.liEvents.Name = "liEvents"
		'
		'cmdClearEventLog
		'
		resources.ApplyResources(Me.cmdClearEventLog, "cmdClearEventLog")
		Me.cmdClearEventLog.Name = "cmdClearEventLog"
		'
		'lvEventLog
		'
		resources.ApplyResources(Me.lvEventLog, "lvEventLog")
		Me.lvEventLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader5, Me.columnHeader6, Me.columnHeader7, Me.columnHeader8})
		Me.lvEventLog.GridLines = True
		Me.lvEventLog.Name = "lvEventLog"
		Me.lvEventLog.UseCompatibleStateImageBehavior = False
		Me.lvEventLog.View = System.Windows.Forms.View.Details
		'
		'columnHeader5
		'
		resources.ApplyResources(Me.columnHeader5, "columnHeader5")
		'
		'columnHeader6
		'
		resources.ApplyResources(Me.columnHeader6, "columnHeader6")
		'
		'columnHeader7
		'
		resources.ApplyResources(Me.columnHeader7, "columnHeader7")
		'
		'columnHeader8
		'
		resources.ApplyResources(Me.columnHeader8, "columnHeader8")
		'
		'label8
		'
		resources.ApplyResources(Me.label8, "label8")
		Me.label8.Name = "label8"
		'
		'ultraTabPageControl34
		'
		Me.ultraTabPageControl34.Controls.Add(Me.lbltabs)
		Me.ultraTabPageControl34.Controls.Add(Me.coTabs)
		Me.ultraTabPageControl34.Controls.Add(Me.pgTab)
		Me.ultraTabPageControl34.Controls.Add(Me.label10)
		resources.ApplyResources(Me.ultraTabPageControl34, "ultraTabPageControl34")
		Me.ultraTabPageControl34.Name = "ultraTabPageControl34"
		'
		'lbltabs
		'
		resources.ApplyResources(Me.lbltabs, "lbltabs")
		Me.lbltabs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.lbltabs.Name = "lbltabs"
		'
		'coTabs
		'
		resources.ApplyResources(Me.coTabs, "coTabs")
		Me.coTabs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.coTabs.Name = "coTabs"
		'
		'pgTab
		'
		resources.ApplyResources(Me.pgTab, "pgTab")
		Me.pgTab.CommandsBackColor = System.Drawing.Color.WhiteSmoke
		Me.pgTab.LineColor = System.Drawing.SystemColors.ScrollBar
		Me.pgTab.Name = "pgTab"
		Me.pgTab.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
		Me.pgTab.ToolbarVisible = False
		'
		'label10
		'
		resources.ApplyResources(Me.label10, "label10")
		Me.label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.label10.Name = "label10"
		'
		'ultraTabPageControl35
		'
		Me.ultraTabPageControl35.Controls.Add(Me.grpTabPadding)
		Me.ultraTabPageControl35.Controls.Add(Me.grpInterRowSpacing)
		Me.ultraTabPageControl35.Controls.Add(Me.grpInterTabSpacing)
		Me.ultraTabPageControl35.Controls.Add(Me.chHotTrack)
		Me.ultraTabPageControl35.Controls.Add(Me.label9)
		Me.ultraTabPageControl35.Controls.Add(Me.coAppearances)
		Me.ultraTabPageControl35.Controls.Add(Me.pgAppearance)
		Me.ultraTabPageControl35.Controls.Add(Me.label11)
		Me.ultraTabPageControl35.Controls.Add(Me.chSupportsThemes)
		Me.ultraTabPageControl35.Controls.Add(Me.grpTabPageMargins)
		resources.ApplyResources(Me.ultraTabPageControl35, "ultraTabPageControl35")
		Me.ultraTabPageControl35.Name = "ultraTabPageControl35"
		'
		'grpTabPadding
		'
		Me.grpTabPadding.Controls.Add(Me.udTabPaddingHeight)
		Me.grpTabPadding.Controls.Add(Me.label14)
		Me.grpTabPadding.Controls.Add(Me.udTabPaddingWidth)
		Me.grpTabPadding.Controls.Add(Me.label15)
		resources.ApplyResources(Me.grpTabPadding, "grpTabPadding")
		Me.grpTabPadding.Name = "grpTabPadding"
		Me.grpTabPadding.TabStop = False
		'
		'udTabPaddingHeight
		'
		resources.ApplyResources(Me.udTabPaddingHeight, "udTabPaddingHeight")
		Me.udTabPaddingHeight.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
		Me.udTabPaddingHeight.Name = "udTabPaddingHeight"
		'
		'label14
		'
		Me.label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label14, "label14")
		Me.label14.Name = "label14"
		'
		'udTabPaddingWidth
		'
		resources.ApplyResources(Me.udTabPaddingWidth, "udTabPaddingWidth")
		Me.udTabPaddingWidth.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
		Me.udTabPaddingWidth.Name = "udTabPaddingWidth"
		'
		'label15
		'
		Me.label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label15, "label15")
		Me.label15.Name = "label15"
		'
		'grpInterRowSpacing
		'
		Me.grpInterRowSpacing.Controls.Add(Me.lblInterRowSpacing)
		Me.grpInterRowSpacing.Controls.Add(Me.tbInterRowSpacing)
		Me.grpInterRowSpacing.Controls.Add(Me.chInterRowSpacingDefault)
		resources.ApplyResources(Me.grpInterRowSpacing, "grpInterRowSpacing")
		Me.grpInterRowSpacing.Name = "grpInterRowSpacing"
		Me.grpInterRowSpacing.TabStop = False
		'
		'lblInterRowSpacing
		'
		resources.ApplyResources(Me.lblInterRowSpacing, "lblInterRowSpacing")
		Me.lblInterRowSpacing.Name = "lblInterRowSpacing"
		'
		'tbInterRowSpacing
		'
		resources.ApplyResources(Me.tbInterRowSpacing, "tbInterRowSpacing")
		Me.tbInterRowSpacing.LargeChange = 3
		Me.tbInterRowSpacing.Maximum = 30
		Me.tbInterRowSpacing.Minimum = -10
		Me.tbInterRowSpacing.Name = "tbInterRowSpacing"
		'
		'chInterRowSpacingDefault
		'
		resources.ApplyResources(Me.chInterRowSpacingDefault, "chInterRowSpacingDefault")
		Me.chInterRowSpacingDefault.Name = "chInterRowSpacingDefault"
		'
		'grpInterTabSpacing
		'
		Me.grpInterTabSpacing.Controls.Add(Me.lblInterTabSpacing)
		Me.grpInterTabSpacing.Controls.Add(Me.tbInterTabSpacing)
		Me.grpInterTabSpacing.Controls.Add(Me.chInterTabSpacingDefault)
		resources.ApplyResources(Me.grpInterTabSpacing, "grpInterTabSpacing")
		Me.grpInterTabSpacing.Name = "grpInterTabSpacing"
		Me.grpInterTabSpacing.TabStop = False
		'
		'lblInterTabSpacing
		'
		resources.ApplyResources(Me.lblInterTabSpacing, "lblInterTabSpacing")
		Me.lblInterTabSpacing.Name = "lblInterTabSpacing"
		'
		'tbInterTabSpacing
		'
		resources.ApplyResources(Me.tbInterTabSpacing, "tbInterTabSpacing")
		Me.tbInterTabSpacing.LargeChange = 3
		Me.tbInterTabSpacing.Maximum = 30
		Me.tbInterTabSpacing.Minimum = -10
		Me.tbInterTabSpacing.Name = "tbInterTabSpacing"
		'
		'chInterTabSpacingDefault
		'
		resources.ApplyResources(Me.chInterTabSpacingDefault, "chInterTabSpacingDefault")
		Me.chInterTabSpacingDefault.Name = "chInterTabSpacingDefault"
		'
		'chHotTrack
		'
		resources.ApplyResources(Me.chHotTrack, "chHotTrack")
		Me.chHotTrack.Name = "chHotTrack"
		'
		'label9
		'
		Me.label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label9, "label9")
		Me.label9.Name = "label9"
		'
		'coAppearances
		'
		Me.coAppearances.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coAppearances, "coAppearances")
		Me.coAppearances.Name = "coAppearances"
		'
		'pgAppearance
		'
		resources.ApplyResources(Me.pgAppearance, "pgAppearance")
		Me.pgAppearance.CommandsBackColor = System.Drawing.Color.WhiteSmoke
		Me.pgAppearance.LineColor = System.Drawing.SystemColors.ScrollBar
		Me.pgAppearance.Name = "pgAppearance"
		Me.pgAppearance.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
		Me.pgAppearance.ToolbarVisible = False
		'
		'label11
		'
		Me.label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label11, "label11")
		Me.label11.Name = "label11"
		'
		'chSupportsThemes
		'
		resources.ApplyResources(Me.chSupportsThemes, "chSupportsThemes")
		Me.chSupportsThemes.Name = "chSupportsThemes"
		'
		'grpTabPageMargins
		'
		Me.grpTabPageMargins.Controls.Add(Me.tbLeftMargin)
		Me.grpTabPageMargins.Controls.Add(Me.cmdResetMarginsToDefaults)
		Me.grpTabPageMargins.Controls.Add(Me.lblMarginSizerInner)
		Me.grpTabPageMargins.Controls.Add(Me.lblTopMargin)
		Me.grpTabPageMargins.Controls.Add(Me.lblBottomMargin)
		Me.grpTabPageMargins.Controls.Add(Me.lblLeftMargin)
		Me.grpTabPageMargins.Controls.Add(Me.lblRightMargin)
		Me.grpTabPageMargins.Controls.Add(Me.tbBottomMargin)
		Me.grpTabPageMargins.Controls.Add(Me.tbRightMargin)
		Me.grpTabPageMargins.Controls.Add(Me.tbTopMargin)
		Me.grpTabPageMargins.FlatStyle = System.Windows.Forms.FlatStyle.System
		resources.ApplyResources(Me.grpTabPageMargins, "grpTabPageMargins")
		Me.grpTabPageMargins.Name = "grpTabPageMargins"
		Me.grpTabPageMargins.TabStop = False
		'
		'tbLeftMargin
		'
		resources.ApplyResources(Me.tbLeftMargin, "tbLeftMargin")
		Me.tbLeftMargin.Maximum = 20
		Me.tbLeftMargin.Minimum = -1
		Me.tbLeftMargin.Name = "tbLeftMargin"
		Me.tbLeftMargin.TickStyle = System.Windows.Forms.TickStyle.None
		Me.tbLeftMargin.Value = -1
		'
		'cmdResetMarginsToDefaults
		'
		resources.ApplyResources(Me.cmdResetMarginsToDefaults, "cmdResetMarginsToDefaults")
		Me.cmdResetMarginsToDefaults.Name = "cmdResetMarginsToDefaults"
		'
		'lblMarginSizerInner
		'
		Me.lblMarginSizerInner.BackColor = System.Drawing.SystemColors.ControlDark
		Me.lblMarginSizerInner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		resources.ApplyResources(Me.lblMarginSizerInner, "lblMarginSizerInner")
		Me.lblMarginSizerInner.Name = "lblMarginSizerInner"
		'
		'lblTopMargin
		'
		Me.lblTopMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblTopMargin, "lblTopMargin")
		Me.lblTopMargin.Name = "lblTopMargin"
		'
		'lblBottomMargin
		'
		Me.lblBottomMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblBottomMargin, "lblBottomMargin")
		Me.lblBottomMargin.Name = "lblBottomMargin"
		'
		'lblLeftMargin
		'
		Me.lblLeftMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblLeftMargin, "lblLeftMargin")
		Me.lblLeftMargin.Name = "lblLeftMargin"
		'
		'lblRightMargin
		'
		Me.lblRightMargin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblRightMargin, "lblRightMargin")
		Me.lblRightMargin.Name = "lblRightMargin"
		'
		'tbBottomMargin
		'
		resources.ApplyResources(Me.tbBottomMargin, "tbBottomMargin")
		Me.tbBottomMargin.Maximum = 20
		Me.tbBottomMargin.Minimum = -1
		Me.tbBottomMargin.Name = "tbBottomMargin"
		Me.tbBottomMargin.TickStyle = System.Windows.Forms.TickStyle.None
		Me.tbBottomMargin.Value = -1
		'
		'tbRightMargin
		'
		resources.ApplyResources(Me.tbRightMargin, "tbRightMargin")
		Me.tbRightMargin.Maximum = 20
		Me.tbRightMargin.Minimum = -1
		Me.tbRightMargin.Name = "tbRightMargin"
		Me.tbRightMargin.TickStyle = System.Windows.Forms.TickStyle.None
		Me.tbRightMargin.Value = -1
		'
		'tbTopMargin
		'
		resources.ApplyResources(Me.tbTopMargin, "tbTopMargin")
		Me.tbTopMargin.Maximum = 20
		Me.tbTopMargin.Minimum = -1
		Me.tbTopMargin.Name = "tbTopMargin"
		Me.tbTopMargin.TickStyle = System.Windows.Forms.TickStyle.None
		Me.tbTopMargin.Value = -1
		'
		'ultraTabPageControl36
		'
		Me.ultraTabPageControl36.Controls.Add(Me.coShowPartialTabs)
		Me.ultraTabPageControl36.Controls.Add(Me.label22)
		Me.ultraTabPageControl36.Controls.Add(Me.coShowTabListButton)
		Me.ultraTabPageControl36.Controls.Add(Me.label21)
		Me.ultraTabPageControl36.Controls.Add(Me.chScrollButtonsThemed)
		Me.ultraTabPageControl36.Controls.Add(Me.grpScrollButtonTypes)
		Me.ultraTabPageControl36.Controls.Add(Me.coScrollButtonStyle)
		Me.ultraTabPageControl36.Controls.Add(Me.lblScrollButtonStyle)
		Me.ultraTabPageControl36.Controls.Add(Me.coScrollArrowStyle)
		Me.ultraTabPageControl36.Controls.Add(Me.lblScrollArrowStyle)
		Me.ultraTabPageControl36.Controls.Add(Me.coScrollButtons)
		Me.ultraTabPageControl36.Controls.Add(Me.label12)
		resources.ApplyResources(Me.ultraTabPageControl36, "ultraTabPageControl36")
		Me.ultraTabPageControl36.Name = "ultraTabPageControl36"
		'
		'coShowPartialTabs
		'
		Me.coShowPartialTabs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coShowPartialTabs, "coShowPartialTabs")
		Me.coShowPartialTabs.Name = "coShowPartialTabs"
		'
		'label22
		'
		Me.label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label22, "label22")
		Me.label22.Name = "label22"
		'
		'coShowTabListButton
		'
		Me.coShowTabListButton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coShowTabListButton, "coShowTabListButton")
		Me.coShowTabListButton.Name = "coShowTabListButton"
		Me.coShowTabListButton.Tag = ""
		'
		'label21
		'
		Me.label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label21, "label21")
		Me.label21.Name = "label21"
		'
		'chScrollButtonsThemed
		'
		resources.ApplyResources(Me.chScrollButtonsThemed, "chScrollButtonsThemed")
		Me.chScrollButtonsThemed.Name = "chScrollButtonsThemed"
		'
		'grpScrollButtonTypes
		'
		Me.grpScrollButtonTypes.Controls.Add(Me.optScrollButtonsSpecific)
		Me.grpScrollButtonTypes.Controls.Add(Me.optScrollButtonsDefault)
		Me.grpScrollButtonTypes.Controls.Add(Me.grpScrollButtonsSpecific)
		resources.ApplyResources(Me.grpScrollButtonTypes, "grpScrollButtonTypes")
		Me.grpScrollButtonTypes.Name = "grpScrollButtonTypes"
		Me.grpScrollButtonTypes.TabStop = False
		'
		'optScrollButtonsSpecific
		'
		resources.ApplyResources(Me.optScrollButtonsSpecific, "optScrollButtonsSpecific")
		Me.optScrollButtonsSpecific.Name = "optScrollButtonsSpecific"
		'
		'optScrollButtonsDefault
		'
		resources.ApplyResources(Me.optScrollButtonsDefault, "optScrollButtonsDefault")
		Me.optScrollButtonsDefault.Name = "optScrollButtonsDefault"
		'
		'grpScrollButtonsSpecific
		'
		Me.grpScrollButtonsSpecific.Controls.Add(Me.grpScrollTrackExtent)
		Me.grpScrollButtonsSpecific.Controls.Add(Me.chThumb)
		Me.grpScrollButtonsSpecific.Controls.Add(Me.chFirstLast)
		Me.grpScrollButtonsSpecific.Controls.Add(Me.chNextPagePreviousPage)
		Me.grpScrollButtonsSpecific.Controls.Add(Me.chNextPrevious)
		resources.ApplyResources(Me.grpScrollButtonsSpecific, "grpScrollButtonsSpecific")
		Me.grpScrollButtonsSpecific.Name = "grpScrollButtonsSpecific"
		Me.grpScrollButtonsSpecific.TabStop = False
		'
		'grpScrollTrackExtent
		'
		Me.grpScrollTrackExtent.Controls.Add(Me.lblScrollTrackExtent)
		Me.grpScrollTrackExtent.Controls.Add(Me.tbScrollTrackExtent)
		Me.grpScrollTrackExtent.Controls.Add(Me.chScrollTrackExtentDefault)
		resources.ApplyResources(Me.grpScrollTrackExtent, "grpScrollTrackExtent")
		Me.grpScrollTrackExtent.Name = "grpScrollTrackExtent"
		Me.grpScrollTrackExtent.TabStop = False
		'
		'lblScrollTrackExtent
		'
		resources.ApplyResources(Me.lblScrollTrackExtent, "lblScrollTrackExtent")
		Me.lblScrollTrackExtent.Name = "lblScrollTrackExtent"
		'
		'tbScrollTrackExtent
		'
		resources.ApplyResources(Me.tbScrollTrackExtent, "tbScrollTrackExtent")
		Me.tbScrollTrackExtent.LargeChange = 3
		Me.tbScrollTrackExtent.Maximum = 200
		Me.tbScrollTrackExtent.Minimum = 10
		Me.tbScrollTrackExtent.Name = "tbScrollTrackExtent"
		Me.tbScrollTrackExtent.TickStyle = System.Windows.Forms.TickStyle.None
		Me.tbScrollTrackExtent.Value = 10
		'
		'chScrollTrackExtentDefault
		'
		resources.ApplyResources(Me.chScrollTrackExtentDefault, "chScrollTrackExtentDefault")
		Me.chScrollTrackExtentDefault.Name = "chScrollTrackExtentDefault"
		'
		'chThumb
		'
		resources.ApplyResources(Me.chThumb, "chThumb")
		Me.chThumb.Name = "chThumb"
		'
		'chFirstLast
		'
		resources.ApplyResources(Me.chFirstLast, "chFirstLast")
		Me.chFirstLast.Name = "chFirstLast"
		'
		'chNextPagePreviousPage
		'
		resources.ApplyResources(Me.chNextPagePreviousPage, "chNextPagePreviousPage")
		Me.chNextPagePreviousPage.Name = "chNextPagePreviousPage"
		'
		'chNextPrevious
		'
		resources.ApplyResources(Me.chNextPrevious, "chNextPrevious")
		Me.chNextPrevious.Name = "chNextPrevious"
		'
		'coScrollButtonStyle
		'
		Me.coScrollButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coScrollButtonStyle, "coScrollButtonStyle")
		Me.coScrollButtonStyle.Name = "coScrollButtonStyle"
		'
		'lblScrollButtonStyle
		'
		Me.lblScrollButtonStyle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblScrollButtonStyle, "lblScrollButtonStyle")
		Me.lblScrollButtonStyle.Name = "lblScrollButtonStyle"
		'
		'coScrollArrowStyle
		'
		Me.coScrollArrowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coScrollArrowStyle, "coScrollArrowStyle")
		Me.coScrollArrowStyle.Name = "coScrollArrowStyle"
		'
		'lblScrollArrowStyle
		'
		Me.lblScrollArrowStyle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.lblScrollArrowStyle, "lblScrollArrowStyle")
		Me.lblScrollArrowStyle.Name = "lblScrollArrowStyle"
		'
		'coScrollButtons
		'
		Me.coScrollButtons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		resources.ApplyResources(Me.coScrollButtons, "coScrollButtons")
		Me.coScrollButtons.Name = "coScrollButtons"
		'
		'label12
		'
		Me.label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		resources.ApplyResources(Me.label12, "label12")
		Me.label12.Name = "label12"
		'
		'UltraTabPageControl37
		'
		Me.UltraTabPageControl37.Controls.Add(Me.grpTabCloseButton)
		Me.UltraTabPageControl37.Controls.Add(Me.cboCloseButtonLocation)
		Me.UltraTabPageControl37.Controls.Add(Me.lblCloseButtonLocation)
		Me.UltraTabPageControl37.Controls.Add(Me.chkAllowTabClosing)
		resources.ApplyResources(Me.UltraTabPageControl37, "UltraTabPageControl37")
		Me.UltraTabPageControl37.Name = "UltraTabPageControl37"
		'
		'grpTabCloseButton
		'
		Me.grpTabCloseButton.Controls.Add(Me.cboTabCloseButtonVisibility)
		Me.grpTabCloseButton.Controls.Add(Me.lblTabCloseButtonVisibility)
		Me.grpTabCloseButton.Controls.Add(Me.cboTabCloseButtonAlignment)
		Me.grpTabCloseButton.Controls.Add(Me.lblTabCloseButtonAlignment)
		resources.ApplyResources(Me.grpTabCloseButton, "grpTabCloseButton")
		Me.grpTabCloseButton.Name = "grpTabCloseButton"
		Me.grpTabCloseButton.TabStop = False
		'
		'cboTabCloseButtonVisibility
		'
		Me.cboTabCloseButtonVisibility.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTabCloseButtonVisibility.FormattingEnabled = True
		resources.ApplyResources(Me.cboTabCloseButtonVisibility, "cboTabCloseButtonVisibility")
		Me.cboTabCloseButtonVisibility.Name = "cboTabCloseButtonVisibility"
		'
		'lblTabCloseButtonVisibility
		'
		resources.ApplyResources(Me.lblTabCloseButtonVisibility, "lblTabCloseButtonVisibility")
		Me.lblTabCloseButtonVisibility.Name = "lblTabCloseButtonVisibility"
		'
		'cboTabCloseButtonAlignment
		'
		Me.cboTabCloseButtonAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTabCloseButtonAlignment.FormattingEnabled = True
		resources.ApplyResources(Me.cboTabCloseButtonAlignment, "cboTabCloseButtonAlignment")
		Me.cboTabCloseButtonAlignment.Name = "cboTabCloseButtonAlignment"
		'
		'lblTabCloseButtonAlignment
		'
		resources.ApplyResources(Me.lblTabCloseButtonAlignment, "lblTabCloseButtonAlignment")
		Me.lblTabCloseButtonAlignment.Name = "lblTabCloseButtonAlignment"
		'
		'cboCloseButtonLocation
		'
		Me.cboCloseButtonLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCloseButtonLocation.FormattingEnabled = True
		resources.ApplyResources(Me.cboCloseButtonLocation, "cboCloseButtonLocation")
		Me.cboCloseButtonLocation.Name = "cboCloseButtonLocation"
		'
		'lblCloseButtonLocation
		'
		resources.ApplyResources(Me.lblCloseButtonLocation, "lblCloseButtonLocation")
		Me.lblCloseButtonLocation.Name = "lblCloseButtonLocation"
		'
		'chkAllowTabClosing
		'
		resources.ApplyResources(Me.chkAllowTabClosing, "chkAllowTabClosing")
		Me.chkAllowTabClosing.Name = "chkAllowTabClosing"
		Me.chkAllowTabClosing.UseVisualStyleBackColor = True
		'
		'ultraTabPageControl2
		'
		Me.ultraTabPageControl2.Controls.Add(Me.groupBox1)
		Me.ultraTabPageControl2.Controls.Add(Me.lblSelectedTab)
		resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
		Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
		'
		'groupBox1
		'
		Me.groupBox1.BackColor = System.Drawing.Color.Transparent
		Me.groupBox1.Controls.Add(Me.button1)
		Me.groupBox1.Controls.Add(Me.textBox1)
		resources.ApplyResources(Me.groupBox1, "groupBox1")
		Me.groupBox1.Name = "groupBox1"
		Me.groupBox1.TabStop = False
		'
		'button1
		'
		resources.ApplyResources(Me.button1, "button1")
		Me.button1.Name = "button1"
		'
		'textBox1
		'
		resources.ApplyResources(Me.textBox1, "textBox1")
		Me.textBox1.Name = "textBox1"
		'
		'lblSelectedTab
		'
		Me.lblSelectedTab.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.lblSelectedTab, "lblSelectedTab")
		Me.lblSelectedTab.Name = "lblSelectedTab"
		'
		'ultraTabPageControl3
		'
		resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
		Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
		'
		'ultraTabPageControl4
		'
		resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
		Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
		'
		'ultraTabPageControl5
		'
		resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
		Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
		'
		'ultraTabPageControl6
		'
		resources.ApplyResources(Me.ultraTabPageControl6, "ultraTabPageControl6")
		Me.ultraTabPageControl6.Name = "ultraTabPageControl6"
		'
		'ultraTabPageControl7
		'
		resources.ApplyResources(Me.ultraTabPageControl7, "ultraTabPageControl7")
		Me.ultraTabPageControl7.Name = "ultraTabPageControl7"
		'
		'ultraTabPageControl8
		'
		resources.ApplyResources(Me.ultraTabPageControl8, "ultraTabPageControl8")
		Me.ultraTabPageControl8.Name = "ultraTabPageControl8"
		'
		'ultraTabPageControl9
		'
		resources.ApplyResources(Me.ultraTabPageControl9, "ultraTabPageControl9")
		Me.ultraTabPageControl9.Name = "ultraTabPageControl9"
		'
		'ultraTabPageControl10
		'
		resources.ApplyResources(Me.ultraTabPageControl10, "ultraTabPageControl10")
		Me.ultraTabPageControl10.Name = "ultraTabPageControl10"
		'
		'ultraTabPageControl11
		'
		resources.ApplyResources(Me.ultraTabPageControl11, "ultraTabPageControl11")
		Me.ultraTabPageControl11.Name = "ultraTabPageControl11"
		'
		'ultraTabPageControl12
		'
		resources.ApplyResources(Me.ultraTabPageControl12, "ultraTabPageControl12")
		Me.ultraTabPageControl12.Name = "ultraTabPageControl12"
		'
		'ultraTabPageControl13
		'
		resources.ApplyResources(Me.ultraTabPageControl13, "ultraTabPageControl13")
		Me.ultraTabPageControl13.Name = "ultraTabPageControl13"
		'
		'ultraTabPageControl14
		'
		resources.ApplyResources(Me.ultraTabPageControl14, "ultraTabPageControl14")
		Me.ultraTabPageControl14.Name = "ultraTabPageControl14"
		'
		'ultraTabPageControl15
		'
		resources.ApplyResources(Me.ultraTabPageControl15, "ultraTabPageControl15")
		Me.ultraTabPageControl15.Name = "ultraTabPageControl15"
		'
		'ultraTabPageControl16
		'
		resources.ApplyResources(Me.ultraTabPageControl16, "ultraTabPageControl16")
		Me.ultraTabPageControl16.Name = "ultraTabPageControl16"
		'
		'ultraTabPageControl17
		'
		resources.ApplyResources(Me.ultraTabPageControl17, "ultraTabPageControl17")
		Me.ultraTabPageControl17.Name = "ultraTabPageControl17"
		'
		'ultraTabPageControl18
		'
		resources.ApplyResources(Me.ultraTabPageControl18, "ultraTabPageControl18")
		Me.ultraTabPageControl18.Name = "ultraTabPageControl18"
		'
		'ultraTabPageControl19
		'
		resources.ApplyResources(Me.ultraTabPageControl19, "ultraTabPageControl19")
		Me.ultraTabPageControl19.Name = "ultraTabPageControl19"
		'
		'ultraTabPageControl20
		'
		resources.ApplyResources(Me.ultraTabPageControl20, "ultraTabPageControl20")
		Me.ultraTabPageControl20.Name = "ultraTabPageControl20"
		'
		'ultraTabPageControl21
		'
		resources.ApplyResources(Me.ultraTabPageControl21, "ultraTabPageControl21")
		Me.ultraTabPageControl21.Name = "ultraTabPageControl21"
		'
		'ultraTabPageControl22
		'
		resources.ApplyResources(Me.ultraTabPageControl22, "ultraTabPageControl22")
		Me.ultraTabPageControl22.Name = "ultraTabPageControl22"
		'
		'ultraTabPageControl23
		'
		resources.ApplyResources(Me.ultraTabPageControl23, "ultraTabPageControl23")
		Me.ultraTabPageControl23.Name = "ultraTabPageControl23"
		'
		'ultraTabPageControl24
		'
		resources.ApplyResources(Me.ultraTabPageControl24, "ultraTabPageControl24")
		Me.ultraTabPageControl24.Name = "ultraTabPageControl24"
		'
		'ultraTabPageControl25
		'
		resources.ApplyResources(Me.ultraTabPageControl25, "ultraTabPageControl25")
		Me.ultraTabPageControl25.Name = "ultraTabPageControl25"
		'
		'ultraTabPageControl26
		'
		resources.ApplyResources(Me.ultraTabPageControl26, "ultraTabPageControl26")
		Me.ultraTabPageControl26.Name = "ultraTabPageControl26"
		'
		'ultraTabPageControl27
		'
		resources.ApplyResources(Me.ultraTabPageControl27, "ultraTabPageControl27")
		Me.ultraTabPageControl27.Name = "ultraTabPageControl27"
		'
		'ultraTabPageControl28
		'
		resources.ApplyResources(Me.ultraTabPageControl28, "ultraTabPageControl28")
		Me.ultraTabPageControl28.Name = "ultraTabPageControl28"
		'
		'ultraTabPageControl29
		'
		resources.ApplyResources(Me.ultraTabPageControl29, "ultraTabPageControl29")
		Me.ultraTabPageControl29.Name = "ultraTabPageControl29"
		'
		'ultraTabPageControl30
		'
		resources.ApplyResources(Me.ultraTabPageControl30, "ultraTabPageControl30")
		Me.ultraTabPageControl30.Name = "ultraTabPageControl30"
		'
		'ultraTabPageControl31
		'
		resources.ApplyResources(Me.ultraTabPageControl31, "ultraTabPageControl31")
		Me.ultraTabPageControl31.Name = "ultraTabPageControl31"
		'
		'ultraTabPageControl32
		'
		resources.ApplyResources(Me.ultraTabPageControl32, "ultraTabPageControl32")
		Me.ultraTabPageControl32.Name = "ultraTabPageControl32"
		'
		'wizard
		'
		Me.wizard.Controls.Add(Me.ultraTabSharedControlsPage2)
		Me.wizard.Controls.Add(Me.ultraTabPageControl1)
		Me.wizard.Controls.Add(Me.ultraTabPageControl33)
		Me.wizard.Controls.Add(Me.ultraTabPageControl34)
		Me.wizard.Controls.Add(Me.ultraTabPageControl35)
		Me.wizard.Controls.Add(Me.ultraTabPageControl36)
		Me.wizard.Controls.Add(Me.UltraTabPageControl37)
		resources.ApplyResources(Me.wizard, "wizard")
		Me.wizard.Name = "wizard"
		Me.wizard.SharedControlsPage = Me.ultraTabSharedControlsPage2
		Me.wizard.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
		Me.wizard.TabPageMargins.Bottom = 2
		Me.wizard.TabPageMargins.Left = 2
		Me.wizard.TabPageMargins.Right = 2
		Me.wizard.TabPageMargins.Top = 2
		UltraTab1.Key = "Styles"
		UltraTab1.TabPage = Me.ultraTabPageControl1
		resources.ApplyResources(UltraTab1, "UltraTab1")
		UltraTab1.ForceApplyResources = ""
		UltraTab2.Key = "Events"
		UltraTab2.TabPage = Me.ultraTabPageControl33
		resources.ApplyResources(UltraTab2, "UltraTab2")
		UltraTab2.ForceApplyResources = ""
		UltraTab3.Key = "Tab"
		UltraTab3.TabPage = Me.ultraTabPageControl34
		resources.ApplyResources(UltraTab3, "UltraTab3")
		UltraTab3.ForceApplyResources = ""
		UltraTab4.Key = "Appearance"
		UltraTab4.TabPage = Me.ultraTabPageControl35
		resources.ApplyResources(UltraTab4, "UltraTab4")
		UltraTab4.ForceApplyResources = ""
		UltraTab5.Key = "ScrollButtons"
		UltraTab5.TabPage = Me.ultraTabPageControl36
		resources.ApplyResources(UltraTab5, "UltraTab5")
		UltraTab5.ForceApplyResources = ""
		UltraTab37.Key = "CloseButtons"
		UltraTab37.TabPage = Me.UltraTabPageControl37
		resources.ApplyResources(UltraTab37, "UltraTab37")
		UltraTab37.ForceApplyResources = ""
		Me.wizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab37})
		'
		'ultraTabSharedControlsPage2
		'
		resources.ApplyResources(Me.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2")
		Me.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2"
		'
		'panel1
		'
		Me.panel1.BackColor = System.Drawing.SystemColors.ControlDark
		Me.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.panel1.Controls.Add(Me.optCloseButtons)
		Me.panel1.Controls.Add(Me.optScrollButtons)
		Me.panel1.Controls.Add(Me.optAppearance)
		Me.panel1.Controls.Add(Me.optTabs)
		Me.panel1.Controls.Add(Me.optEvents)
		Me.panel1.Controls.Add(Me.optStyle)
		resources.ApplyResources(Me.panel1, "panel1")
		Me.panel1.Name = "panel1"
		'
		'optCloseButtons
		'
		resources.ApplyResources(Me.optCloseButtons, "optCloseButtons")
		Me.optCloseButtons.BackColor = System.Drawing.SystemColors.Control
		Me.optCloseButtons.Name = "optCloseButtons"
		Me.optCloseButtons.UseVisualStyleBackColor = False
		'
		'optScrollButtons
		'
		resources.ApplyResources(Me.optScrollButtons, "optScrollButtons")
		Me.optScrollButtons.BackColor = System.Drawing.SystemColors.Control
		Me.optScrollButtons.Name = "optScrollButtons"
		Me.optScrollButtons.UseVisualStyleBackColor = False
		'
		'optAppearance
		'
		resources.ApplyResources(Me.optAppearance, "optAppearance")
		Me.optAppearance.BackColor = System.Drawing.SystemColors.Control
		Me.optAppearance.Name = "optAppearance"
		Me.optAppearance.UseVisualStyleBackColor = False
		'
		'optTabs
		'
		resources.ApplyResources(Me.optTabs, "optTabs")
		Me.optTabs.BackColor = System.Drawing.SystemColors.Control
		Me.optTabs.Name = "optTabs"
		Me.optTabs.UseVisualStyleBackColor = False
		'
		'optEvents
		'
		resources.ApplyResources(Me.optEvents, "optEvents")
		Me.optEvents.BackColor = System.Drawing.SystemColors.Control
		Me.optEvents.Name = "optEvents"
		Me.optEvents.UseVisualStyleBackColor = False
		'
		'optStyle
		'
		resources.ApplyResources(Me.optStyle, "optStyle")
		Me.optStyle.BackColor = System.Drawing.SystemColors.Control
		Me.optStyle.Checked = True
		Me.optStyle.Name = "optStyle"
		Me.optStyle.TabStop = True
		Me.optStyle.UseVisualStyleBackColor = False
		'
		'panel2
		'
		Me.panel2.BackColor = System.Drawing.Color.White
		Me.panel2.Controls.Add(Me.pictureBox3)
		Me.panel2.Controls.Add(Me.label1)
		resources.ApplyResources(Me.panel2, "panel2")
		Me.panel2.Name = "panel2"
		'
		'pictureBox3
		'
		resources.ApplyResources(Me.pictureBox3, "pictureBox3")
		Me.pictureBox3.Name = "pictureBox3"
		Me.pictureBox3.TabStop = False
		'
		'label1
		'
		resources.ApplyResources(Me.label1, "label1")
		Me.label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.label1.Name = "label1"
		'
		'ultraTabControl1
		'
		Me.ultraTabControl1.AllowTabMoving = True
		Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl5)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl6)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl8)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl9)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl10)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl11)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl12)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl13)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl14)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl15)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl16)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl17)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl18)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl19)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl20)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl21)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl22)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl23)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl24)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl25)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl26)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl27)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl28)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl29)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl30)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl31)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl32)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl7)
		resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
		Me.ultraTabControl1.Name = "ultraTabControl1"
		Me.ultraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.groupBox1, Me.lblSelectedTab})
		Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
		Me.ultraTabControl1.TabPageMargins.Bottom = 5
		Me.ultraTabControl1.TabPageMargins.Left = 5
		Me.ultraTabControl1.TabPageMargins.Right = 5
		Me.ultraTabControl1.TabPageMargins.Top = 5
		UltraTab6.TabPage = Me.ultraTabPageControl2
		resources.ApplyResources(UltraTab6, "UltraTab6")
		UltraTab6.ForceApplyResources = ""
		UltraTab7.TabPage = Me.ultraTabPageControl3
		resources.ApplyResources(UltraTab7, "UltraTab7")
		UltraTab7.ForceApplyResources = ""
		UltraTab8.TabPage = Me.ultraTabPageControl4
		resources.ApplyResources(UltraTab8, "UltraTab8")
		UltraTab8.ForceApplyResources = ""
		UltraTab9.TabPage = Me.ultraTabPageControl5
		resources.ApplyResources(UltraTab9, "UltraTab9")
		UltraTab9.ForceApplyResources = ""
		UltraTab10.TabPage = Me.ultraTabPageControl6
		resources.ApplyResources(UltraTab10, "UltraTab10")
		UltraTab10.ForceApplyResources = ""
		UltraTab11.TabPage = Me.ultraTabPageControl7
		resources.ApplyResources(UltraTab11, "UltraTab11")
		UltraTab11.ForceApplyResources = ""
		UltraTab12.TabPage = Me.ultraTabPageControl8
		resources.ApplyResources(UltraTab12, "UltraTab12")
		UltraTab12.ForceApplyResources = ""
		UltraTab13.TabPage = Me.ultraTabPageControl9
		resources.ApplyResources(UltraTab13, "UltraTab13")
		UltraTab13.ForceApplyResources = ""
		UltraTab14.TabPage = Me.ultraTabPageControl10
		resources.ApplyResources(UltraTab14, "UltraTab14")
		UltraTab14.ForceApplyResources = ""
		UltraTab15.TabPage = Me.ultraTabPageControl11
		resources.ApplyResources(UltraTab15, "UltraTab15")
		UltraTab15.ForceApplyResources = ""
		UltraTab16.TabPage = Me.ultraTabPageControl12
		resources.ApplyResources(UltraTab16, "UltraTab16")
		UltraTab16.ForceApplyResources = ""
		UltraTab17.TabPage = Me.ultraTabPageControl13
		resources.ApplyResources(UltraTab17, "UltraTab17")
		UltraTab17.ForceApplyResources = ""
		UltraTab18.TabPage = Me.ultraTabPageControl14
		resources.ApplyResources(UltraTab18, "UltraTab18")
		UltraTab18.ForceApplyResources = ""
		UltraTab19.TabPage = Me.ultraTabPageControl15
		resources.ApplyResources(UltraTab19, "UltraTab19")
		UltraTab19.ForceApplyResources = ""
		UltraTab20.TabPage = Me.ultraTabPageControl16
		resources.ApplyResources(UltraTab20, "UltraTab20")
		UltraTab20.ForceApplyResources = ""
		UltraTab21.TabPage = Me.ultraTabPageControl17
		resources.ApplyResources(UltraTab21, "UltraTab21")
		UltraTab21.ForceApplyResources = ""
		UltraTab22.TabPage = Me.ultraTabPageControl18
		resources.ApplyResources(UltraTab22, "UltraTab22")
		UltraTab22.ForceApplyResources = ""
		UltraTab23.TabPage = Me.ultraTabPageControl19
		resources.ApplyResources(UltraTab23, "UltraTab23")
		UltraTab23.ForceApplyResources = ""
		UltraTab24.TabPage = Me.ultraTabPageControl20
		resources.ApplyResources(UltraTab24, "UltraTab24")
		UltraTab24.ForceApplyResources = ""
		UltraTab25.TabPage = Me.ultraTabPageControl21
		resources.ApplyResources(UltraTab25, "UltraTab25")
		UltraTab25.ForceApplyResources = ""
		UltraTab26.TabPage = Me.ultraTabPageControl22
		resources.ApplyResources(UltraTab26, "UltraTab26")
		UltraTab26.ForceApplyResources = ""
		UltraTab27.TabPage = Me.ultraTabPageControl23
		resources.ApplyResources(UltraTab27, "UltraTab27")
		UltraTab27.ForceApplyResources = ""
		UltraTab28.TabPage = Me.ultraTabPageControl24
		resources.ApplyResources(UltraTab28, "UltraTab28")
		UltraTab28.ForceApplyResources = ""
		UltraTab29.TabPage = Me.ultraTabPageControl25
		resources.ApplyResources(UltraTab29, "UltraTab29")
		UltraTab29.ForceApplyResources = ""
		UltraTab30.TabPage = Me.ultraTabPageControl26
		resources.ApplyResources(UltraTab30, "UltraTab30")
		UltraTab30.ForceApplyResources = ""
		UltraTab31.TabPage = Me.ultraTabPageControl27
		resources.ApplyResources(UltraTab31, "UltraTab31")
		UltraTab31.ForceApplyResources = ""
		UltraTab32.TabPage = Me.ultraTabPageControl28
		resources.ApplyResources(UltraTab32, "UltraTab32")
		UltraTab32.ForceApplyResources = ""
		UltraTab33.TabPage = Me.ultraTabPageControl29
		resources.ApplyResources(UltraTab33, "UltraTab33")
		UltraTab33.ForceApplyResources = ""
		UltraTab34.TabPage = Me.ultraTabPageControl30
		resources.ApplyResources(UltraTab34, "UltraTab34")
		UltraTab34.ForceApplyResources = ""
		UltraTab35.TabPage = Me.ultraTabPageControl31
		resources.ApplyResources(UltraTab35, "UltraTab35")
		UltraTab35.ForceApplyResources = ""
		UltraTab36.TabPage = Me.ultraTabPageControl32
		resources.ApplyResources(UltraTab36, "UltraTab36")
		UltraTab36.ForceApplyResources = ""
		Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12, UltraTab13, UltraTab14, UltraTab15, UltraTab16, UltraTab17, UltraTab18, UltraTab19, UltraTab20, UltraTab21, UltraTab22, UltraTab23, UltraTab24, UltraTab25, UltraTab26, UltraTab27, UltraTab28, UltraTab29, UltraTab30, UltraTab31, UltraTab32, UltraTab33, UltraTab34, UltraTab35, UltraTab36})
		Me.ultraTabControl1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
		'
		'ultraTabSharedControlsPage1
		'
		Me.ultraTabSharedControlsPage1.Controls.Add(Me.groupBox1)
		Me.ultraTabSharedControlsPage1.Controls.Add(Me.lblSelectedTab)
		resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
		Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
		'
		'splitter1
		'
		Me.splitter1.BackColor = System.Drawing.SystemColors.ControlDark
		Me.splitter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		resources.ApplyResources(Me.splitter1, "splitter1")
		Me.splitter1.Name = "splitter1"
		Me.splitter1.TabStop = False
		'
		'Form1
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.wizard)
		Me.Controls.Add(Me.panel1)
		Me.Controls.Add(Me.panel2)
		Me.Controls.Add(Me.splitter1)
		Me.Controls.Add(Me.ultraTabControl1)
		Me.Name = "Form1"
		Me.ultraTabPageControl1.ResumeLayout(False)
		Me.grpTabWidthConstraints.ResumeLayout(False)
		CType(Me.udMaxTabWidth, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.udMinTabWidth, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpTabSize.ResumeLayout(False)
		CType(Me.udTabSizeHeight, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.udTabSizeWidth, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpTabsPerRow.ResumeLayout(False)
		CType(Me.udTabsPerRow, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpMultiRowSettings.ResumeLayout(False)
		CType(Me.udMaxVisibleTabRows, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabPageControl33.ResumeLayout(False)
		Me.ultraTabPageControl34.ResumeLayout(False)
		Me.ultraTabPageControl35.ResumeLayout(False)
		Me.grpTabPadding.ResumeLayout(False)
		CType(Me.udTabPaddingHeight, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.udTabPaddingWidth, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpInterRowSpacing.ResumeLayout(False)
		CType(Me.tbInterRowSpacing, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpInterTabSpacing.ResumeLayout(False)
		CType(Me.tbInterTabSpacing, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpTabPageMargins.ResumeLayout(False)
		CType(Me.tbLeftMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbBottomMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbRightMargin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tbTopMargin, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabPageControl36.ResumeLayout(False)
		Me.grpScrollButtonTypes.ResumeLayout(False)
		Me.grpScrollButtonsSpecific.ResumeLayout(False)
		Me.grpScrollTrackExtent.ResumeLayout(False)
		CType(Me.tbScrollTrackExtent, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl37.ResumeLayout(False)
		Me.UltraTabPageControl37.PerformLayout()
		Me.grpTabCloseButton.ResumeLayout(False)
		Me.grpTabCloseButton.PerformLayout()
		Me.ultraTabPageControl2.ResumeLayout(False)
		Me.groupBox1.ResumeLayout(False)
		Me.groupBox1.PerformLayout()
		CType(Me.wizard, System.ComponentModel.ISupportInitialize).EndInit()
		Me.wizard.ResumeLayout(False)
		Me.panel1.ResumeLayout(False)
		Me.panel2.ResumeLayout(False)
		CType(Me.pictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabControl1.ResumeLayout(False)
		Me.ultraTabSharedControlsPage1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
