Partial Class TabGroupSettingsControl
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents tabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents propGridAppearances As System.Windows.Forms.PropertyGrid
	Friend WithEvents cboAppearances As System.Windows.Forms.ComboBox
	Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents chkLstScrollButtonTypes As System.Windows.Forms.CheckedListBox
	Friend WithEvents chkScrollButtonTypes As System.Windows.Forms.CheckBox
	Friend WithEvents lblScrollTrackExtent As System.Windows.Forms.Label
	Friend WithEvents udScrollTrackExtent As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblScrollArrowStyle As System.Windows.Forms.Label
	Friend WithEvents cboScrollArrowStyle As System.Windows.Forms.ComboBox
	Friend WithEvents cboScrollButtons As System.Windows.Forms.ComboBox
	Friend WithEvents lblScrollButtons As System.Windows.Forms.Label
	Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents lblAutoSelectDelay As System.Windows.Forms.Label
	Friend WithEvents numericUpDown1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents cboTabButtonStyle As System.Windows.Forms.ComboBox
	Friend WithEvents chkShowButtonSeparators As System.Windows.Forms.CheckBox
	Friend WithEvents lblButtonStyle As System.Windows.Forms.Label
	Friend WithEvents cboButtonStyle As System.Windows.Forms.ComboBox
	Friend WithEvents chkAllowDrop As System.Windows.Forms.CheckBox
	Friend WithEvents chkAutoSelect As System.Windows.Forms.CheckBox
	Friend WithEvents lblTabButtonStyle As System.Windows.Forms.Label
	Friend WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents cboTabOrientation As System.Windows.Forms.ComboBox
	Friend WithEvents lblTabOrientation As System.Windows.Forms.Label
	Friend WithEvents chkUseInterTabSpacing As System.Windows.Forms.CheckBox
	Friend WithEvents udInterTabSpacing As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblTabSizing As System.Windows.Forms.Label
	Friend WithEvents cboTabSizing As System.Windows.Forms.ComboBox
	Friend WithEvents lblTabStyle As System.Windows.Forms.Label
	Friend WithEvents cboTabStyle As System.Windows.Forms.ComboBox
	Friend WithEvents lblTabsPerRow As System.Windows.Forms.Label
	Friend WithEvents udTabsPerRow As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblTextOrientation As System.Windows.Forms.Label
	Friend WithEvents cboTextOrientation As System.Windows.Forms.ComboBox
	Friend WithEvents ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents lblMinTabWidth As System.Windows.Forms.Label
	Friend WithEvents udMaxTabWidth As System.Windows.Forms.NumericUpDown
	Friend WithEvents udMinTabWidth As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblMaxTabWidth As System.Windows.Forms.Label
	Friend WithEvents lblTabHeight As System.Windows.Forms.Label
	Friend WithEvents udTabHeight As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblTabPaddingHeight As System.Windows.Forms.Label
	Friend WithEvents udTabPaddingHeight As System.Windows.Forms.NumericUpDown
	Friend WithEvents udTabPaddingWidth As System.Windows.Forms.NumericUpDown
	Friend WithEvents lblTabPaddingWidth As System.Windows.Forms.Label
	Friend WithEvents lblShowPartialTabs As System.Windows.Forms.Label
	Friend WithEvents cboShowPartialTabs As System.Windows.Forms.ComboBox
	Friend WithEvents cboShowTabListButton As System.Windows.Forms.ComboBox
	Private WithEvents lblCloseButtonLocation As System.Windows.Forms.Label
	Private WithEvents cboCloseButtonLocation As System.Windows.Forms.ComboBox
	Friend WithEvents lblShowTabListButton As System.Windows.Forms.Label

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabGroupSettingsControl))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblShowPartialTabs = New System.Windows.Forms.Label()
        Me.cboShowPartialTabs = New System.Windows.Forms.ComboBox()
        Me.cboTabOrientation = New System.Windows.Forms.ComboBox()
        Me.lblTabOrientation = New System.Windows.Forms.Label()
        Me.chkUseInterTabSpacing = New System.Windows.Forms.CheckBox()
        Me.udInterTabSpacing = New System.Windows.Forms.NumericUpDown()
        Me.lblTabSizing = New System.Windows.Forms.Label()
        Me.cboTabSizing = New System.Windows.Forms.ComboBox()
        Me.lblTabStyle = New System.Windows.Forms.Label()
        Me.cboTabStyle = New System.Windows.Forms.ComboBox()
        Me.lblTabsPerRow = New System.Windows.Forms.Label()
        Me.udTabsPerRow = New System.Windows.Forms.NumericUpDown()
        Me.lblTextOrientation = New System.Windows.Forms.Label()
        Me.cboTextOrientation = New System.Windows.Forms.ComboBox()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblMinTabWidth = New System.Windows.Forms.Label()
        Me.udMaxTabWidth = New System.Windows.Forms.NumericUpDown()
        Me.udMinTabWidth = New System.Windows.Forms.NumericUpDown()
        Me.lblMaxTabWidth = New System.Windows.Forms.Label()
        Me.lblTabHeight = New System.Windows.Forms.Label()
        Me.udTabHeight = New System.Windows.Forms.NumericUpDown()
        Me.lblTabPaddingHeight = New System.Windows.Forms.Label()
        Me.udTabPaddingHeight = New System.Windows.Forms.NumericUpDown()
        Me.udTabPaddingWidth = New System.Windows.Forms.NumericUpDown()
        Me.lblTabPaddingWidth = New System.Windows.Forms.Label()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.propGridAppearances = New System.Windows.Forms.PropertyGrid()
        Me.cboAppearances = New System.Windows.Forms.ComboBox()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkLstScrollButtonTypes = New System.Windows.Forms.CheckedListBox()
        Me.chkScrollButtonTypes = New System.Windows.Forms.CheckBox()
        Me.lblScrollTrackExtent = New System.Windows.Forms.Label()
        Me.udScrollTrackExtent = New System.Windows.Forms.NumericUpDown()
        Me.lblScrollArrowStyle = New System.Windows.Forms.Label()
        Me.cboScrollArrowStyle = New System.Windows.Forms.ComboBox()
        Me.cboScrollButtons = New System.Windows.Forms.ComboBox()
        Me.lblScrollButtons = New System.Windows.Forms.Label()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblCloseButtonLocation = New System.Windows.Forms.Label()
        Me.cboCloseButtonLocation = New System.Windows.Forms.ComboBox()
        Me.cboShowTabListButton = New System.Windows.Forms.ComboBox()
        Me.lblShowTabListButton = New System.Windows.Forms.Label()
        Me.lblAutoSelectDelay = New System.Windows.Forms.Label()
        Me.numericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.cboTabButtonStyle = New System.Windows.Forms.ComboBox()
        Me.chkShowButtonSeparators = New System.Windows.Forms.CheckBox()
        Me.lblButtonStyle = New System.Windows.Forms.Label()
        Me.cboButtonStyle = New System.Windows.Forms.ComboBox()
        Me.chkAllowDrop = New System.Windows.Forms.CheckBox()
        Me.chkAutoSelect = New System.Windows.Forms.CheckBox()
        Me.lblTabButtonStyle = New System.Windows.Forms.Label()
        Me.tabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.udInterTabSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTabsPerRow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl5.SuspendLayout()
        CType(Me.udMaxTabWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udMinTabWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTabHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTabPaddingHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udTabPaddingWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl1.SuspendLayout()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.udScrollTrackExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.numericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl4
        '
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Controls.Add(Me.lblShowPartialTabs)
        Me.ultraTabPageControl4.Controls.Add(Me.cboShowPartialTabs)
        Me.ultraTabPageControl4.Controls.Add(Me.cboTabOrientation)
        Me.ultraTabPageControl4.Controls.Add(Me.lblTabOrientation)
        Me.ultraTabPageControl4.Controls.Add(Me.chkUseInterTabSpacing)
        Me.ultraTabPageControl4.Controls.Add(Me.udInterTabSpacing)
        Me.ultraTabPageControl4.Controls.Add(Me.lblTabSizing)
        Me.ultraTabPageControl4.Controls.Add(Me.cboTabSizing)
        Me.ultraTabPageControl4.Controls.Add(Me.lblTabStyle)
        Me.ultraTabPageControl4.Controls.Add(Me.cboTabStyle)
        Me.ultraTabPageControl4.Controls.Add(Me.lblTabsPerRow)
        Me.ultraTabPageControl4.Controls.Add(Me.udTabsPerRow)
        Me.ultraTabPageControl4.Controls.Add(Me.lblTextOrientation)
        Me.ultraTabPageControl4.Controls.Add(Me.cboTextOrientation)
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'lblShowPartialTabs
        '
        resources.ApplyResources(Me.lblShowPartialTabs, "lblShowPartialTabs")
        Me.lblShowPartialTabs.Name = "lblShowPartialTabs"
        '
        'cboShowPartialTabs
        '
        resources.ApplyResources(Me.cboShowPartialTabs, "cboShowPartialTabs")
        Me.cboShowPartialTabs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShowPartialTabs.Name = "cboShowPartialTabs"
        '
        'cboTabOrientation
        '
        resources.ApplyResources(Me.cboTabOrientation, "cboTabOrientation")
        Me.cboTabOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabOrientation.Name = "cboTabOrientation"
        '
        'lblTabOrientation
        '
        resources.ApplyResources(Me.lblTabOrientation, "lblTabOrientation")
        Me.lblTabOrientation.Name = "lblTabOrientation"
        '
        'chkUseInterTabSpacing
        '
        resources.ApplyResources(Me.chkUseInterTabSpacing, "chkUseInterTabSpacing")
        Me.chkUseInterTabSpacing.Name = "chkUseInterTabSpacing"
        '
        'udInterTabSpacing
        '
        resources.ApplyResources(Me.udInterTabSpacing, "udInterTabSpacing")
        Me.udInterTabSpacing.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.udInterTabSpacing.Name = "udInterTabSpacing"
        '
        'lblTabSizing
        '
        resources.ApplyResources(Me.lblTabSizing, "lblTabSizing")
        Me.lblTabSizing.Name = "lblTabSizing"
        '
        'cboTabSizing
        '
        resources.ApplyResources(Me.cboTabSizing, "cboTabSizing")
        Me.cboTabSizing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabSizing.Name = "cboTabSizing"
        '
        'lblTabStyle
        '
        resources.ApplyResources(Me.lblTabStyle, "lblTabStyle")
        Me.lblTabStyle.Name = "lblTabStyle"
        '
        'cboTabStyle
        '
        resources.ApplyResources(Me.cboTabStyle, "cboTabStyle")
        Me.cboTabStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabStyle.Name = "cboTabStyle"
        '
        'lblTabsPerRow
        '
        resources.ApplyResources(Me.lblTabsPerRow, "lblTabsPerRow")
        Me.lblTabsPerRow.Name = "lblTabsPerRow"
        '
        'udTabsPerRow
        '
        resources.ApplyResources(Me.udTabsPerRow, "udTabsPerRow")
        Me.udTabsPerRow.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udTabsPerRow.Name = "udTabsPerRow"
        Me.udTabsPerRow.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblTextOrientation
        '
        resources.ApplyResources(Me.lblTextOrientation, "lblTextOrientation")
        Me.lblTextOrientation.Name = "lblTextOrientation"
        '
        'cboTextOrientation
        '
        resources.ApplyResources(Me.cboTextOrientation, "cboTextOrientation")
        Me.cboTextOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextOrientation.Name = "cboTextOrientation"
        '
        'ultraTabPageControl5
        '
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Controls.Add(Me.lblMinTabWidth)
        Me.ultraTabPageControl5.Controls.Add(Me.udMaxTabWidth)
        Me.ultraTabPageControl5.Controls.Add(Me.udMinTabWidth)
        Me.ultraTabPageControl5.Controls.Add(Me.lblMaxTabWidth)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTabHeight)
        Me.ultraTabPageControl5.Controls.Add(Me.udTabHeight)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTabPaddingHeight)
        Me.ultraTabPageControl5.Controls.Add(Me.udTabPaddingHeight)
        Me.ultraTabPageControl5.Controls.Add(Me.udTabPaddingWidth)
        Me.ultraTabPageControl5.Controls.Add(Me.lblTabPaddingWidth)
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        '
        'lblMinTabWidth
        '
        resources.ApplyResources(Me.lblMinTabWidth, "lblMinTabWidth")
        Me.lblMinTabWidth.Name = "lblMinTabWidth"
        '
        'udMaxTabWidth
        '
        resources.ApplyResources(Me.udMaxTabWidth, "udMaxTabWidth")
        Me.udMaxTabWidth.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udMaxTabWidth.Name = "udMaxTabWidth"
        Me.udMaxTabWidth.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'udMinTabWidth
        '
        resources.ApplyResources(Me.udMinTabWidth, "udMinTabWidth")
        Me.udMinTabWidth.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udMinTabWidth.Name = "udMinTabWidth"
        Me.udMinTabWidth.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblMaxTabWidth
        '
        resources.ApplyResources(Me.lblMaxTabWidth, "lblMaxTabWidth")
        Me.lblMaxTabWidth.Name = "lblMaxTabWidth"
        '
        'lblTabHeight
        '
        resources.ApplyResources(Me.lblTabHeight, "lblTabHeight")
        Me.lblTabHeight.Name = "lblTabHeight"
        '
        'udTabHeight
        '
        resources.ApplyResources(Me.udTabHeight, "udTabHeight")
        Me.udTabHeight.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udTabHeight.Name = "udTabHeight"
        Me.udTabHeight.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblTabPaddingHeight
        '
        resources.ApplyResources(Me.lblTabPaddingHeight, "lblTabPaddingHeight")
        Me.lblTabPaddingHeight.Name = "lblTabPaddingHeight"
        '
        'udTabPaddingHeight
        '
        resources.ApplyResources(Me.udTabPaddingHeight, "udTabPaddingHeight")
        Me.udTabPaddingHeight.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udTabPaddingHeight.Name = "udTabPaddingHeight"
        Me.udTabPaddingHeight.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'udTabPaddingWidth
        '
        resources.ApplyResources(Me.udTabPaddingWidth, "udTabPaddingWidth")
        Me.udTabPaddingWidth.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udTabPaddingWidth.Name = "udTabPaddingWidth"
        Me.udTabPaddingWidth.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblTabPaddingWidth
        '
        resources.ApplyResources(Me.lblTabPaddingWidth, "lblTabPaddingWidth")
        Me.lblTabPaddingWidth.Name = "lblTabPaddingWidth"
        '
        'ultraTabPageControl1
        '
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Controls.Add(Me.propGridAppearances)
        Me.ultraTabPageControl1.Controls.Add(Me.cboAppearances)
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'propGridAppearances
        '
        resources.ApplyResources(Me.propGridAppearances, "propGridAppearances")
        Me.propGridAppearances.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propGridAppearances.Name = "propGridAppearances"
        Me.propGridAppearances.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propGridAppearances.ToolbarVisible = False
        '
        'cboAppearances
        '
        resources.ApplyResources(Me.cboAppearances, "cboAppearances")
        Me.cboAppearances.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAppearances.Name = "cboAppearances"
        '
        'ultraTabPageControl2
        '
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Controls.Add(Me.chkLstScrollButtonTypes)
        Me.ultraTabPageControl2.Controls.Add(Me.chkScrollButtonTypes)
        Me.ultraTabPageControl2.Controls.Add(Me.lblScrollTrackExtent)
        Me.ultraTabPageControl2.Controls.Add(Me.udScrollTrackExtent)
        Me.ultraTabPageControl2.Controls.Add(Me.lblScrollArrowStyle)
        Me.ultraTabPageControl2.Controls.Add(Me.cboScrollArrowStyle)
        Me.ultraTabPageControl2.Controls.Add(Me.cboScrollButtons)
        Me.ultraTabPageControl2.Controls.Add(Me.lblScrollButtons)
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'chkLstScrollButtonTypes
        '
        resources.ApplyResources(Me.chkLstScrollButtonTypes, "chkLstScrollButtonTypes")
        Me.chkLstScrollButtonTypes.Name = "chkLstScrollButtonTypes"
        '
        'chkScrollButtonTypes
        '
        resources.ApplyResources(Me.chkScrollButtonTypes, "chkScrollButtonTypes")
        Me.chkScrollButtonTypes.Name = "chkScrollButtonTypes"
        '
        'lblScrollTrackExtent
        '
        resources.ApplyResources(Me.lblScrollTrackExtent, "lblScrollTrackExtent")
        Me.lblScrollTrackExtent.Name = "lblScrollTrackExtent"
        '
        'udScrollTrackExtent
        '
        resources.ApplyResources(Me.udScrollTrackExtent, "udScrollTrackExtent")
        Me.udScrollTrackExtent.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.udScrollTrackExtent.Name = "udScrollTrackExtent"
        Me.udScrollTrackExtent.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'lblScrollArrowStyle
        '
        resources.ApplyResources(Me.lblScrollArrowStyle, "lblScrollArrowStyle")
        Me.lblScrollArrowStyle.Name = "lblScrollArrowStyle"
        '
        'cboScrollArrowStyle
        '
        resources.ApplyResources(Me.cboScrollArrowStyle, "cboScrollArrowStyle")
        Me.cboScrollArrowStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScrollArrowStyle.Name = "cboScrollArrowStyle"
        '
        'cboScrollButtons
        '
        resources.ApplyResources(Me.cboScrollButtons, "cboScrollButtons")
        Me.cboScrollButtons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScrollButtons.Name = "cboScrollButtons"
        '
        'lblScrollButtons
        '
        resources.ApplyResources(Me.lblScrollButtons, "lblScrollButtons")
        Me.lblScrollButtons.Name = "lblScrollButtons"
        '
        'ultraTabPageControl3
        '
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Controls.Add(Me.lblCloseButtonLocation)
        Me.ultraTabPageControl3.Controls.Add(Me.cboCloseButtonLocation)
        Me.ultraTabPageControl3.Controls.Add(Me.cboShowTabListButton)
        Me.ultraTabPageControl3.Controls.Add(Me.lblShowTabListButton)
        Me.ultraTabPageControl3.Controls.Add(Me.lblAutoSelectDelay)
        Me.ultraTabPageControl3.Controls.Add(Me.numericUpDown1)
        Me.ultraTabPageControl3.Controls.Add(Me.cboTabButtonStyle)
        Me.ultraTabPageControl3.Controls.Add(Me.chkShowButtonSeparators)
        Me.ultraTabPageControl3.Controls.Add(Me.lblButtonStyle)
        Me.ultraTabPageControl3.Controls.Add(Me.cboButtonStyle)
        Me.ultraTabPageControl3.Controls.Add(Me.chkAllowDrop)
        Me.ultraTabPageControl3.Controls.Add(Me.chkAutoSelect)
        Me.ultraTabPageControl3.Controls.Add(Me.lblTabButtonStyle)
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'lblCloseButtonLocation
        '
        resources.ApplyResources(Me.lblCloseButtonLocation, "lblCloseButtonLocation")
        Me.lblCloseButtonLocation.Name = "lblCloseButtonLocation"
        '
        'cboCloseButtonLocation
        '
        resources.ApplyResources(Me.cboCloseButtonLocation, "cboCloseButtonLocation")
        Me.cboCloseButtonLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCloseButtonLocation.FormattingEnabled = True
        Me.cboCloseButtonLocation.Name = "cboCloseButtonLocation"
        '
        'cboShowTabListButton
        '
        resources.ApplyResources(Me.cboShowTabListButton, "cboShowTabListButton")
        Me.cboShowTabListButton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShowTabListButton.Name = "cboShowTabListButton"
        '
        'lblShowTabListButton
        '
        resources.ApplyResources(Me.lblShowTabListButton, "lblShowTabListButton")
        Me.lblShowTabListButton.Name = "lblShowTabListButton"
        '
        'lblAutoSelectDelay
        '
        resources.ApplyResources(Me.lblAutoSelectDelay, "lblAutoSelectDelay")
        Me.lblAutoSelectDelay.Name = "lblAutoSelectDelay"
        '
        'numericUpDown1
        '
        resources.ApplyResources(Me.numericUpDown1, "numericUpDown1")
        Me.numericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.numericUpDown1.Name = "numericUpDown1"
        Me.numericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'cboTabButtonStyle
        '
        resources.ApplyResources(Me.cboTabButtonStyle, "cboTabButtonStyle")
        Me.cboTabButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTabButtonStyle.Name = "cboTabButtonStyle"
        '
        'chkShowButtonSeparators
        '
        resources.ApplyResources(Me.chkShowButtonSeparators, "chkShowButtonSeparators")
        Me.chkShowButtonSeparators.Name = "chkShowButtonSeparators"
        Me.chkShowButtonSeparators.ThreeState = True
        '
        'lblButtonStyle
        '
        resources.ApplyResources(Me.lblButtonStyle, "lblButtonStyle")
        Me.lblButtonStyle.Name = "lblButtonStyle"
        '
        'cboButtonStyle
        '
        resources.ApplyResources(Me.cboButtonStyle, "cboButtonStyle")
        Me.cboButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboButtonStyle.Name = "cboButtonStyle"
        '
        'chkAllowDrop
        '
        resources.ApplyResources(Me.chkAllowDrop, "chkAllowDrop")
        Me.chkAllowDrop.Name = "chkAllowDrop"
        Me.chkAllowDrop.ThreeState = True
        '
        'chkAutoSelect
        '
        resources.ApplyResources(Me.chkAutoSelect, "chkAutoSelect")
        Me.chkAutoSelect.Name = "chkAutoSelect"
        Me.chkAutoSelect.ThreeState = True
        '
        'lblTabButtonStyle
        '
        resources.ApplyResources(Me.lblTabButtonStyle, "lblTabButtonStyle")
        Me.lblTabButtonStyle.Name = "lblTabButtonStyle"
        '
        'tabControl1
        '
        resources.ApplyResources(Me.tabControl1, "tabControl1")
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.tabControl1.ClientAreaAppearance = Appearance1
        Me.tabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.tabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.tabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.tabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.tabControl1.Controls.Add(Me.ultraTabPageControl4)
        Me.tabControl1.Controls.Add(Me.ultraTabPageControl5)
        Me.tabControl1.Name = "tabControl1"
        Appearance2.BackColor = System.Drawing.SystemColors.HighlightText
        Appearance2.BorderColor = System.Drawing.SystemColors.Highlight
        Appearance2.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.tabControl1.SelectedTabAppearance = Appearance2
        Me.tabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.tabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.tabControl1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.tabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.ScrollingAndDropdown
        Me.tabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.tabControl1.TabPageMargins.Bottom = 3
        Me.tabControl1.TabPageMargins.Left = 3
        Me.tabControl1.TabPageMargins.Right = 3
        Me.tabControl1.TabPageMargins.Top = 3
        UltraTab1.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        Me.tabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'TabGroupSettingsControl
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tabControl1)
        Me.Name = "TabGroupSettingsControl"
        Me.ultraTabPageControl4.ResumeLayout(False)
        CType(Me.udInterTabSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTabsPerRow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl5.ResumeLayout(False)
        CType(Me.udMaxTabWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udMinTabWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTabHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTabPaddingHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udTabPaddingWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl2.ResumeLayout(False)
        CType(Me.udScrollTrackExtent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl3.ResumeLayout(False)
        CType(Me.numericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
