Partial Class frmCommonProps
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommonProps))
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.listBoxLookAppearances = New System.Windows.Forms.ListBox
        Me.cboDateSelectionType = New System.Windows.Forms.ComboBox
        Me.menuItemInfoDayOfYear = New System.Windows.Forms.MenuItem
        Me.lblDateButtonType = New System.Windows.Forms.Label
        Me.lblTextPadding = New System.Windows.Forms.Label
        Me.tabPageCalendarInfo = New System.Windows.Forms.TabPage
        Me.ultraCalendarComboMinDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.ultraCalendarComboMaxDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.label1 = New System.Windows.Forms.Label
        Me.lblFirstDayOfWeek = New System.Windows.Forms.Label
        Me.cboWeekRule = New System.Windows.Forms.ComboBox
        Me.lblMaxDate = New System.Windows.Forms.Label
        Me.cboSelectTypeDay = New System.Windows.Forms.ComboBox
        Me.lblMinDate = New System.Windows.Forms.Label
        Me.cboFirstDayOfWeek = New System.Windows.Forms.ComboBox
        Me.lblWeekRule = New System.Windows.Forms.Label
        Me.lblSelectTypeDay = New System.Windows.Forms.Label
        Me.cboResizeMode = New System.Windows.Forms.ComboBox
        Me.chkAutoCloseUp = New System.Windows.Forms.CheckBox
        Me.lblDayOfWeekCaptionStyle = New System.Windows.Forms.Label
        Me.chkMonthHeaders = New System.Windows.Forms.CheckBox
        Me.lblBorderStyle = New System.Windows.Forms.Label
        Me.cboMonthDimensions = New System.Windows.Forms.ComboBox
        Me.lblDateButtonAction = New System.Windows.Forms.Label
        Me.propertyGridLookAppearance = New System.Windows.Forms.PropertyGrid
        Me.chkTrailingDays = New System.Windows.Forms.CheckBox
        Me.lblFontSize = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblMonthOrientation = New System.Windows.Forms.Label
        Me.menuItemLookWeek = New System.Windows.Forms.MenuItem
        Me.btnAddDateButton = New System.Windows.Forms.Button
        Me.cboFontSize = New System.Windows.Forms.ComboBox
        Me.lblDayOfWeekDisplayStyle = New System.Windows.Forms.Label
        Me.chkAllowFocus = New System.Windows.Forms.CheckBox
        Me.cboDayDisplayStyle = New System.Windows.Forms.ComboBox
        Me.menuItemLookDay = New System.Windows.Forms.MenuItem
        Me.contextMenuCalendar = New System.Windows.Forms.ContextMenu
        Me.menuItemCalInfo = New System.Windows.Forms.MenuItem
        Me.menuItemInfoDayOfWeek = New System.Windows.Forms.MenuItem
        Me.menuItemDOWHide = New System.Windows.Forms.MenuItem
        Me.menuItemDOWEnable = New System.Windows.Forms.MenuItem
        Me.menuItem1 = New System.Windows.Forms.MenuItem
        Me.menuItemInfoDOWReset = New System.Windows.Forms.MenuItem
        Me.menuItemInfoDayOfMonth = New System.Windows.Forms.MenuItem
        Me.menuItemInfoWeekOfYear = New System.Windows.Forms.MenuItem
        Me.menuItemInfoMonthOfYear = New System.Windows.Forms.MenuItem
        Me.menuItemInfoSep = New System.Windows.Forms.MenuItem
        Me.menuItemInfoDay = New System.Windows.Forms.MenuItem
        Me.menuItemInfoWeek = New System.Windows.Forms.MenuItem
        Me.menuItemInfoMonth = New System.Windows.Forms.MenuItem
        Me.menuItemInfoYear = New System.Windows.Forms.MenuItem
        Me.menuItemInfoResetSep = New System.Windows.Forms.MenuItem
        Me.menuItemInfoReset = New System.Windows.Forms.MenuItem
        Me.menuItemCalLook = New System.Windows.Forms.MenuItem
        Me.menuItemLookDayOfWeek = New System.Windows.Forms.MenuItem
        Me.menuItemLookDayOfMonth = New System.Windows.Forms.MenuItem
        Me.menuItemLookDayOfYear = New System.Windows.Forms.MenuItem
        Me.menuItemLookWeekOfYear = New System.Windows.Forms.MenuItem
        Me.menuItemLookMonthOfYear = New System.Windows.Forms.MenuItem
        Me.menuItemLookSep = New System.Windows.Forms.MenuItem
        Me.menuItemLookMonth = New System.Windows.Forms.MenuItem
        Me.menuItemLookYear = New System.Windows.Forms.MenuItem
        Me.menuItemLookResetSep = New System.Windows.Forms.MenuItem
        Me.menuItemLookReset = New System.Windows.Forms.MenuItem
        Me.lblMonthHeaderCaptionStyle = New System.Windows.Forms.Label
        Me.cboBorderStyleMonthHeader = New System.Windows.Forms.ComboBox
        Me.cboTextPadding = New System.Windows.Forms.ComboBox
        Me.chkAlignDropDownRight = New System.Windows.Forms.CheckBox
        Me.cboBorderStyleDropDown = New System.Windows.Forms.ComboBox
        Me.lblBorderStyleDay = New System.Windows.Forms.Label
        Me.lblSpinValue = New System.Windows.Forms.Label
        Me.cboMonthHeaderCaptionStyle = New System.Windows.Forms.ComboBox
        Me.cboMonthHeaderPadding = New System.Windows.Forms.ComboBox
        Me.lblMonthPopupBorderStyle = New System.Windows.Forms.Label
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.chkReadOnly = New System.Windows.Forms.CheckBox
        Me.cboDateButtonAction = New System.Windows.Forms.ComboBox
        Me.chkPlaceHolders = New System.Windows.Forms.CheckBox
        Me.cboMonthOrientation = New System.Windows.Forms.ComboBox
        Me.cboSpinIncrement = New System.Windows.Forms.ComboBox
        Me.cboBorderStyle = New System.Windows.Forms.ComboBox
        Me.trackBarSize = New System.Windows.Forms.TrackBar
        Me.lblFontName = New System.Windows.Forms.Label
        Me.lblTipStyle = New System.Windows.Forms.Label
        Me.cboBorderStyleDay = New System.Windows.Forms.ComboBox
        Me.lblCalendarLookDescription = New System.Windows.Forms.Label
        Me.chkOverrideFont = New System.Windows.Forms.CheckBox
        Me.chkMonthSelection = New System.Windows.Forms.CheckBox
        Me.tabControl1 = New System.Windows.Forms.TabControl
        Me.tabPageGeneral = New System.Windows.Forms.TabPage
        Me.lblScrollButtonStyle = New System.Windows.Forms.Label
        Me.lblDayDisplayStyle = New System.Windows.Forms.Label
        Me.cboButtonStyle = New System.Windows.Forms.ComboBox
        Me.chkScrollButtons = New System.Windows.Forms.CheckBox
        Me.cboTipStyle = New System.Windows.Forms.ComboBox
        Me.chkWeekNumbers = New System.Windows.Forms.CheckBox
        Me.chkWeekSelection = New System.Windows.Forms.CheckBox
        Me.tabPageCalendarCombo3 = New System.Windows.Forms.TabPage
        Me.ultraCalendarComboDateButtonDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblDateButtonCaption = New System.Windows.Forms.Label
        Me.txtDateButtonCaption = New System.Windows.Forms.TextBox
        Me.lblDateButtonToolTip = New System.Windows.Forms.Label
        Me.txtDateButtonToolTip = New System.Windows.Forms.TextBox
        Me.cboDateButtonType = New System.Windows.Forms.ComboBox
        Me.tabPageSize = New System.Windows.Forms.TabPage
        Me.cboFontName = New System.Windows.Forms.ComboBox
        Me.lblMonthPadding = New System.Windows.Forms.Label
        Me.lblMonthHeaderPadding = New System.Windows.Forms.Label
        Me.lblMinimumDaySize = New System.Windows.Forms.Label
        Me.cboMonthPadding = New System.Windows.Forms.ComboBox
        Me.cboMinimumDaySize = New System.Windows.Forms.ComboBox
        Me.lblMonthDimensions = New System.Windows.Forms.Label
        Me.tabPageMonthViewMulti = New System.Windows.Forms.TabPage
        Me.lblControlSize = New System.Windows.Forms.Label
        Me.lblResizeMode = New System.Windows.Forms.Label
        Me.lblCalendarAlign = New System.Windows.Forms.Label
        Me.cboCalendarAlign = New System.Windows.Forms.ComboBox
        Me.tabPageBorderStyles = New System.Windows.Forms.TabPage
        Me.cboBorderStyleMonthPopup = New System.Windows.Forms.ComboBox
        Me.lblMonthHeaderBorderStyle = New System.Windows.Forms.Label
        Me.tabPageCalendarLook = New System.Windows.Forms.TabPage
        Me.chkUseAlternateMonthAppearance = New System.Windows.Forms.CheckBox
        Me.tabPageCalendarLook2 = New System.Windows.Forms.TabPage
        Me.lblGeneralAppearance = New System.Windows.Forms.Label
        Me.tabPageHeaders = New System.Windows.Forms.TabPage
        Me.chkMonthPopup = New System.Windows.Forms.CheckBox
        Me.cboDayOfWeekDisplayStyle = New System.Windows.Forms.ComboBox
        Me.cboDayOfWeekCaptionStyle = New System.Windows.Forms.ComboBox
        Me.tabPageCalendarCombo = New System.Windows.Forms.TabPage
        Me.lblBorderStyleDropDown = New System.Windows.Forms.Label
        Me.chkUseEditContext = New System.Windows.Forms.CheckBox
        Me.chkDateButtonArea = New System.Windows.Forms.CheckBox
        Me.chkAutoSelect = New System.Windows.Forms.CheckBox
        Me.tabPageCalendarCombo2 = New System.Windows.Forms.TabPage
        Me.lblNullDateLabel = New System.Windows.Forms.Label
        Me.lblFormat = New System.Windows.Forms.Label
        Me.chkAllowNull = New System.Windows.Forms.CheckBox
        Me.lblDateSelectionType = New System.Windows.Forms.Label
        Me.txtNullDateLabel = New System.Windows.Forms.TextBox
        Me.cboFormat = New System.Windows.Forms.ComboBox
        Me.lblSpinIncrement = New System.Windows.Forms.Label
        Me.chkSpinButtons = New System.Windows.Forms.CheckBox
        Me.numericUpDownSpinIncrement = New System.Windows.Forms.NumericUpDown
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalendarCombo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.tabPageCalendarInfo.SuspendLayout()
        CType(Me.ultraCalendarComboMinDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraCalendarComboMaxDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackBarSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl1.SuspendLayout()
        Me.tabPageGeneral.SuspendLayout()
        Me.tabPageCalendarCombo3.SuspendLayout()
        CType(Me.ultraCalendarComboDateButtonDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageSize.SuspendLayout()
        Me.tabPageMonthViewMulti.SuspendLayout()
        Me.tabPageBorderStyles.SuspendLayout()
        Me.tabPageCalendarLook.SuspendLayout()
        Me.tabPageCalendarLook2.SuspendLayout()
        Me.tabPageHeaders.SuspendLayout()
        Me.tabPageCalendarCombo.SuspendLayout()
        Me.tabPageCalendarCombo2.SuspendLayout()
        CType(Me.numericUpDownSpinIncrement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalendarCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'listBoxLookAppearances
        '
        resources.ApplyResources(Me.listBoxLookAppearances, "listBoxLookAppearances")
        Me.listBoxLookAppearances.Name = "listBoxLookAppearances"
        Me.listBoxLookAppearances.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'cboDateSelectionType
        '
        resources.ApplyResources(Me.cboDateSelectionType, "cboDateSelectionType")
        Me.cboDateSelectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateSelectionType.DropDownWidth = 192
        Me.cboDateSelectionType.Name = "cboDateSelectionType"
        '
        'menuItemInfoDayOfYear
        '
        Me.menuItemInfoDayOfYear.Checked = True
        resources.ApplyResources(Me.menuItemInfoDayOfYear, "menuItemInfoDayOfYear")
        Me.menuItemInfoDayOfYear.Index = 2
        '
        'lblDateButtonType
        '
        resources.ApplyResources(Me.lblDateButtonType, "lblDateButtonType")
        Me.lblDateButtonType.Name = "lblDateButtonType"
        '
        'lblTextPadding
        '
        resources.ApplyResources(Me.lblTextPadding, "lblTextPadding")
        Me.lblTextPadding.Name = "lblTextPadding"
        '
        'tabPageCalendarInfo
        '
        resources.ApplyResources(Me.tabPageCalendarInfo, "tabPageCalendarInfo")
        Me.tabPageCalendarInfo.Controls.Add(Me.ultraCalendarComboMinDate)
        Me.tabPageCalendarInfo.Controls.Add(Me.ultraCalendarComboMaxDate)
        Me.tabPageCalendarInfo.Controls.Add(Me.label1)
        Me.tabPageCalendarInfo.Controls.Add(Me.lblFirstDayOfWeek)
        Me.tabPageCalendarInfo.Controls.Add(Me.cboWeekRule)
        Me.tabPageCalendarInfo.Controls.Add(Me.lblMaxDate)
        Me.tabPageCalendarInfo.Controls.Add(Me.cboSelectTypeDay)
        Me.tabPageCalendarInfo.Controls.Add(Me.lblMinDate)
        Me.tabPageCalendarInfo.Controls.Add(Me.cboFirstDayOfWeek)
        Me.tabPageCalendarInfo.Controls.Add(Me.lblWeekRule)
        Me.tabPageCalendarInfo.Controls.Add(Me.lblSelectTypeDay)
        Me.tabPageCalendarInfo.Name = "tabPageCalendarInfo"
        '
        'ultraCalendarComboMinDate
        '
        resources.ApplyResources(Me.ultraCalendarComboMinDate, "ultraCalendarComboMinDate")
        Me.ultraCalendarComboMinDate.AllowNull = False
        Me.ultraCalendarComboMinDate.DateButtons.Add(DateButton1)
        Me.ultraCalendarComboMinDate.Name = "ultraCalendarComboMinDate"
        Me.ultraCalendarComboMinDate.NonAutoSizeHeight = 24
        Me.ultraCalendarComboMinDate.Value = New Date(2001, 10, 9, 0, 0, 0, 0)
        '
        'ultraCalendarComboMaxDate
        '
        resources.ApplyResources(Me.ultraCalendarComboMaxDate, "ultraCalendarComboMaxDate")
        Me.ultraCalendarComboMaxDate.AllowNull = False
        Me.ultraCalendarComboMaxDate.DateButtons.Add(DateButton2)
        Me.ultraCalendarComboMaxDate.Name = "ultraCalendarComboMaxDate"
        Me.ultraCalendarComboMaxDate.NonAutoSizeHeight = 20
        Me.ultraCalendarComboMaxDate.Value = New Date(2001, 10, 9, 0, 0, 0, 0)
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'lblFirstDayOfWeek
        '
        resources.ApplyResources(Me.lblFirstDayOfWeek, "lblFirstDayOfWeek")
        Me.lblFirstDayOfWeek.Name = "lblFirstDayOfWeek"
        '
        'cboWeekRule
        '
        resources.ApplyResources(Me.cboWeekRule, "cboWeekRule")
        Me.cboWeekRule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeekRule.DropDownWidth = 152
        Me.cboWeekRule.Name = "cboWeekRule"
        '
        'lblMaxDate
        '
        resources.ApplyResources(Me.lblMaxDate, "lblMaxDate")
        Me.lblMaxDate.Name = "lblMaxDate"
        '
        'cboSelectTypeDay
        '
        resources.ApplyResources(Me.cboSelectTypeDay, "cboSelectTypeDay")
        Me.cboSelectTypeDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectTypeDay.DropDownWidth = 188
        Me.cboSelectTypeDay.Name = "cboSelectTypeDay"
        '
        'lblMinDate
        '
        resources.ApplyResources(Me.lblMinDate, "lblMinDate")
        Me.lblMinDate.Name = "lblMinDate"
        '
        'cboFirstDayOfWeek
        '
        resources.ApplyResources(Me.cboFirstDayOfWeek, "cboFirstDayOfWeek")
        Me.cboFirstDayOfWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFirstDayOfWeek.DropDownWidth = 152
        Me.cboFirstDayOfWeek.Name = "cboFirstDayOfWeek"
        '
        'lblWeekRule
        '
        resources.ApplyResources(Me.lblWeekRule, "lblWeekRule")
        Me.lblWeekRule.Name = "lblWeekRule"
        '
        'lblSelectTypeDay
        '
        resources.ApplyResources(Me.lblSelectTypeDay, "lblSelectTypeDay")
        Me.lblSelectTypeDay.Name = "lblSelectTypeDay"
        '
        'cboResizeMode
        '
        resources.ApplyResources(Me.cboResizeMode, "cboResizeMode")
        Me.cboResizeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResizeMode.DropDownWidth = 212
        Me.cboResizeMode.Name = "cboResizeMode"
        '
        'chkAutoCloseUp
        '
        resources.ApplyResources(Me.chkAutoCloseUp, "chkAutoCloseUp")
        Me.chkAutoCloseUp.Checked = True
        Me.chkAutoCloseUp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoCloseUp.Name = "chkAutoCloseUp"
        '
        'lblDayOfWeekCaptionStyle
        '
        resources.ApplyResources(Me.lblDayOfWeekCaptionStyle, "lblDayOfWeekCaptionStyle")
        Me.lblDayOfWeekCaptionStyle.Name = "lblDayOfWeekCaptionStyle"
        '
        'chkMonthHeaders
        '
        resources.ApplyResources(Me.chkMonthHeaders, "chkMonthHeaders")
        Me.chkMonthHeaders.Checked = True
        Me.chkMonthHeaders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthHeaders.Name = "chkMonthHeaders"
        '
        'lblBorderStyle
        '
        resources.ApplyResources(Me.lblBorderStyle, "lblBorderStyle")
        Me.lblBorderStyle.Name = "lblBorderStyle"
        '
        'cboMonthDimensions
        '
        resources.ApplyResources(Me.cboMonthDimensions, "cboMonthDimensions")
        Me.cboMonthDimensions.DropDownWidth = 144
        Me.cboMonthDimensions.Items.AddRange(New Object() {resources.GetString("cboMonthDimensions.Items"), resources.GetString("cboMonthDimensions.Items1"), resources.GetString("cboMonthDimensions.Items2"), resources.GetString("cboMonthDimensions.Items3"), resources.GetString("cboMonthDimensions.Items4"), resources.GetString("cboMonthDimensions.Items5"), resources.GetString("cboMonthDimensions.Items6"), resources.GetString("cboMonthDimensions.Items7"), resources.GetString("cboMonthDimensions.Items8"), resources.GetString("cboMonthDimensions.Items9")})
        Me.cboMonthDimensions.Name = "cboMonthDimensions"
        '
        'lblDateButtonAction
        '
        resources.ApplyResources(Me.lblDateButtonAction, "lblDateButtonAction")
        Me.lblDateButtonAction.Name = "lblDateButtonAction"
        '
        'propertyGridLookAppearance
        '
        resources.ApplyResources(Me.propertyGridLookAppearance, "propertyGridLookAppearance")
        Me.propertyGridLookAppearance.LineColor = System.Drawing.SystemColors.ScrollBar
        Me.propertyGridLookAppearance.Name = "propertyGridLookAppearance"
        Me.propertyGridLookAppearance.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.propertyGridLookAppearance.ToolbarVisible = False
        '
        'chkTrailingDays
        '
        resources.ApplyResources(Me.chkTrailingDays, "chkTrailingDays")
        Me.chkTrailingDays.Checked = True
        Me.chkTrailingDays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTrailingDays.Name = "chkTrailingDays"
        '
        'lblFontSize
        '
        resources.ApplyResources(Me.lblFontSize, "lblFontSize")
        Me.lblFontSize.Name = "lblFontSize"
        '
        'lblDate
        '
        resources.ApplyResources(Me.lblDate, "lblDate")
        Me.lblDate.Name = "lblDate"
        '
        'lblMonthOrientation
        '
        resources.ApplyResources(Me.lblMonthOrientation, "lblMonthOrientation")
        Me.lblMonthOrientation.Name = "lblMonthOrientation"
        '
        'menuItemLookWeek
        '
        resources.ApplyResources(Me.menuItemLookWeek, "menuItemLookWeek")
        Me.menuItemLookWeek.Index = 7
        '
        'btnAddDateButton
        '
        resources.ApplyResources(Me.btnAddDateButton, "btnAddDateButton")
        Me.btnAddDateButton.Name = "btnAddDateButton"
        '
        'cboFontSize
        '
        resources.ApplyResources(Me.cboFontSize, "cboFontSize")
        Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontSize.DropDownWidth = 232
        Me.cboFontSize.Items.AddRange(New Object() {resources.GetString("cboFontSize.Items"), resources.GetString("cboFontSize.Items1"), resources.GetString("cboFontSize.Items2"), resources.GetString("cboFontSize.Items3"), resources.GetString("cboFontSize.Items4"), resources.GetString("cboFontSize.Items5"), resources.GetString("cboFontSize.Items6"), resources.GetString("cboFontSize.Items7"), resources.GetString("cboFontSize.Items8"), resources.GetString("cboFontSize.Items9"), resources.GetString("cboFontSize.Items10"), resources.GetString("cboFontSize.Items11")})
        Me.cboFontSize.Name = "cboFontSize"
        '
        'lblDayOfWeekDisplayStyle
        '
        resources.ApplyResources(Me.lblDayOfWeekDisplayStyle, "lblDayOfWeekDisplayStyle")
        Me.lblDayOfWeekDisplayStyle.Name = "lblDayOfWeekDisplayStyle"
        '
        'chkAllowFocus
        '
        resources.ApplyResources(Me.chkAllowFocus, "chkAllowFocus")
        Me.chkAllowFocus.Checked = True
        Me.chkAllowFocus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowFocus.Name = "chkAllowFocus"
        '
        'cboDayDisplayStyle
        '
        resources.ApplyResources(Me.cboDayDisplayStyle, "cboDayDisplayStyle")
        Me.cboDayDisplayStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDayDisplayStyle.DropDownWidth = 196
        Me.cboDayDisplayStyle.Name = "cboDayDisplayStyle"
        '
        'menuItemLookDay
        '
        resources.ApplyResources(Me.menuItemLookDay, "menuItemLookDay")
        Me.menuItemLookDay.Index = 6
        '
        'contextMenuCalendar
        '
        Me.contextMenuCalendar.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemCalInfo, Me.menuItemCalLook})
        resources.ApplyResources(Me.contextMenuCalendar, "contextMenuCalendar")
        '
        'menuItemCalInfo
        '
        resources.ApplyResources(Me.menuItemCalInfo, "menuItemCalInfo")
        Me.menuItemCalInfo.Index = 0
        Me.menuItemCalInfo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemInfoDayOfWeek, Me.menuItemInfoDayOfMonth, Me.menuItemInfoDayOfYear, Me.menuItemInfoWeekOfYear, Me.menuItemInfoMonthOfYear, Me.menuItemInfoSep, Me.menuItemInfoDay, Me.menuItemInfoWeek, Me.menuItemInfoMonth, Me.menuItemInfoYear, Me.menuItemInfoResetSep, Me.menuItemInfoReset})
        '
        'menuItemInfoDayOfWeek
        '
        resources.ApplyResources(Me.menuItemInfoDayOfWeek, "menuItemInfoDayOfWeek")
        Me.menuItemInfoDayOfWeek.Index = 0
        Me.menuItemInfoDayOfWeek.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemDOWHide, Me.menuItemDOWEnable, Me.menuItem1, Me.menuItemInfoDOWReset})
        '
        'menuItemDOWHide
        '
        Me.menuItemDOWHide.Checked = True
        resources.ApplyResources(Me.menuItemDOWHide, "menuItemDOWHide")
        Me.menuItemDOWHide.Index = 0
        '
        'menuItemDOWEnable
        '
        Me.menuItemDOWEnable.Checked = True
        resources.ApplyResources(Me.menuItemDOWEnable, "menuItemDOWEnable")
        Me.menuItemDOWEnable.Index = 1
        '
        'menuItem1
        '
        resources.ApplyResources(Me.menuItem1, "menuItem1")
        Me.menuItem1.Index = 2
        '
        'menuItemInfoDOWReset
        '
        resources.ApplyResources(Me.menuItemInfoDOWReset, "menuItemInfoDOWReset")
        Me.menuItemInfoDOWReset.Index = 3
        '
        'menuItemInfoDayOfMonth
        '
        Me.menuItemInfoDayOfMonth.Checked = True
        resources.ApplyResources(Me.menuItemInfoDayOfMonth, "menuItemInfoDayOfMonth")
        Me.menuItemInfoDayOfMonth.Index = 1
        '
        'menuItemInfoWeekOfYear
        '
        Me.menuItemInfoWeekOfYear.Checked = True
        resources.ApplyResources(Me.menuItemInfoWeekOfYear, "menuItemInfoWeekOfYear")
        Me.menuItemInfoWeekOfYear.Index = 3
        '
        'menuItemInfoMonthOfYear
        '
        Me.menuItemInfoMonthOfYear.Checked = True
        resources.ApplyResources(Me.menuItemInfoMonthOfYear, "menuItemInfoMonthOfYear")
        Me.menuItemInfoMonthOfYear.Index = 4
        '
        'menuItemInfoSep
        '
        resources.ApplyResources(Me.menuItemInfoSep, "menuItemInfoSep")
        Me.menuItemInfoSep.Index = 5
        '
        'menuItemInfoDay
        '
        Me.menuItemInfoDay.Checked = True
        resources.ApplyResources(Me.menuItemInfoDay, "menuItemInfoDay")
        Me.menuItemInfoDay.Index = 6
        '
        'menuItemInfoWeek
        '
        Me.menuItemInfoWeek.Checked = True
        resources.ApplyResources(Me.menuItemInfoWeek, "menuItemInfoWeek")
        Me.menuItemInfoWeek.Index = 7
        '
        'menuItemInfoMonth
        '
        Me.menuItemInfoMonth.Checked = True
        resources.ApplyResources(Me.menuItemInfoMonth, "menuItemInfoMonth")
        Me.menuItemInfoMonth.Index = 8
        '
        'menuItemInfoYear
        '
        Me.menuItemInfoYear.Checked = True
        resources.ApplyResources(Me.menuItemInfoYear, "menuItemInfoYear")
        Me.menuItemInfoYear.Index = 9
        '
        'menuItemInfoResetSep
        '
        resources.ApplyResources(Me.menuItemInfoResetSep, "menuItemInfoResetSep")
        Me.menuItemInfoResetSep.Index = 10
        '
        'menuItemInfoReset
        '
        resources.ApplyResources(Me.menuItemInfoReset, "menuItemInfoReset")
        Me.menuItemInfoReset.Index = 11
        '
        'menuItemCalLook
        '
        resources.ApplyResources(Me.menuItemCalLook, "menuItemCalLook")
        Me.menuItemCalLook.Index = 1
        Me.menuItemCalLook.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemLookDayOfWeek, Me.menuItemLookDayOfMonth, Me.menuItemLookDayOfYear, Me.menuItemLookWeekOfYear, Me.menuItemLookMonthOfYear, Me.menuItemLookSep, Me.menuItemLookDay, Me.menuItemLookWeek, Me.menuItemLookMonth, Me.menuItemLookYear, Me.menuItemLookResetSep, Me.menuItemLookReset})
        '
        'menuItemLookDayOfWeek
        '
        resources.ApplyResources(Me.menuItemLookDayOfWeek, "menuItemLookDayOfWeek")
        Me.menuItemLookDayOfWeek.Index = 0
        '
        'menuItemLookDayOfMonth
        '
        resources.ApplyResources(Me.menuItemLookDayOfMonth, "menuItemLookDayOfMonth")
        Me.menuItemLookDayOfMonth.Index = 1
        '
        'menuItemLookDayOfYear
        '
        resources.ApplyResources(Me.menuItemLookDayOfYear, "menuItemLookDayOfYear")
        Me.menuItemLookDayOfYear.Index = 2
        '
        'menuItemLookWeekOfYear
        '
        resources.ApplyResources(Me.menuItemLookWeekOfYear, "menuItemLookWeekOfYear")
        Me.menuItemLookWeekOfYear.Index = 3
        '
        'menuItemLookMonthOfYear
        '
        resources.ApplyResources(Me.menuItemLookMonthOfYear, "menuItemLookMonthOfYear")
        Me.menuItemLookMonthOfYear.Index = 4
        '
        'menuItemLookSep
        '
        resources.ApplyResources(Me.menuItemLookSep, "menuItemLookSep")
        Me.menuItemLookSep.Index = 5
        '
        'menuItemLookMonth
        '
        resources.ApplyResources(Me.menuItemLookMonth, "menuItemLookMonth")
        Me.menuItemLookMonth.Index = 8
        '
        'menuItemLookYear
        '
        resources.ApplyResources(Me.menuItemLookYear, "menuItemLookYear")
        Me.menuItemLookYear.Index = 9
        '
        'menuItemLookResetSep
        '
        resources.ApplyResources(Me.menuItemLookResetSep, "menuItemLookResetSep")
        Me.menuItemLookResetSep.Index = 10
        '
        'menuItemLookReset
        '
        resources.ApplyResources(Me.menuItemLookReset, "menuItemLookReset")
        Me.menuItemLookReset.Index = 11
        '
        'lblMonthHeaderCaptionStyle
        '
        resources.ApplyResources(Me.lblMonthHeaderCaptionStyle, "lblMonthHeaderCaptionStyle")
        Me.lblMonthHeaderCaptionStyle.Name = "lblMonthHeaderCaptionStyle"
        '
        'cboBorderStyleMonthHeader
        '
        resources.ApplyResources(Me.cboBorderStyleMonthHeader, "cboBorderStyleMonthHeader")
        Me.cboBorderStyleMonthHeader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyleMonthHeader.DropDownWidth = 136
        Me.cboBorderStyleMonthHeader.Name = "cboBorderStyleMonthHeader"
        '
        'cboTextPadding
        '
        resources.ApplyResources(Me.cboTextPadding, "cboTextPadding")
        Me.cboTextPadding.DropDownWidth = 144
        Me.cboTextPadding.Items.AddRange(New Object() {resources.GetString("cboTextPadding.Items"), resources.GetString("cboTextPadding.Items1"), resources.GetString("cboTextPadding.Items2"), resources.GetString("cboTextPadding.Items3"), resources.GetString("cboTextPadding.Items4"), resources.GetString("cboTextPadding.Items5"), resources.GetString("cboTextPadding.Items6"), resources.GetString("cboTextPadding.Items7")})
        Me.cboTextPadding.Name = "cboTextPadding"
        '
        'chkAlignDropDownRight
        '
        resources.ApplyResources(Me.chkAlignDropDownRight, "chkAlignDropDownRight")
        Me.chkAlignDropDownRight.Checked = True
        Me.chkAlignDropDownRight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlignDropDownRight.Name = "chkAlignDropDownRight"
        '
        'cboBorderStyleDropDown
        '
        resources.ApplyResources(Me.cboBorderStyleDropDown, "cboBorderStyleDropDown")
        Me.cboBorderStyleDropDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyleDropDown.DropDownWidth = 192
        Me.cboBorderStyleDropDown.Name = "cboBorderStyleDropDown"
        '
        'lblBorderStyleDay
        '
        resources.ApplyResources(Me.lblBorderStyleDay, "lblBorderStyleDay")
        Me.lblBorderStyleDay.Name = "lblBorderStyleDay"
        '
        'lblSpinValue
        '
        resources.ApplyResources(Me.lblSpinValue, "lblSpinValue")
        Me.lblSpinValue.Name = "lblSpinValue"
        '
        'cboMonthHeaderCaptionStyle
        '
        resources.ApplyResources(Me.cboMonthHeaderCaptionStyle, "cboMonthHeaderCaptionStyle")
        Me.cboMonthHeaderCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthHeaderCaptionStyle.DropDownWidth = 176
        Me.cboMonthHeaderCaptionStyle.Name = "cboMonthHeaderCaptionStyle"
        '
        'cboMonthHeaderPadding
        '
        resources.ApplyResources(Me.cboMonthHeaderPadding, "cboMonthHeaderPadding")
        Me.cboMonthHeaderPadding.DropDownWidth = 144
        Me.cboMonthHeaderPadding.Items.AddRange(New Object() {resources.GetString("cboMonthHeaderPadding.Items"), resources.GetString("cboMonthHeaderPadding.Items1"), resources.GetString("cboMonthHeaderPadding.Items2"), resources.GetString("cboMonthHeaderPadding.Items3"), resources.GetString("cboMonthHeaderPadding.Items4"), resources.GetString("cboMonthHeaderPadding.Items5")})
        Me.cboMonthHeaderPadding.Name = "cboMonthHeaderPadding"
        '
        'lblMonthPopupBorderStyle
        '
        resources.ApplyResources(Me.lblMonthPopupBorderStyle, "lblMonthPopupBorderStyle")
        Me.lblMonthPopupBorderStyle.Name = "lblMonthPopupBorderStyle"
        '
        'chkReadOnly
        '
        resources.ApplyResources(Me.chkReadOnly, "chkReadOnly")
        Me.chkReadOnly.Name = "chkReadOnly"
        '
        'cboDateButtonAction
        '
        resources.ApplyResources(Me.cboDateButtonAction, "cboDateButtonAction")
        Me.cboDateButtonAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateButtonAction.DropDownWidth = 164
        Me.cboDateButtonAction.Name = "cboDateButtonAction"
        '
        'chkPlaceHolders
        '
        resources.ApplyResources(Me.chkPlaceHolders, "chkPlaceHolders")
        Me.chkPlaceHolders.Name = "chkPlaceHolders"
        '
        'cboMonthOrientation
        '
        resources.ApplyResources(Me.cboMonthOrientation, "cboMonthOrientation")
        Me.cboMonthOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthOrientation.DropDownWidth = 196
        Me.cboMonthOrientation.Name = "cboMonthOrientation"
        '
        'cboSpinIncrement
        '
        resources.ApplyResources(Me.cboSpinIncrement, "cboSpinIncrement")
        Me.cboSpinIncrement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpinIncrement.DropDownWidth = 172
        Me.cboSpinIncrement.Name = "cboSpinIncrement"
        '
        'cboBorderStyle
        '
        resources.ApplyResources(Me.cboBorderStyle, "cboBorderStyle")
        Me.cboBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyle.DropDownWidth = 208
        Me.cboBorderStyle.Name = "cboBorderStyle"
        '
        'trackBarSize
        '
        resources.ApplyResources(Me.trackBarSize, "trackBarSize")
        Me.trackBarSize.Maximum = 1000
        Me.trackBarSize.Minimum = 150
        Me.trackBarSize.Name = "trackBarSize"
        Me.trackBarSize.TickFrequency = 50
        Me.trackBarSize.Value = 150
        '
        'lblFontName
        '
        resources.ApplyResources(Me.lblFontName, "lblFontName")
        Me.lblFontName.Name = "lblFontName"
        '
        'lblTipStyle
        '
        resources.ApplyResources(Me.lblTipStyle, "lblTipStyle")
        Me.lblTipStyle.Name = "lblTipStyle"
        '
        'cboBorderStyleDay
        '
        resources.ApplyResources(Me.cboBorderStyleDay, "cboBorderStyleDay")
        Me.cboBorderStyleDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyleDay.DropDownWidth = 136
        Me.cboBorderStyleDay.Name = "cboBorderStyleDay"
        '
        'lblCalendarLookDescription
        '
        resources.ApplyResources(Me.lblCalendarLookDescription, "lblCalendarLookDescription")
        Me.lblCalendarLookDescription.Name = "lblCalendarLookDescription"
        '
        'chkOverrideFont
        '
        resources.ApplyResources(Me.chkOverrideFont, "chkOverrideFont")
        Me.chkOverrideFont.Checked = True
        Me.chkOverrideFont.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverrideFont.Name = "chkOverrideFont"
        '
        'chkMonthSelection
        '
        resources.ApplyResources(Me.chkMonthSelection, "chkMonthSelection")
        Me.chkMonthSelection.Checked = True
        Me.chkMonthSelection.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthSelection.Name = "chkMonthSelection"
        '
        'tabControl1
        '
        resources.ApplyResources(Me.tabControl1, "tabControl1")
        Me.tabControl1.Controls.Add(Me.tabPageCalendarInfo)
        Me.tabControl1.Controls.Add(Me.tabPageGeneral)
        Me.tabControl1.Controls.Add(Me.tabPageCalendarCombo3)
        Me.tabControl1.Controls.Add(Me.tabPageSize)
        Me.tabControl1.Controls.Add(Me.tabPageMonthViewMulti)
        Me.tabControl1.Controls.Add(Me.tabPageBorderStyles)
        Me.tabControl1.Controls.Add(Me.tabPageCalendarLook)
        Me.tabControl1.Controls.Add(Me.tabPageCalendarLook2)
        Me.tabControl1.Controls.Add(Me.tabPageHeaders)
        Me.tabControl1.Controls.Add(Me.tabPageCalendarCombo)
        Me.tabControl1.Controls.Add(Me.tabPageCalendarCombo2)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        '
        'tabPageGeneral
        '
        resources.ApplyResources(Me.tabPageGeneral, "tabPageGeneral")
        Me.tabPageGeneral.Controls.Add(Me.lblScrollButtonStyle)
        Me.tabPageGeneral.Controls.Add(Me.lblTipStyle)
        Me.tabPageGeneral.Controls.Add(Me.lblMonthOrientation)
        Me.tabPageGeneral.Controls.Add(Me.lblDayDisplayStyle)
        Me.tabPageGeneral.Controls.Add(Me.cboButtonStyle)
        Me.tabPageGeneral.Controls.Add(Me.chkScrollButtons)
        Me.tabPageGeneral.Controls.Add(Me.cboTipStyle)
        Me.tabPageGeneral.Controls.Add(Me.chkTrailingDays)
        Me.tabPageGeneral.Controls.Add(Me.chkWeekNumbers)
        Me.tabPageGeneral.Controls.Add(Me.chkOverrideFont)
        Me.tabPageGeneral.Controls.Add(Me.cboMonthOrientation)
        Me.tabPageGeneral.Controls.Add(Me.cboDayDisplayStyle)
        Me.tabPageGeneral.Controls.Add(Me.chkWeekSelection)
        Me.tabPageGeneral.Controls.Add(Me.chkMonthSelection)
        Me.tabPageGeneral.Name = "tabPageGeneral"
        '
        'lblScrollButtonStyle
        '
        resources.ApplyResources(Me.lblScrollButtonStyle, "lblScrollButtonStyle")
        Me.lblScrollButtonStyle.Name = "lblScrollButtonStyle"
        '
        'lblDayDisplayStyle
        '
        resources.ApplyResources(Me.lblDayDisplayStyle, "lblDayDisplayStyle")
        Me.lblDayDisplayStyle.Name = "lblDayDisplayStyle"
        '
        'cboButtonStyle
        '
        resources.ApplyResources(Me.cboButtonStyle, "cboButtonStyle")
        Me.cboButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboButtonStyle.DropDownWidth = 196
        Me.cboButtonStyle.Name = "cboButtonStyle"
        '
        'chkScrollButtons
        '
        resources.ApplyResources(Me.chkScrollButtons, "chkScrollButtons")
        Me.chkScrollButtons.Checked = True
        Me.chkScrollButtons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScrollButtons.Name = "chkScrollButtons"
        '
        'cboTipStyle
        '
        resources.ApplyResources(Me.cboTipStyle, "cboTipStyle")
        Me.cboTipStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipStyle.DropDownWidth = 196
        Me.cboTipStyle.Name = "cboTipStyle"
        '
        'chkWeekNumbers
        '
        resources.ApplyResources(Me.chkWeekNumbers, "chkWeekNumbers")
        Me.chkWeekNumbers.Name = "chkWeekNumbers"
        '
        'chkWeekSelection
        '
        resources.ApplyResources(Me.chkWeekSelection, "chkWeekSelection")
        Me.chkWeekSelection.Checked = True
        Me.chkWeekSelection.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWeekSelection.Name = "chkWeekSelection"
        '
        'tabPageCalendarCombo3
        '
        resources.ApplyResources(Me.tabPageCalendarCombo3, "tabPageCalendarCombo3")
        Me.tabPageCalendarCombo3.Controls.Add(Me.ultraCalendarComboDateButtonDate)
        Me.tabPageCalendarCombo3.Controls.Add(Me.lblDateButtonCaption)
        Me.tabPageCalendarCombo3.Controls.Add(Me.txtDateButtonCaption)
        Me.tabPageCalendarCombo3.Controls.Add(Me.lblDateButtonToolTip)
        Me.tabPageCalendarCombo3.Controls.Add(Me.txtDateButtonToolTip)
        Me.tabPageCalendarCombo3.Controls.Add(Me.btnAddDateButton)
        Me.tabPageCalendarCombo3.Controls.Add(Me.lblDateButtonAction)
        Me.tabPageCalendarCombo3.Controls.Add(Me.lblDateButtonType)
        Me.tabPageCalendarCombo3.Controls.Add(Me.lblDate)
        Me.tabPageCalendarCombo3.Controls.Add(Me.cboDateButtonAction)
        Me.tabPageCalendarCombo3.Controls.Add(Me.cboDateButtonType)
        Me.tabPageCalendarCombo3.Name = "tabPageCalendarCombo3"
        '
        'ultraCalendarComboDateButtonDate
        '
        resources.ApplyResources(Me.ultraCalendarComboDateButtonDate, "ultraCalendarComboDateButtonDate")
        Me.ultraCalendarComboDateButtonDate.AllowNull = False
        Me.ultraCalendarComboDateButtonDate.DateButtons.Add(DateButton3)
        Me.ultraCalendarComboDateButtonDate.Format = "ddd MM/dd/yyyy"
        Me.ultraCalendarComboDateButtonDate.Name = "ultraCalendarComboDateButtonDate"
        Me.ultraCalendarComboDateButtonDate.NonAutoSizeHeight = 20
        Me.ultraCalendarComboDateButtonDate.NullDateLabel = "{Only For Custom Type Buttons}"
        Me.ultraCalendarComboDateButtonDate.Value = New Date(2001, 10, 8, 0, 0, 0, 0)
        '
        'lblDateButtonCaption
        '
        resources.ApplyResources(Me.lblDateButtonCaption, "lblDateButtonCaption")
        Me.lblDateButtonCaption.Name = "lblDateButtonCaption"
        '
        'txtDateButtonCaption
        '
        resources.ApplyResources(Me.txtDateButtonCaption, "txtDateButtonCaption")
        Me.txtDateButtonCaption.Name = "txtDateButtonCaption"
        '
        'lblDateButtonToolTip
        '
        resources.ApplyResources(Me.lblDateButtonToolTip, "lblDateButtonToolTip")
        Me.lblDateButtonToolTip.Name = "lblDateButtonToolTip"
        '
        'txtDateButtonToolTip
        '
        resources.ApplyResources(Me.txtDateButtonToolTip, "txtDateButtonToolTip")
        Me.txtDateButtonToolTip.Name = "txtDateButtonToolTip"
        '
        'cboDateButtonType
        '
        resources.ApplyResources(Me.cboDateButtonType, "cboDateButtonType")
        Me.cboDateButtonType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateButtonType.DropDownWidth = 188
        Me.cboDateButtonType.Name = "cboDateButtonType"
        '
        'tabPageSize
        '
        resources.ApplyResources(Me.tabPageSize, "tabPageSize")
        Me.tabPageSize.Controls.Add(Me.cboFontSize)
        Me.tabPageSize.Controls.Add(Me.cboFontName)
        Me.tabPageSize.Controls.Add(Me.lblFontSize)
        Me.tabPageSize.Controls.Add(Me.lblFontName)
        Me.tabPageSize.Controls.Add(Me.lblMonthPadding)
        Me.tabPageSize.Controls.Add(Me.lblMonthHeaderPadding)
        Me.tabPageSize.Controls.Add(Me.lblMinimumDaySize)
        Me.tabPageSize.Controls.Add(Me.cboMonthPadding)
        Me.tabPageSize.Controls.Add(Me.cboMonthHeaderPadding)
        Me.tabPageSize.Controls.Add(Me.cboMinimumDaySize)
        Me.tabPageSize.Controls.Add(Me.lblMonthDimensions)
        Me.tabPageSize.Controls.Add(Me.cboMonthDimensions)
        Me.tabPageSize.Name = "tabPageSize"
        '
        'cboFontName
        '
        resources.ApplyResources(Me.cboFontName, "cboFontName")
        Me.cboFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontName.DropDownWidth = 232
        Me.cboFontName.Name = "cboFontName"
        '
        'lblMonthPadding
        '
        resources.ApplyResources(Me.lblMonthPadding, "lblMonthPadding")
        Me.lblMonthPadding.Name = "lblMonthPadding"
        '
        'lblMonthHeaderPadding
        '
        resources.ApplyResources(Me.lblMonthHeaderPadding, "lblMonthHeaderPadding")
        Me.lblMonthHeaderPadding.Name = "lblMonthHeaderPadding"
        '
        'lblMinimumDaySize
        '
        resources.ApplyResources(Me.lblMinimumDaySize, "lblMinimumDaySize")
        Me.lblMinimumDaySize.Name = "lblMinimumDaySize"
        '
        'cboMonthPadding
        '
        resources.ApplyResources(Me.cboMonthPadding, "cboMonthPadding")
        Me.cboMonthPadding.DropDownWidth = 144
        Me.cboMonthPadding.Items.AddRange(New Object() {resources.GetString("cboMonthPadding.Items"), resources.GetString("cboMonthPadding.Items1"), resources.GetString("cboMonthPadding.Items2"), resources.GetString("cboMonthPadding.Items3"), resources.GetString("cboMonthPadding.Items4"), resources.GetString("cboMonthPadding.Items5")})
        Me.cboMonthPadding.Name = "cboMonthPadding"
        '
        'cboMinimumDaySize
        '
        resources.ApplyResources(Me.cboMinimumDaySize, "cboMinimumDaySize")
        Me.cboMinimumDaySize.DropDownWidth = 80
        Me.cboMinimumDaySize.Items.AddRange(New Object() {resources.GetString("cboMinimumDaySize.Items"), resources.GetString("cboMinimumDaySize.Items1"), resources.GetString("cboMinimumDaySize.Items2"), resources.GetString("cboMinimumDaySize.Items3"), resources.GetString("cboMinimumDaySize.Items4"), resources.GetString("cboMinimumDaySize.Items5"), resources.GetString("cboMinimumDaySize.Items6")})
        Me.cboMinimumDaySize.Name = "cboMinimumDaySize"
        '
        'lblMonthDimensions
        '
        resources.ApplyResources(Me.lblMonthDimensions, "lblMonthDimensions")
        Me.lblMonthDimensions.Name = "lblMonthDimensions"
        '
        'tabPageMonthViewMulti
        '
        resources.ApplyResources(Me.tabPageMonthViewMulti, "tabPageMonthViewMulti")
        Me.tabPageMonthViewMulti.Controls.Add(Me.lblControlSize)
        Me.tabPageMonthViewMulti.Controls.Add(Me.trackBarSize)
        Me.tabPageMonthViewMulti.Controls.Add(Me.lblResizeMode)
        Me.tabPageMonthViewMulti.Controls.Add(Me.cboResizeMode)
        Me.tabPageMonthViewMulti.Controls.Add(Me.lblCalendarAlign)
        Me.tabPageMonthViewMulti.Controls.Add(Me.cboCalendarAlign)
        Me.tabPageMonthViewMulti.Controls.Add(Me.chkAllowFocus)
        Me.tabPageMonthViewMulti.Name = "tabPageMonthViewMulti"
        '
        'lblControlSize
        '
        resources.ApplyResources(Me.lblControlSize, "lblControlSize")
        Me.lblControlSize.Name = "lblControlSize"
        '
        'lblResizeMode
        '
        resources.ApplyResources(Me.lblResizeMode, "lblResizeMode")
        Me.lblResizeMode.Name = "lblResizeMode"
        '
        'lblCalendarAlign
        '
        resources.ApplyResources(Me.lblCalendarAlign, "lblCalendarAlign")
        Me.lblCalendarAlign.Name = "lblCalendarAlign"
        '
        'cboCalendarAlign
        '
        resources.ApplyResources(Me.cboCalendarAlign, "cboCalendarAlign")
        Me.cboCalendarAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCalendarAlign.DropDownWidth = 212
        Me.cboCalendarAlign.Name = "cboCalendarAlign"
        '
        'tabPageBorderStyles
        '
        resources.ApplyResources(Me.tabPageBorderStyles, "tabPageBorderStyles")
        Me.tabPageBorderStyles.Controls.Add(Me.chkPlaceHolders)
        Me.tabPageBorderStyles.Controls.Add(Me.lblMonthPopupBorderStyle)
        Me.tabPageBorderStyles.Controls.Add(Me.cboBorderStyleMonthPopup)
        Me.tabPageBorderStyles.Controls.Add(Me.lblMonthHeaderBorderStyle)
        Me.tabPageBorderStyles.Controls.Add(Me.cboBorderStyleMonthHeader)
        Me.tabPageBorderStyles.Controls.Add(Me.lblBorderStyleDay)
        Me.tabPageBorderStyles.Controls.Add(Me.cboBorderStyleDay)
        Me.tabPageBorderStyles.Controls.Add(Me.lblBorderStyle)
        Me.tabPageBorderStyles.Controls.Add(Me.cboBorderStyle)
        Me.tabPageBorderStyles.Name = "tabPageBorderStyles"
        '
        'cboBorderStyleMonthPopup
        '
        resources.ApplyResources(Me.cboBorderStyleMonthPopup, "cboBorderStyleMonthPopup")
        Me.cboBorderStyleMonthPopup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBorderStyleMonthPopup.DropDownWidth = 136
        Me.cboBorderStyleMonthPopup.Name = "cboBorderStyleMonthPopup"
        '
        'lblMonthHeaderBorderStyle
        '
        resources.ApplyResources(Me.lblMonthHeaderBorderStyle, "lblMonthHeaderBorderStyle")
        Me.lblMonthHeaderBorderStyle.Name = "lblMonthHeaderBorderStyle"
        '
        'tabPageCalendarLook
        '
        resources.ApplyResources(Me.tabPageCalendarLook, "tabPageCalendarLook")
        Me.tabPageCalendarLook.Controls.Add(Me.lblCalendarLookDescription)
        Me.tabPageCalendarLook.Controls.Add(Me.chkUseAlternateMonthAppearance)
        Me.tabPageCalendarLook.Name = "tabPageCalendarLook"
        '
        'chkUseAlternateMonthAppearance
        '
        resources.ApplyResources(Me.chkUseAlternateMonthAppearance, "chkUseAlternateMonthAppearance")
        Me.chkUseAlternateMonthAppearance.Name = "chkUseAlternateMonthAppearance"
        '
        'tabPageCalendarLook2
        '
        resources.ApplyResources(Me.tabPageCalendarLook2, "tabPageCalendarLook2")
        Me.tabPageCalendarLook2.Controls.Add(Me.listBoxLookAppearances)
        Me.tabPageCalendarLook2.Controls.Add(Me.lblGeneralAppearance)
        Me.tabPageCalendarLook2.Controls.Add(Me.propertyGridLookAppearance)
        Me.tabPageCalendarLook2.Name = "tabPageCalendarLook2"
        '
        'lblGeneralAppearance
        '
        resources.ApplyResources(Me.lblGeneralAppearance, "lblGeneralAppearance")
        Me.lblGeneralAppearance.Name = "lblGeneralAppearance"
        '
        'tabPageHeaders
        '
        resources.ApplyResources(Me.tabPageHeaders, "tabPageHeaders")
        Me.tabPageHeaders.Controls.Add(Me.lblMonthHeaderCaptionStyle)
        Me.tabPageHeaders.Controls.Add(Me.lblDayOfWeekDisplayStyle)
        Me.tabPageHeaders.Controls.Add(Me.lblDayOfWeekCaptionStyle)
        Me.tabPageHeaders.Controls.Add(Me.chkMonthPopup)
        Me.tabPageHeaders.Controls.Add(Me.chkMonthHeaders)
        Me.tabPageHeaders.Controls.Add(Me.cboMonthHeaderCaptionStyle)
        Me.tabPageHeaders.Controls.Add(Me.cboDayOfWeekDisplayStyle)
        Me.tabPageHeaders.Controls.Add(Me.cboDayOfWeekCaptionStyle)
        Me.tabPageHeaders.Name = "tabPageHeaders"
        '
        'chkMonthPopup
        '
        resources.ApplyResources(Me.chkMonthPopup, "chkMonthPopup")
        Me.chkMonthPopup.Checked = True
        Me.chkMonthPopup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthPopup.Name = "chkMonthPopup"
        '
        'cboDayOfWeekDisplayStyle
        '
        resources.ApplyResources(Me.cboDayOfWeekDisplayStyle, "cboDayOfWeekDisplayStyle")
        Me.cboDayOfWeekDisplayStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDayOfWeekDisplayStyle.DropDownWidth = 220
        Me.cboDayOfWeekDisplayStyle.Name = "cboDayOfWeekDisplayStyle"
        '
        'cboDayOfWeekCaptionStyle
        '
        resources.ApplyResources(Me.cboDayOfWeekCaptionStyle, "cboDayOfWeekCaptionStyle")
        Me.cboDayOfWeekCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDayOfWeekCaptionStyle.DropDownWidth = 220
        Me.cboDayOfWeekCaptionStyle.Name = "cboDayOfWeekCaptionStyle"
        '
        'tabPageCalendarCombo
        '
        resources.ApplyResources(Me.tabPageCalendarCombo, "tabPageCalendarCombo")
        Me.tabPageCalendarCombo.Controls.Add(Me.lblTextPadding)
        Me.tabPageCalendarCombo.Controls.Add(Me.lblBorderStyleDropDown)
        Me.tabPageCalendarCombo.Controls.Add(Me.cboTextPadding)
        Me.tabPageCalendarCombo.Controls.Add(Me.chkUseEditContext)
        Me.tabPageCalendarCombo.Controls.Add(Me.chkReadOnly)
        Me.tabPageCalendarCombo.Controls.Add(Me.chkAlignDropDownRight)
        Me.tabPageCalendarCombo.Controls.Add(Me.cboBorderStyleDropDown)
        Me.tabPageCalendarCombo.Controls.Add(Me.chkDateButtonArea)
        Me.tabPageCalendarCombo.Controls.Add(Me.chkAutoSelect)
        Me.tabPageCalendarCombo.Controls.Add(Me.chkAutoCloseUp)
        Me.tabPageCalendarCombo.Name = "tabPageCalendarCombo"
        '
        'lblBorderStyleDropDown
        '
        resources.ApplyResources(Me.lblBorderStyleDropDown, "lblBorderStyleDropDown")
        Me.lblBorderStyleDropDown.Name = "lblBorderStyleDropDown"
        '
        'chkUseEditContext
        '
        resources.ApplyResources(Me.chkUseEditContext, "chkUseEditContext")
        Me.chkUseEditContext.Name = "chkUseEditContext"
        '
        'chkDateButtonArea
        '
        resources.ApplyResources(Me.chkDateButtonArea, "chkDateButtonArea")
        Me.chkDateButtonArea.Checked = True
        Me.chkDateButtonArea.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDateButtonArea.Name = "chkDateButtonArea"
        '
        'chkAutoSelect
        '
        resources.ApplyResources(Me.chkAutoSelect, "chkAutoSelect")
        Me.chkAutoSelect.Checked = True
        Me.chkAutoSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoSelect.Name = "chkAutoSelect"
        '
        'tabPageCalendarCombo2
        '
        resources.ApplyResources(Me.tabPageCalendarCombo2, "tabPageCalendarCombo2")
        Me.tabPageCalendarCombo2.Controls.Add(Me.lblNullDateLabel)
        Me.tabPageCalendarCombo2.Controls.Add(Me.lblFormat)
        Me.tabPageCalendarCombo2.Controls.Add(Me.chkAllowNull)
        Me.tabPageCalendarCombo2.Controls.Add(Me.lblDateSelectionType)
        Me.tabPageCalendarCombo2.Controls.Add(Me.txtNullDateLabel)
        Me.tabPageCalendarCombo2.Controls.Add(Me.cboFormat)
        Me.tabPageCalendarCombo2.Controls.Add(Me.cboDateSelectionType)
        Me.tabPageCalendarCombo2.Controls.Add(Me.lblSpinValue)
        Me.tabPageCalendarCombo2.Controls.Add(Me.lblSpinIncrement)
        Me.tabPageCalendarCombo2.Controls.Add(Me.chkSpinButtons)
        Me.tabPageCalendarCombo2.Controls.Add(Me.numericUpDownSpinIncrement)
        Me.tabPageCalendarCombo2.Controls.Add(Me.cboSpinIncrement)
        Me.tabPageCalendarCombo2.Name = "tabPageCalendarCombo2"
        '
        'lblNullDateLabel
        '
        resources.ApplyResources(Me.lblNullDateLabel, "lblNullDateLabel")
        Me.lblNullDateLabel.Name = "lblNullDateLabel"
        '
        'lblFormat
        '
        resources.ApplyResources(Me.lblFormat, "lblFormat")
        Me.lblFormat.Name = "lblFormat"
        '
        'chkAllowNull
        '
        resources.ApplyResources(Me.chkAllowNull, "chkAllowNull")
        Me.chkAllowNull.Checked = True
        Me.chkAllowNull.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowNull.Name = "chkAllowNull"
        '
        'lblDateSelectionType
        '
        resources.ApplyResources(Me.lblDateSelectionType, "lblDateSelectionType")
        Me.lblDateSelectionType.Name = "lblDateSelectionType"
        '
        'txtNullDateLabel
        '
        resources.ApplyResources(Me.txtNullDateLabel, "txtNullDateLabel")
        Me.txtNullDateLabel.Name = "txtNullDateLabel"
        '
        'cboFormat
        '
        resources.ApplyResources(Me.cboFormat, "cboFormat")
        Me.cboFormat.DropDownWidth = 192
        Me.cboFormat.Items.AddRange(New Object() {resources.GetString("cboFormat.Items"), resources.GetString("cboFormat.Items1"), resources.GetString("cboFormat.Items2"), resources.GetString("cboFormat.Items3"), resources.GetString("cboFormat.Items4"), resources.GetString("cboFormat.Items5"), resources.GetString("cboFormat.Items6")})
        Me.cboFormat.Name = "cboFormat"
        '
        'lblSpinIncrement
        '
        resources.ApplyResources(Me.lblSpinIncrement, "lblSpinIncrement")
        Me.lblSpinIncrement.Name = "lblSpinIncrement"
        '
        'chkSpinButtons
        '
        resources.ApplyResources(Me.chkSpinButtons, "chkSpinButtons")
        Me.chkSpinButtons.Name = "chkSpinButtons"
        '
        'numericUpDownSpinIncrement
        '
        resources.ApplyResources(Me.numericUpDownSpinIncrement, "numericUpDownSpinIncrement")
        Me.numericUpDownSpinIncrement.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numericUpDownSpinIncrement.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numericUpDownSpinIncrement.Name = "numericUpDownSpinIncrement"
        Me.numericUpDownSpinIncrement.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraMonthViewMulti1
        '
        resources.ApplyResources(Me.UltraMonthViewMulti1, "UltraMonthViewMulti1")
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.ContextMenu = Me.contextMenuCalendar
        Me.UltraMonthViewMulti1.MonthDimensions = New System.Drawing.Size(2, 2)
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraMonthViewMulti1.WeekNumbersVisible = True
        '
        'UltraCalendarCombo1
        '
        resources.ApplyResources(Me.UltraCalendarCombo1, "UltraCalendarCombo1")
        Me.UltraCalendarCombo1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraCalendarCombo1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraCalendarCombo1.DateButtons.Add(DateButton4)
        Me.UltraCalendarCombo1.Name = "UltraCalendarCombo1"
        Me.UltraCalendarCombo1.NonAutoSizeHeight = 32
        '
        'frmCommonProps
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.UltraMonthViewMulti1)
        Me.Controls.Add(Me.UltraCalendarCombo1)
        Me.Controls.Add(Me.tabControl1)
        Me.Name = "frmCommonProps"
        Me.tabPageCalendarInfo.ResumeLayout(False)
        Me.tabPageCalendarInfo.PerformLayout()
        CType(Me.ultraCalendarComboMinDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraCalendarComboMaxDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackBarSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPageGeneral.ResumeLayout(False)
        Me.tabPageGeneral.PerformLayout()
        Me.tabPageCalendarCombo3.ResumeLayout(False)
        Me.tabPageCalendarCombo3.PerformLayout()
        CType(Me.ultraCalendarComboDateButtonDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageSize.ResumeLayout(False)
        Me.tabPageSize.PerformLayout()
        Me.tabPageMonthViewMulti.ResumeLayout(False)
        Me.tabPageMonthViewMulti.PerformLayout()
        Me.tabPageBorderStyles.ResumeLayout(False)
        Me.tabPageBorderStyles.PerformLayout()
        Me.tabPageCalendarLook.ResumeLayout(False)
        Me.tabPageCalendarLook2.ResumeLayout(False)
        Me.tabPageCalendarLook2.PerformLayout()
        Me.tabPageHeaders.ResumeLayout(False)
        Me.tabPageHeaders.PerformLayout()
        Me.tabPageCalendarCombo.ResumeLayout(False)
        Me.tabPageCalendarCombo.PerformLayout()
        Me.tabPageCalendarCombo2.ResumeLayout(False)
        Me.tabPageCalendarCombo2.PerformLayout()
        CType(Me.numericUpDownSpinIncrement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalendarCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
