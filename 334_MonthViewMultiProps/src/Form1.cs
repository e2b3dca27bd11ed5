/*
 * Builds a settings panel around one UltraMonthViewMulti and one UltraCalendarCombo that share a
 * single UltraCalendarInfo and UltraCalendarLook, so date rules and appearances changed once show
 * in both controls. On load, the enum-backed combo boxes are filled and given defaults. Selecting
 * a default raises the same handlers the user triggers, so those defaults reach the controls at
 * startup. Each combo, check box, text, slider and date-picker handler finds its sender by
 * reference and copies the new value into one or both calendar controls or into the shared info. A
 * mouse press on the month view hit-tests the day, day of week, week and month under the pointer,
 * stores them in four fields and reshapes the context menu. The menu's click handlers then read
 * those fields to enable, hide or restyle the chosen item.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win;
using MonthViewMultiProps.Properties;

namespace MonthViewMultiProps
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// The month view and the combo below are both bound to ultraCalendarInfo1 and
		/// ultraCalendarLook1 in InitializeComponent. Their own display properties are separate, so
		/// most handlers write the same value to both to keep them in step.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti ultraMonthViewMulti1;
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarCombo1;
		/// <summary>
		/// Holds the shared date rules: min and max date, first day of week, week rule, day
		/// selection type, and the enabled state of days, weeks, months and years. The Calendar
		/// Info tab and the context menu both edit this one object.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
		/// <summary>
		/// Shared appearance source. The look list box feeds its appearances to the property grid,
		/// and the context menu opens its per-day, week, month and year looks in a PropForm.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.UltraCalendarLook ultraCalendarLook1;
		private System.Windows.Forms.TabPage tabPageBorderStyles;
		private System.Windows.Forms.TabPage tabPageGeneral;
		private System.Windows.Forms.TabPage tabPageHeaders;
		private System.Windows.Forms.CheckBox chkMonthSelection;
		private System.Windows.Forms.CheckBox chkWeekSelection;
		private System.Windows.Forms.ComboBox cboBorderStyle;
		private System.Windows.Forms.Label lblBorderStyle;
		private System.Windows.Forms.Label lblBorderStyleDay;
		private System.Windows.Forms.ComboBox cboBorderStyleDay;
		private System.Windows.Forms.Label lblMonthHeaderBorderStyle;
		private System.Windows.Forms.Label lblMonthPopupBorderStyle;
		private System.Windows.Forms.ComboBox cboDayOfWeekCaptionStyle;
		private System.Windows.Forms.ComboBox cboDayOfWeekDisplayStyle;
		private System.Windows.Forms.TabPage tabPageSize;
		private System.Windows.Forms.Label lblMonthDimensions;
		private System.Windows.Forms.ComboBox cboMonthDimensions;
		private System.Windows.Forms.ComboBox cboDayDisplayStyle;
		private System.Windows.Forms.ComboBox cboMinimumDaySize;
		private System.Windows.Forms.ComboBox cboMonthHeaderCaptionStyle;
		private System.Windows.Forms.ComboBox cboMonthHeaderPadding;
		private System.Windows.Forms.ComboBox cboMonthOrientation;
		private System.Windows.Forms.ComboBox cboMonthPadding;
		private System.Windows.Forms.TabPage tabPageCalendarLook;
		private System.Windows.Forms.TabPage tabPageCalendarInfo;
		private System.Windows.Forms.CheckBox chkOverrideFont;
		private System.Windows.Forms.CheckBox chkMonthHeaders;
		private System.Windows.Forms.CheckBox chkMonthPopup;
		private System.Windows.Forms.CheckBox chkWeekNumbers;
		private System.Windows.Forms.CheckBox chkTrailingDays;
		private System.Windows.Forms.ComboBox cboTipStyle;
		private System.Windows.Forms.CheckBox chkScrollButtons;
		private System.Windows.Forms.Label lblDayOfWeekCaptionStyle;
		private System.Windows.Forms.Label lblDayOfWeekDisplayStyle;
		private System.Windows.Forms.Label lblMonthHeaderCaptionStyle;
		private System.Windows.Forms.Label lblMinimumDaySize;
		private System.Windows.Forms.Label lblMonthHeaderPadding;
		private System.Windows.Forms.Label lblMonthPadding;
		private System.Windows.Forms.CheckBox chkPlaceHolders;
		private System.Windows.Forms.Label lblDayDisplayStyle;
		private System.Windows.Forms.Label lblMonthOrientation;
		private System.Windows.Forms.Label lblTipStyle;
		private System.Windows.Forms.Label lblScrollButtonStyle;
		private System.Windows.Forms.ComboBox cboBorderStyleMonthPopup;
		private System.Windows.Forms.ComboBox cboBorderStyleMonthHeader;
		private System.Windows.Forms.TabPage tabPageMonthViewMulti;
		private System.Windows.Forms.TabPage tabPageCalendarCombo;
		private System.Windows.Forms.CheckBox chkAllowFocus;
		private System.Windows.Forms.ComboBox cboCalendarAlign;
		private System.Windows.Forms.Label lblCalendarAlign;
		private System.Windows.Forms.ComboBox cboResizeMode;
		private System.Windows.Forms.Label lblResizeMode;
		private System.Windows.Forms.Label lblFontName;
		private System.Windows.Forms.Label lblFontSize;
		private System.Windows.Forms.ComboBox cboFontName;
		private System.Windows.Forms.ComboBox cboFontSize;
		private System.Windows.Forms.Label lblControlSize;
		/// <summary>
		/// Slider from 150 to 1000 whose value sets both the width and height of the month view, so
		/// a resize from here always gives a square.
		/// </summary>
		private System.Windows.Forms.TrackBar trackBarSize;
		private System.Windows.Forms.CheckBox chkAutoCloseUp;
		private System.Windows.Forms.CheckBox chkAutoSelect;
		private System.Windows.Forms.CheckBox chkDateButtonArea;
		private System.Windows.Forms.ComboBox cboBorderStyleDropDown;
		private System.Windows.Forms.CheckBox chkAlignDropDownRight;
		private System.Windows.Forms.CheckBox chkReadOnly;
        private System.Windows.Forms.CheckBox chkUseEditContext;
        private System.Windows.Forms.ComboBox cboTextPadding;
		private System.Windows.Forms.TabControl tabControl1;
		private System.Windows.Forms.TabPage tabPageCalendarCombo2;
		private System.Windows.Forms.CheckBox chkSpinButtons;
		private System.Windows.Forms.NumericUpDown numericUpDownSpinIncrement;
		private System.Windows.Forms.ComboBox cboSpinIncrement;
		private System.Windows.Forms.Label lblSpinIncrement;
		private System.Windows.Forms.Label lblSpinValue;
		private System.Windows.Forms.TextBox txtNullDateLabel;
		private System.Windows.Forms.ComboBox cboFormat;
		private System.Windows.Forms.ComboBox cboDateSelectionType;
		private System.Windows.Forms.Label lblDateSelectionType;
		private System.Windows.Forms.CheckBox chkAllowNull;
		private System.Windows.Forms.Label lblFormat;
		private System.Windows.Forms.Label lblNullDateLabel;
		private System.Windows.Forms.Label lblBorderStyleDropDown;
		private System.Windows.Forms.Label lblTextPadding;
		private System.Windows.Forms.TabPage tabPageCalendarCombo3;
		private System.Windows.Forms.ComboBox cboDateButtonType;
		private System.Windows.Forms.ComboBox cboDateButtonAction;
		private System.Windows.Forms.Label lblDateButtonType;
		private System.Windows.Forms.Label lblDateButtonAction;
		private System.Windows.Forms.Label lblDate;
		private System.Windows.Forms.TextBox txtDateButtonCaption;
		private System.Windows.Forms.Label lblDateButtonCaption;
		private System.Windows.Forms.Label lblDateButtonToolTip;
		private System.Windows.Forms.TextBox txtDateButtonToolTip;
		private System.Windows.Forms.Button btnAddDateButton;
		/// <summary>
		/// Supplies the date for each new date button. AllowNull is false, which lets
		/// btnAddDateButton_Click cast its Value straight to DateTime.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarComboDateButtonDate;
		private System.Windows.Forms.ComboBox cboFirstDayOfWeek;
		private System.Windows.Forms.ComboBox cboWeekRule;
		/// <summary>
		/// Edits ultraCalendarInfo1.MinDate through its ValueChanged handler. AllowNull is false,
		/// so its Value can always be cast to DateTime.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarComboMinDate;
		/// <summary>
		/// Edits ultraCalendarInfo1.MaxDate through its ValueChanged handler. As with the min
		/// picker, AllowNull is false.
		/// </summary>
		private Infragistics.Win.UltraWinSchedule.UltraCalendarCombo ultraCalendarComboMaxDate;
		private System.Windows.Forms.ComboBox cboSelectTypeDay;
		private System.Windows.Forms.Label lblCalendarLookDescription;
        private System.Windows.Forms.CheckBox chkUseAlternateMonthAppearance;
		private System.Windows.Forms.Label lblFirstDayOfWeek;
		private System.Windows.Forms.Label lblWeekRule;
		private System.Windows.Forms.Label lblMinDate;
		private System.Windows.Forms.Label lblMaxDate;
		private System.Windows.Forms.Label lblSelectTypeDay;
		private System.Windows.Forms.Label label1;
		/// <summary>
		/// Assigned as the month view's ContextMenu. UpdateMenuState shows, hides and checks its
		/// items on every mouse press in the view.
		/// </summary>
		private System.Windows.Forms.ContextMenu contextMenuCalendar;
		private System.Windows.Forms.MenuItem menuItemCalInfo;
		private System.Windows.Forms.MenuItem menuItemInfoDayOfWeek;
		private System.Windows.Forms.MenuItem menuItemInfoDayOfMonth;
		private System.Windows.Forms.MenuItem menuItemInfoDay;
		private System.Windows.Forms.MenuItem menuItemInfoSep;
		private System.Windows.Forms.MenuItem menuItemInfoWeek;
		private System.Windows.Forms.MenuItem menuItemInfoMonth;
		private System.Windows.Forms.MenuItem menuItemInfoYear;
		private System.Windows.Forms.MenuItem menuItemCalLook;
		private System.Windows.Forms.MenuItem menuItemLookDayOfWeek;
		private System.Windows.Forms.MenuItem menuItemLookDayOfMonth;
		private System.Windows.Forms.MenuItem menuItemLookDayOfYear;
		private System.Windows.Forms.MenuItem menuItemLookWeekOfYear;
		private System.Windows.Forms.MenuItem menuItemLookMonthOfYear;
		private System.Windows.Forms.MenuItem menuItemLookDay;
		private System.Windows.Forms.MenuItem menuItemLookWeek;
		private System.Windows.Forms.MenuItem menuItemLookMonth;
		private System.Windows.Forms.MenuItem menuItemLookYear;
		private System.Windows.Forms.MenuItem menuItemLookSep;
		private System.Windows.Forms.MenuItem menuItemDOWHide;
		private System.Windows.Forms.MenuItem menuItemDOWEnable;
		private System.Windows.Forms.TabPage tabPageCalendarLook2;
		private System.Windows.Forms.Label lblGeneralAppearance;
		/// <summary>
		/// Multi-select list of look appearance ids. Each selection change rebuilds the set of
		/// appearances shown in propertyGridLookAppearance.
		/// </summary>
		private System.Windows.Forms.ListBox listBoxLookAppearances;
		private System.Windows.Forms.PropertyGrid propertyGridLookAppearance;
		private System.Windows.Forms.MenuItem menuItemInfoDayOfYear;
		private System.Windows.Forms.MenuItem menuItemInfoWeekOfYear;
		private System.Windows.Forms.MenuItem menuItemInfoMonthOfYear;
		private System.Windows.Forms.MenuItem menuItemInfoResetSep;
		private System.Windows.Forms.MenuItem menuItemInfoReset;
		private System.Windows.Forms.MenuItem menuItem1;
		private System.Windows.Forms.MenuItem menuItemInfoDOWReset;
		private System.Windows.Forms.MenuItem menuItemLookResetSep;
		private System.Windows.Forms.MenuItem menuItemLookReset;
		/// <summary>
		/// Receives ultraCalendarInfo1 and ultraCalendarLook1 when they are built in
		/// InitializeComponent, and is disposed in Dispose.
		/// </summary>
		System.ComponentModel.IContainer components = null;
		#region Private Members (calendar context menu)

		// Day that was right clicked on.
		private Infragistics.Win.UltraWinSchedule.Day contextMenuDay = null;

		// Day of week that was right clicked on.
		private Infragistics.Win.UltraWinSchedule.DayOfWeek contextMenuDayOfWeek = null;

		// Week that was right clicked on.
		private Infragistics.Win.UltraWinSchedule.Week contextMenuWeek = null;
		/// <summary>
		/// Scroll button style picker, filled from UIElementButtonStyle in Form1_Load and applied
		/// to both calendars by ComboSelectedIndexChanged.
		/// </summary>
		private System.Windows.Forms.ComboBox cboButtonStyle;

		// Month that was right clicked on.
		private Infragistics.Win.UltraWinSchedule.Month contextMenuMonth = null;
		#endregion //Private Members (calendar context menu)

		/// <summary>
		/// InitializeComponent must run first because the statement below touches
		/// chkUseEditContext, which it creates.
		/// </summary>
		public Form1()
		{
			//
			// Required for Windows Form Designer support
			// 
			InitializeComponent();

			//
            // CalendarLook edit context appearance not supported in this complicated of a sample 
			// because the UltraCalendarLook editor pops up a dialog so the Mouse Up event gets missed.
			// Handle the DropDownClosing event and sync the CalendarLook objects manually if you want to support it.
			// 
            this.chkUseEditContext.Enabled = false;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Components are released only on an explicit dispose. When disposing is false, only
			// the base cleanup runs.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}	

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton1 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton2 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton3 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton4 = new Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton();
            this.chkAllowNull = new System.Windows.Forms.CheckBox();
            this.lblFirstDayOfWeek = new System.Windows.Forms.Label();
            this.menuItemInfoWeek = new System.Windows.Forms.MenuItem();
            this.lblDayOfWeekDisplayStyle = new System.Windows.Forms.Label();
            this.lblCalendarAlign = new System.Windows.Forms.Label();
            this.menuItemLookReset = new System.Windows.Forms.MenuItem();
            this.lblDateSelectionType = new System.Windows.Forms.Label();
            this.chkOverrideFont = new System.Windows.Forms.CheckBox();
            this.lblControlSize = new System.Windows.Forms.Label();
            this.menuItemInfoResetSep = new System.Windows.Forms.MenuItem();
            this.lblTextPadding = new System.Windows.Forms.Label();
            this.menuItemLookMonth = new System.Windows.Forms.MenuItem();
            this.lblMinDate = new System.Windows.Forms.Label();
            this.cboMonthPadding = new System.Windows.Forms.ComboBox();
            this.menuItemInfoMonth = new System.Windows.Forms.MenuItem();
            this.menuItemInfoReset = new System.Windows.Forms.MenuItem();
            this.lblFormat = new System.Windows.Forms.Label();
            this.menuItemDOWHide = new System.Windows.Forms.MenuItem();
            this.cboMonthOrientation = new System.Windows.Forms.ComboBox();
            this.trackBarSize = new System.Windows.Forms.TrackBar();
            this.cboSpinIncrement = new System.Windows.Forms.ComboBox();
            this.chkDateButtonArea = new System.Windows.Forms.CheckBox();
            this.menuItemLookMonthOfYear = new System.Windows.Forms.MenuItem();
            this.chkUseEditContext = new System.Windows.Forms.CheckBox();
            this.tabPageGeneral = new System.Windows.Forms.TabPage();
            this.lblScrollButtonStyle = new System.Windows.Forms.Label();
            this.lblTipStyle = new System.Windows.Forms.Label();
            this.lblMonthOrientation = new System.Windows.Forms.Label();
            this.lblDayDisplayStyle = new System.Windows.Forms.Label();
            this.cboButtonStyle = new System.Windows.Forms.ComboBox();
            this.chkScrollButtons = new System.Windows.Forms.CheckBox();
            this.cboTipStyle = new System.Windows.Forms.ComboBox();
            this.chkTrailingDays = new System.Windows.Forms.CheckBox();
            this.chkWeekNumbers = new System.Windows.Forms.CheckBox();
            this.cboDayDisplayStyle = new System.Windows.Forms.ComboBox();
            this.chkWeekSelection = new System.Windows.Forms.CheckBox();
            this.chkMonthSelection = new System.Windows.Forms.CheckBox();
            this.chkMonthPopup = new System.Windows.Forms.CheckBox();
            this.cboSelectTypeDay = new System.Windows.Forms.ComboBox();
            this.menuItemInfoWeekOfYear = new System.Windows.Forms.MenuItem();
            this.cboTextPadding = new System.Windows.Forms.ComboBox();
            this.menuItemLookDayOfWeek = new System.Windows.Forms.MenuItem();
            this.cboDateButtonAction = new System.Windows.Forms.ComboBox();
            this.chkAlignDropDownRight = new System.Windows.Forms.CheckBox();
            this.menuItemInfoDayOfMonth = new System.Windows.Forms.MenuItem();
            this.lblDate = new System.Windows.Forms.Label();
            this.cboBorderStyleMonthHeader = new System.Windows.Forms.ComboBox();
            this.menuItemLookDay = new System.Windows.Forms.MenuItem();
            this.menuItemLookWeek = new System.Windows.Forms.MenuItem();
            this.tabPageCalendarCombo3 = new System.Windows.Forms.TabPage();
            this.btnAddDateButton = new System.Windows.Forms.Button();
            this.txtDateButtonToolTip = new System.Windows.Forms.TextBox();
            this.lblDateButtonToolTip = new System.Windows.Forms.Label();
            this.lblDateButtonCaption = new System.Windows.Forms.Label();
            this.txtDateButtonCaption = new System.Windows.Forms.TextBox();
            this.ultraCalendarComboDateButtonDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.lblDateButtonAction = new System.Windows.Forms.Label();
            this.lblDateButtonType = new System.Windows.Forms.Label();
            this.cboDateButtonType = new System.Windows.Forms.ComboBox();
            this.tabPageCalendarLook = new System.Windows.Forms.TabPage();
            this.lblCalendarLookDescription = new System.Windows.Forms.Label();
            this.chkUseAlternateMonthAppearance = new System.Windows.Forms.CheckBox();
            this.tabPageCalendarCombo2 = new System.Windows.Forms.TabPage();
            this.lblNullDateLabel = new System.Windows.Forms.Label();
            this.txtNullDateLabel = new System.Windows.Forms.TextBox();
            this.cboFormat = new System.Windows.Forms.ComboBox();
            this.cboDateSelectionType = new System.Windows.Forms.ComboBox();
            this.lblSpinValue = new System.Windows.Forms.Label();
            this.lblSpinIncrement = new System.Windows.Forms.Label();
            this.chkSpinButtons = new System.Windows.Forms.CheckBox();
            this.numericUpDownSpinIncrement = new System.Windows.Forms.NumericUpDown();
            this.lblMonthHeaderPadding = new System.Windows.Forms.Label();
            this.propertyGridLookAppearance = new System.Windows.Forms.PropertyGrid();
            this.tabPageCalendarCombo = new System.Windows.Forms.TabPage();
            this.lblBorderStyleDropDown = new System.Windows.Forms.Label();
            this.chkReadOnly = new System.Windows.Forms.CheckBox();
            this.cboBorderStyleDropDown = new System.Windows.Forms.ComboBox();
            this.chkAutoSelect = new System.Windows.Forms.CheckBox();
            this.chkAutoCloseUp = new System.Windows.Forms.CheckBox();
            this.contextMenuCalendar = new System.Windows.Forms.ContextMenu();
            this.menuItemCalInfo = new System.Windows.Forms.MenuItem();
            this.menuItemInfoDayOfWeek = new System.Windows.Forms.MenuItem();
            this.menuItemDOWEnable = new System.Windows.Forms.MenuItem();
            this.menuItem1 = new System.Windows.Forms.MenuItem();
            this.menuItemInfoDOWReset = new System.Windows.Forms.MenuItem();
            this.menuItemInfoDayOfYear = new System.Windows.Forms.MenuItem();
            this.menuItemInfoMonthOfYear = new System.Windows.Forms.MenuItem();
            this.menuItemInfoSep = new System.Windows.Forms.MenuItem();
            this.menuItemInfoDay = new System.Windows.Forms.MenuItem();
            this.menuItemInfoYear = new System.Windows.Forms.MenuItem();
            this.menuItemCalLook = new System.Windows.Forms.MenuItem();
            this.menuItemLookDayOfMonth = new System.Windows.Forms.MenuItem();
            this.menuItemLookDayOfYear = new System.Windows.Forms.MenuItem();
            this.menuItemLookWeekOfYear = new System.Windows.Forms.MenuItem();
            this.menuItemLookSep = new System.Windows.Forms.MenuItem();
            this.menuItemLookYear = new System.Windows.Forms.MenuItem();
            this.menuItemLookResetSep = new System.Windows.Forms.MenuItem();
            this.lblMinimumDaySize = new System.Windows.Forms.Label();
            this.cboMinimumDaySize = new System.Windows.Forms.ComboBox();
            this.cboDayOfWeekCaptionStyle = new System.Windows.Forms.ComboBox();
            this.lblSelectTypeDay = new System.Windows.Forms.Label();
            this.ultraCalendarComboMinDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.cboFontSize = new System.Windows.Forms.ComboBox();
            this.cboMonthDimensions = new System.Windows.Forms.ComboBox();
            this.lblDayOfWeekCaptionStyle = new System.Windows.Forms.Label();
            this.lblMaxDate = new System.Windows.Forms.Label();
            this.chkMonthHeaders = new System.Windows.Forms.CheckBox();
            this.chkPlaceHolders = new System.Windows.Forms.CheckBox();
            this.cboMonthHeaderPadding = new System.Windows.Forms.ComboBox();
            this.lblMonthPadding = new System.Windows.Forms.Label();
            this.cboFirstDayOfWeek = new System.Windows.Forms.ComboBox();
            this.cboWeekRule = new System.Windows.Forms.ComboBox();
            this.cboBorderStyleMonthPopup = new System.Windows.Forms.ComboBox();
            this.ultraCalendarCombo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            this.ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
            this.lblResizeMode = new System.Windows.Forms.Label();
            this.tabPageCalendarLook2 = new System.Windows.Forms.TabPage();
            this.listBoxLookAppearances = new System.Windows.Forms.ListBox();
            this.lblGeneralAppearance = new System.Windows.Forms.Label();
            this.lblMonthDimensions = new System.Windows.Forms.Label();
            this.cboMonthHeaderCaptionStyle = new System.Windows.Forms.ComboBox();
            this.lblMonthPopupBorderStyle = new System.Windows.Forms.Label();
            this.cboResizeMode = new System.Windows.Forms.ComboBox();
            this.tabPageSize = new System.Windows.Forms.TabPage();
            this.cboFontName = new System.Windows.Forms.ComboBox();
            this.lblFontSize = new System.Windows.Forms.Label();
            this.lblFontName = new System.Windows.Forms.Label();
            this.lblMonthHeaderCaptionStyle = new System.Windows.Forms.Label();
            this.cboBorderStyleDay = new System.Windows.Forms.ComboBox();
            this.lblBorderStyleDay = new System.Windows.Forms.Label();
            this.lblMonthHeaderBorderStyle = new System.Windows.Forms.Label();
            this.ultraMonthViewMulti1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
            this.cboCalendarAlign = new System.Windows.Forms.ComboBox();
            this.ultraCalendarComboMaxDate = new Infragistics.Win.UltraWinSchedule.UltraCalendarCombo();
            this.tabControl1 = new System.Windows.Forms.TabControl();
            this.tabPageCalendarInfo = new System.Windows.Forms.TabPage();
            this.label1 = new System.Windows.Forms.Label();
            this.lblWeekRule = new System.Windows.Forms.Label();
            this.tabPageBorderStyles = new System.Windows.Forms.TabPage();
            this.lblBorderStyle = new System.Windows.Forms.Label();
            this.cboBorderStyle = new System.Windows.Forms.ComboBox();
            this.tabPageMonthViewMulti = new System.Windows.Forms.TabPage();
            this.chkAllowFocus = new System.Windows.Forms.CheckBox();
            this.tabPageHeaders = new System.Windows.Forms.TabPage();
            this.cboDayOfWeekDisplayStyle = new System.Windows.Forms.ComboBox();
            ((System.ComponentModel.ISupportInitialize)(this.trackBarSize)).BeginInit();
            this.tabPageGeneral.SuspendLayout();
            this.tabPageCalendarCombo3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarComboDateButtonDate)).BeginInit();
            this.tabPageCalendarLook.SuspendLayout();
            this.tabPageCalendarCombo2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSpinIncrement)).BeginInit();
            this.tabPageCalendarCombo.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarComboMinDate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo1)).BeginInit();
            this.tabPageCalendarLook2.SuspendLayout();
            this.tabPageSize.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarComboMaxDate)).BeginInit();
            this.tabControl1.SuspendLayout();
            this.tabPageCalendarInfo.SuspendLayout();
            this.tabPageBorderStyles.SuspendLayout();
            this.tabPageMonthViewMulti.SuspendLayout();
            this.tabPageHeaders.SuspendLayout();
            this.SuspendLayout();
            // 
            // chkAllowNull
            // 
            this.chkAllowNull.Checked = true;
            this.chkAllowNull.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkAllowNull, "chkAllowNull");
            this.chkAllowNull.Name = "chkAllowNull";
            this.chkAllowNull.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // lblFirstDayOfWeek
            // 
            resources.ApplyResources(this.lblFirstDayOfWeek, "lblFirstDayOfWeek");
            this.lblFirstDayOfWeek.Name = "lblFirstDayOfWeek";
            // 
            // menuItemInfoWeek
            // 
            this.menuItemInfoWeek.Checked = true;
            this.menuItemInfoWeek.Index = 7;
            resources.ApplyResources(this.menuItemInfoWeek, "menuItemInfoWeek");
            this.menuItemInfoWeek.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // lblDayOfWeekDisplayStyle
            // 
            resources.ApplyResources(this.lblDayOfWeekDisplayStyle, "lblDayOfWeekDisplayStyle");
            this.lblDayOfWeekDisplayStyle.Name = "lblDayOfWeekDisplayStyle";
            // 
            // lblCalendarAlign
            // 
            resources.ApplyResources(this.lblCalendarAlign, "lblCalendarAlign");
            this.lblCalendarAlign.Name = "lblCalendarAlign";
            // 
            // menuItemLookReset
            // 
            this.menuItemLookReset.Index = 11;
            resources.ApplyResources(this.menuItemLookReset, "menuItemLookReset");
            this.menuItemLookReset.Click += new System.EventHandler(this.menuItemLookReset_Click);
            // 
            // lblDateSelectionType
            // 
            resources.ApplyResources(this.lblDateSelectionType, "lblDateSelectionType");
            this.lblDateSelectionType.Name = "lblDateSelectionType";
            // 
            // chkOverrideFont
            // 
            this.chkOverrideFont.Checked = true;
            this.chkOverrideFont.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkOverrideFont, "chkOverrideFont");
            this.chkOverrideFont.Name = "chkOverrideFont";
            this.chkOverrideFont.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // lblControlSize
            // 
            resources.ApplyResources(this.lblControlSize, "lblControlSize");
            this.lblControlSize.Name = "lblControlSize";
            // 
            // menuItemInfoResetSep
            // 
            this.menuItemInfoResetSep.Index = 10;
            resources.ApplyResources(this.menuItemInfoResetSep, "menuItemInfoResetSep");
            // 
            // lblTextPadding
            // 
            resources.ApplyResources(this.lblTextPadding, "lblTextPadding");
            this.lblTextPadding.Name = "lblTextPadding";
            // 
            // menuItemLookMonth
            // 
            this.menuItemLookMonth.Index = 8;
            resources.ApplyResources(this.menuItemLookMonth, "menuItemLookMonth");
            this.menuItemLookMonth.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // lblMinDate
            // 
            resources.ApplyResources(this.lblMinDate, "lblMinDate");
            this.lblMinDate.Name = "lblMinDate";
            // 
            // cboMonthPadding
            // 
            this.cboMonthPadding.DropDownWidth = 144;
            this.cboMonthPadding.Items.AddRange(new object[] {
            resources.GetString("cboMonthPadding.Items"),
            resources.GetString("cboMonthPadding.Items1"),
            resources.GetString("cboMonthPadding.Items2"),
            resources.GetString("cboMonthPadding.Items3"),
            resources.GetString("cboMonthPadding.Items4"),
            resources.GetString("cboMonthPadding.Items5")});
            resources.ApplyResources(this.cboMonthPadding, "cboMonthPadding");
            this.cboMonthPadding.Name = "cboMonthPadding";
            this.cboMonthPadding.SelectedIndexChanged += new System.EventHandler(this.SizeComboSelectedIndexChange);
            // 
            // menuItemInfoMonth
            // 
            this.menuItemInfoMonth.Checked = true;
            this.menuItemInfoMonth.Index = 8;
            resources.ApplyResources(this.menuItemInfoMonth, "menuItemInfoMonth");
            this.menuItemInfoMonth.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // menuItemInfoReset
            // 
            this.menuItemInfoReset.Index = 11;
            resources.ApplyResources(this.menuItemInfoReset, "menuItemInfoReset");
            this.menuItemInfoReset.Click += new System.EventHandler(this.menuItemInfoReset_Click);
            // 
            // lblFormat
            // 
            resources.ApplyResources(this.lblFormat, "lblFormat");
            this.lblFormat.Name = "lblFormat";
            // 
            // menuItemDOWHide
            // 
            this.menuItemDOWHide.Checked = true;
            this.menuItemDOWHide.Index = 0;
            resources.ApplyResources(this.menuItemDOWHide, "menuItemDOWHide");
            this.menuItemDOWHide.Click += new System.EventHandler(this.menuItemDOWHide_Click);
            // 
            // cboMonthOrientation
            // 
            this.cboMonthOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboMonthOrientation.DropDownWidth = 196;
            resources.ApplyResources(this.cboMonthOrientation, "cboMonthOrientation");
            this.cboMonthOrientation.Name = "cboMonthOrientation";
            this.cboMonthOrientation.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // trackBarSize
            // 
            resources.ApplyResources(this.trackBarSize, "trackBarSize");
            this.trackBarSize.Maximum = 1000;
            this.trackBarSize.Minimum = 150;
            this.trackBarSize.Name = "trackBarSize";
            this.trackBarSize.TickFrequency = 50;
            this.trackBarSize.Value = 150;
            this.trackBarSize.Scroll += new System.EventHandler(this.trackBarWidth_Scroll);
            // 
            // cboSpinIncrement
            // 
            this.cboSpinIncrement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboSpinIncrement.DropDownWidth = 172;
            resources.ApplyResources(this.cboSpinIncrement, "cboSpinIncrement");
            this.cboSpinIncrement.Name = "cboSpinIncrement";
            this.cboSpinIncrement.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // chkDateButtonArea
            // 
            this.chkDateButtonArea.Checked = true;
            this.chkDateButtonArea.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkDateButtonArea, "chkDateButtonArea");
            this.chkDateButtonArea.Name = "chkDateButtonArea";
            this.chkDateButtonArea.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // menuItemLookMonthOfYear
            // 
            this.menuItemLookMonthOfYear.Index = 4;
            resources.ApplyResources(this.menuItemLookMonthOfYear, "menuItemLookMonthOfYear");
            this.menuItemLookMonthOfYear.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // chkUseEditContext
            // 
            resources.ApplyResources(this.chkUseEditContext, "chkUseEditContext");
            this.chkUseEditContext.Name = "chkUseEditContext";
            this.chkUseEditContext.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // tabPageGeneral
            // 
            this.tabPageGeneral.Controls.Add(this.lblScrollButtonStyle);
            this.tabPageGeneral.Controls.Add(this.lblTipStyle);
            this.tabPageGeneral.Controls.Add(this.lblMonthOrientation);
            this.tabPageGeneral.Controls.Add(this.lblDayDisplayStyle);
            this.tabPageGeneral.Controls.Add(this.cboButtonStyle);
            this.tabPageGeneral.Controls.Add(this.chkScrollButtons);
            this.tabPageGeneral.Controls.Add(this.cboTipStyle);
            this.tabPageGeneral.Controls.Add(this.chkTrailingDays);
            this.tabPageGeneral.Controls.Add(this.chkWeekNumbers);
            this.tabPageGeneral.Controls.Add(this.chkOverrideFont);
            this.tabPageGeneral.Controls.Add(this.cboMonthOrientation);
            this.tabPageGeneral.Controls.Add(this.cboDayDisplayStyle);
            this.tabPageGeneral.Controls.Add(this.chkWeekSelection);
            this.tabPageGeneral.Controls.Add(this.chkMonthSelection);
            resources.ApplyResources(this.tabPageGeneral, "tabPageGeneral");
            this.tabPageGeneral.Name = "tabPageGeneral";
            // 
            // lblScrollButtonStyle
            // 
            resources.ApplyResources(this.lblScrollButtonStyle, "lblScrollButtonStyle");
            this.lblScrollButtonStyle.Name = "lblScrollButtonStyle";
            // 
            // lblTipStyle
            // 
            resources.ApplyResources(this.lblTipStyle, "lblTipStyle");
            this.lblTipStyle.Name = "lblTipStyle";
            // 
            // lblMonthOrientation
            // 
            resources.ApplyResources(this.lblMonthOrientation, "lblMonthOrientation");
            this.lblMonthOrientation.Name = "lblMonthOrientation";
            // 
            // lblDayDisplayStyle
            // 
            resources.ApplyResources(this.lblDayDisplayStyle, "lblDayDisplayStyle");
            this.lblDayDisplayStyle.Name = "lblDayDisplayStyle";
            // 
            // cboButtonStyle
            // 
            this.cboButtonStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboButtonStyle.DropDownWidth = 196;
            resources.ApplyResources(this.cboButtonStyle, "cboButtonStyle");
            this.cboButtonStyle.Name = "cboButtonStyle";
            this.cboButtonStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // chkScrollButtons
            // 
            this.chkScrollButtons.Checked = true;
            this.chkScrollButtons.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkScrollButtons, "chkScrollButtons");
            this.chkScrollButtons.Name = "chkScrollButtons";
            this.chkScrollButtons.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // cboTipStyle
            // 
            this.cboTipStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboTipStyle.DropDownWidth = 196;
            resources.ApplyResources(this.cboTipStyle, "cboTipStyle");
            this.cboTipStyle.Name = "cboTipStyle";
            this.cboTipStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // chkTrailingDays
            // 
            this.chkTrailingDays.Checked = true;
            this.chkTrailingDays.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkTrailingDays, "chkTrailingDays");
            this.chkTrailingDays.Name = "chkTrailingDays";
            this.chkTrailingDays.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // chkWeekNumbers
            // 
            resources.ApplyResources(this.chkWeekNumbers, "chkWeekNumbers");
            this.chkWeekNumbers.Name = "chkWeekNumbers";
            this.chkWeekNumbers.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // cboDayDisplayStyle
            // 
            this.cboDayDisplayStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDayDisplayStyle.DropDownWidth = 196;
            resources.ApplyResources(this.cboDayDisplayStyle, "cboDayDisplayStyle");
            this.cboDayDisplayStyle.Name = "cboDayDisplayStyle";
            this.cboDayDisplayStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // chkWeekSelection
            // 
            this.chkWeekSelection.Checked = true;
            this.chkWeekSelection.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkWeekSelection, "chkWeekSelection");
            this.chkWeekSelection.Name = "chkWeekSelection";
            this.chkWeekSelection.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // chkMonthSelection
            // 
            this.chkMonthSelection.Checked = true;
            this.chkMonthSelection.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkMonthSelection, "chkMonthSelection");
            this.chkMonthSelection.Name = "chkMonthSelection";
            this.chkMonthSelection.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // chkMonthPopup
            // 
            this.chkMonthPopup.Checked = true;
            this.chkMonthPopup.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkMonthPopup, "chkMonthPopup");
            this.chkMonthPopup.Name = "chkMonthPopup";
            this.chkMonthPopup.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // cboSelectTypeDay
            // 
            this.cboSelectTypeDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboSelectTypeDay.DropDownWidth = 188;
            resources.ApplyResources(this.cboSelectTypeDay, "cboSelectTypeDay");
            this.cboSelectTypeDay.Name = "cboSelectTypeDay";
            this.cboSelectTypeDay.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // menuItemInfoWeekOfYear
            // 
            this.menuItemInfoWeekOfYear.Checked = true;
            this.menuItemInfoWeekOfYear.Index = 3;
            resources.ApplyResources(this.menuItemInfoWeekOfYear, "menuItemInfoWeekOfYear");
            this.menuItemInfoWeekOfYear.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // cboTextPadding
            // 
            this.cboTextPadding.DropDownWidth = 144;
            this.cboTextPadding.Items.AddRange(new object[] {
            resources.GetString("cboTextPadding.Items"),
            resources.GetString("cboTextPadding.Items1"),
            resources.GetString("cboTextPadding.Items2"),
            resources.GetString("cboTextPadding.Items3"),
            resources.GetString("cboTextPadding.Items4"),
            resources.GetString("cboTextPadding.Items5"),
            resources.GetString("cboTextPadding.Items6"),
            resources.GetString("cboTextPadding.Items7")});
            resources.ApplyResources(this.cboTextPadding, "cboTextPadding");
            this.cboTextPadding.Name = "cboTextPadding";
            this.cboTextPadding.SelectedIndexChanged += new System.EventHandler(this.SizeComboSelectedIndexChange);
            // 
            // menuItemLookDayOfWeek
            // 
            this.menuItemLookDayOfWeek.Index = 0;
            resources.ApplyResources(this.menuItemLookDayOfWeek, "menuItemLookDayOfWeek");
            this.menuItemLookDayOfWeek.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // cboDateButtonAction
            // 
            this.cboDateButtonAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDateButtonAction.DropDownWidth = 164;
            resources.ApplyResources(this.cboDateButtonAction, "cboDateButtonAction");
            this.cboDateButtonAction.Name = "cboDateButtonAction";
            // 
            // chkAlignDropDownRight
            // 
            this.chkAlignDropDownRight.Checked = true;
            this.chkAlignDropDownRight.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkAlignDropDownRight, "chkAlignDropDownRight");
            this.chkAlignDropDownRight.Name = "chkAlignDropDownRight";
            this.chkAlignDropDownRight.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // menuItemInfoDayOfMonth
            // 
            this.menuItemInfoDayOfMonth.Checked = true;
            this.menuItemInfoDayOfMonth.Index = 1;
            resources.ApplyResources(this.menuItemInfoDayOfMonth, "menuItemInfoDayOfMonth");
            this.menuItemInfoDayOfMonth.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // lblDate
            // 
            resources.ApplyResources(this.lblDate, "lblDate");
            this.lblDate.Name = "lblDate";
            // 
            // cboBorderStyleMonthHeader
            // 
            this.cboBorderStyleMonthHeader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboBorderStyleMonthHeader.DropDownWidth = 136;
            resources.ApplyResources(this.cboBorderStyleMonthHeader, "cboBorderStyleMonthHeader");
            this.cboBorderStyleMonthHeader.Name = "cboBorderStyleMonthHeader";
            this.cboBorderStyleMonthHeader.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // menuItemLookDay
            // 
            this.menuItemLookDay.Index = 6;
            resources.ApplyResources(this.menuItemLookDay, "menuItemLookDay");
            this.menuItemLookDay.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // menuItemLookWeek
            // 
            this.menuItemLookWeek.Index = 7;
            resources.ApplyResources(this.menuItemLookWeek, "menuItemLookWeek");
            this.menuItemLookWeek.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // tabPageCalendarCombo3
            // 
            this.tabPageCalendarCombo3.Controls.Add(this.btnAddDateButton);
            this.tabPageCalendarCombo3.Controls.Add(this.txtDateButtonToolTip);
            this.tabPageCalendarCombo3.Controls.Add(this.lblDateButtonToolTip);
            this.tabPageCalendarCombo3.Controls.Add(this.lblDateButtonCaption);
            this.tabPageCalendarCombo3.Controls.Add(this.txtDateButtonCaption);
            this.tabPageCalendarCombo3.Controls.Add(this.lblDate);
            this.tabPageCalendarCombo3.Controls.Add(this.ultraCalendarComboDateButtonDate);
            this.tabPageCalendarCombo3.Controls.Add(this.lblDateButtonAction);
            this.tabPageCalendarCombo3.Controls.Add(this.lblDateButtonType);
            this.tabPageCalendarCombo3.Controls.Add(this.cboDateButtonAction);
            this.tabPageCalendarCombo3.Controls.Add(this.cboDateButtonType);
            resources.ApplyResources(this.tabPageCalendarCombo3, "tabPageCalendarCombo3");
            this.tabPageCalendarCombo3.Name = "tabPageCalendarCombo3";
            // 
            // btnAddDateButton
            // 
            resources.ApplyResources(this.btnAddDateButton, "btnAddDateButton");
            this.btnAddDateButton.Name = "btnAddDateButton";
            this.btnAddDateButton.Click += new System.EventHandler(this.btnAddDateButton_Click);
            // 
            // txtDateButtonToolTip
            // 
            resources.ApplyResources(this.txtDateButtonToolTip, "txtDateButtonToolTip");
            this.txtDateButtonToolTip.Name = "txtDateButtonToolTip";
            // 
            // lblDateButtonToolTip
            // 
            resources.ApplyResources(this.lblDateButtonToolTip, "lblDateButtonToolTip");
            this.lblDateButtonToolTip.Name = "lblDateButtonToolTip";
            // 
            // lblDateButtonCaption
            // 
            resources.ApplyResources(this.lblDateButtonCaption, "lblDateButtonCaption");
            this.lblDateButtonCaption.Name = "lblDateButtonCaption";
            // 
            // txtDateButtonCaption
            // 
            resources.ApplyResources(this.txtDateButtonCaption, "txtDateButtonCaption");
            this.txtDateButtonCaption.Name = "txtDateButtonCaption";
            // 
            // ultraCalendarComboDateButtonDate
            // 
            this.ultraCalendarComboDateButtonDate.AllowNull = false;
            this.ultraCalendarComboDateButtonDate.DateButtons.Add(dateButton1);
            this.ultraCalendarComboDateButtonDate.Format = "ddd MM/dd/yyyy";
            resources.ApplyResources(this.ultraCalendarComboDateButtonDate, "ultraCalendarComboDateButtonDate");
            this.ultraCalendarComboDateButtonDate.Name = "ultraCalendarComboDateButtonDate";
            this.ultraCalendarComboDateButtonDate.NonAutoSizeHeight = 20;
            this.ultraCalendarComboDateButtonDate.NullDateLabel = "{Only For Custom Type Buttons}";
            this.ultraCalendarComboDateButtonDate.Value = new System.DateTime(2001, 10, 8, 0, 0, 0, 0);
            // 
            // lblDateButtonAction
            // 
            resources.ApplyResources(this.lblDateButtonAction, "lblDateButtonAction");
            this.lblDateButtonAction.Name = "lblDateButtonAction";
            // 
            // lblDateButtonType
            // 
            resources.ApplyResources(this.lblDateButtonType, "lblDateButtonType");
            this.lblDateButtonType.Name = "lblDateButtonType";
            // 
            // cboDateButtonType
            // 
            this.cboDateButtonType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDateButtonType.DropDownWidth = 188;
            resources.ApplyResources(this.cboDateButtonType, "cboDateButtonType");
            this.cboDateButtonType.Name = "cboDateButtonType";
            // 
            // tabPageCalendarLook
            // 
            this.tabPageCalendarLook.Controls.Add(this.lblCalendarLookDescription);
            this.tabPageCalendarLook.Controls.Add(this.chkUseAlternateMonthAppearance);
            resources.ApplyResources(this.tabPageCalendarLook, "tabPageCalendarLook");
            this.tabPageCalendarLook.Name = "tabPageCalendarLook";
            // 
            // lblCalendarLookDescription
            // 
            resources.ApplyResources(this.lblCalendarLookDescription, "lblCalendarLookDescription");
            this.lblCalendarLookDescription.Name = "lblCalendarLookDescription";
            // 
            // chkUseAlternateMonthAppearance
            // 
            resources.ApplyResources(this.chkUseAlternateMonthAppearance, "chkUseAlternateMonthAppearance");
            this.chkUseAlternateMonthAppearance.Name = "chkUseAlternateMonthAppearance";
            this.chkUseAlternateMonthAppearance.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // tabPageCalendarCombo2
            // 
            this.tabPageCalendarCombo2.Controls.Add(this.lblNullDateLabel);
            this.tabPageCalendarCombo2.Controls.Add(this.lblFormat);
            this.tabPageCalendarCombo2.Controls.Add(this.chkAllowNull);
            this.tabPageCalendarCombo2.Controls.Add(this.lblDateSelectionType);
            this.tabPageCalendarCombo2.Controls.Add(this.txtNullDateLabel);
            this.tabPageCalendarCombo2.Controls.Add(this.cboFormat);
            this.tabPageCalendarCombo2.Controls.Add(this.cboDateSelectionType);
            this.tabPageCalendarCombo2.Controls.Add(this.lblSpinValue);
            this.tabPageCalendarCombo2.Controls.Add(this.lblSpinIncrement);
            this.tabPageCalendarCombo2.Controls.Add(this.chkSpinButtons);
            this.tabPageCalendarCombo2.Controls.Add(this.numericUpDownSpinIncrement);
            this.tabPageCalendarCombo2.Controls.Add(this.cboSpinIncrement);
            resources.ApplyResources(this.tabPageCalendarCombo2, "tabPageCalendarCombo2");
            this.tabPageCalendarCombo2.Name = "tabPageCalendarCombo2";
            // 
            // lblNullDateLabel
            // 
            resources.ApplyResources(this.lblNullDateLabel, "lblNullDateLabel");
            this.lblNullDateLabel.Name = "lblNullDateLabel";
            // 
            // txtNullDateLabel
            // 
            resources.ApplyResources(this.txtNullDateLabel, "txtNullDateLabel");
            this.txtNullDateLabel.Name = "txtNullDateLabel";
            this.txtNullDateLabel.TextChanged += new System.EventHandler(this.txtNullDateLabel_TextChanged);
            // 
            // cboFormat
            // 
            this.cboFormat.DropDownWidth = 192;
            this.cboFormat.Items.AddRange(new object[] {
            resources.GetString("cboFormat.Items"),
            resources.GetString("cboFormat.Items1"),
            resources.GetString("cboFormat.Items2"),
            resources.GetString("cboFormat.Items3"),
            resources.GetString("cboFormat.Items4"),
            resources.GetString("cboFormat.Items5"),
            resources.GetString("cboFormat.Items6")});
            resources.ApplyResources(this.cboFormat, "cboFormat");
            this.cboFormat.Name = "cboFormat";
            this.cboFormat.SelectedIndexChanged += new System.EventHandler(this.cboFormat_SelectedIndexChanged);
            this.cboFormat.TextChanged += new System.EventHandler(this.cboFormat_TextChanged);
            // 
            // cboDateSelectionType
            // 
            this.cboDateSelectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDateSelectionType.DropDownWidth = 192;
            resources.ApplyResources(this.cboDateSelectionType, "cboDateSelectionType");
            this.cboDateSelectionType.Name = "cboDateSelectionType";
            this.cboDateSelectionType.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // lblSpinValue
            // 
            resources.ApplyResources(this.lblSpinValue, "lblSpinValue");
            this.lblSpinValue.Name = "lblSpinValue";
            // 
            // lblSpinIncrement
            // 
            resources.ApplyResources(this.lblSpinIncrement, "lblSpinIncrement");
            this.lblSpinIncrement.Name = "lblSpinIncrement";
            // 
            // chkSpinButtons
            // 
            resources.ApplyResources(this.chkSpinButtons, "chkSpinButtons");
            this.chkSpinButtons.Name = "chkSpinButtons";
            this.chkSpinButtons.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // numericUpDownSpinIncrement
            // 
            resources.ApplyResources(this.numericUpDownSpinIncrement, "numericUpDownSpinIncrement");
            this.numericUpDownSpinIncrement.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.numericUpDownSpinIncrement.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.numericUpDownSpinIncrement.Name = "numericUpDownSpinIncrement";
            this.numericUpDownSpinIncrement.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.numericUpDownSpinIncrement.ValueChanged += new System.EventHandler(this.numericUpDownSpinIncrement_ValueChanged);
            // 
            // lblMonthHeaderPadding
            // 
            resources.ApplyResources(this.lblMonthHeaderPadding, "lblMonthHeaderPadding");
            this.lblMonthHeaderPadding.Name = "lblMonthHeaderPadding";
            // 
            // propertyGridLookAppearance
            // 
            resources.ApplyResources(this.propertyGridLookAppearance, "propertyGridLookAppearance");
            this.propertyGridLookAppearance.LineColor = System.Drawing.SystemColors.ScrollBar;
            this.propertyGridLookAppearance.Name = "propertyGridLookAppearance";
            this.propertyGridLookAppearance.PropertySort = System.Windows.Forms.PropertySort.Alphabetical;
            this.propertyGridLookAppearance.ToolbarVisible = false;
            // 
            // tabPageCalendarCombo
            // 
            this.tabPageCalendarCombo.Controls.Add(this.lblTextPadding);
            this.tabPageCalendarCombo.Controls.Add(this.lblBorderStyleDropDown);
            this.tabPageCalendarCombo.Controls.Add(this.cboTextPadding);
            this.tabPageCalendarCombo.Controls.Add(this.chkUseEditContext);
            this.tabPageCalendarCombo.Controls.Add(this.chkReadOnly);
            this.tabPageCalendarCombo.Controls.Add(this.chkAlignDropDownRight);
            this.tabPageCalendarCombo.Controls.Add(this.cboBorderStyleDropDown);
            this.tabPageCalendarCombo.Controls.Add(this.chkDateButtonArea);
            this.tabPageCalendarCombo.Controls.Add(this.chkAutoSelect);
            this.tabPageCalendarCombo.Controls.Add(this.chkAutoCloseUp);
            resources.ApplyResources(this.tabPageCalendarCombo, "tabPageCalendarCombo");
            this.tabPageCalendarCombo.Name = "tabPageCalendarCombo";
            // 
            // lblBorderStyleDropDown
            // 
            resources.ApplyResources(this.lblBorderStyleDropDown, "lblBorderStyleDropDown");
            this.lblBorderStyleDropDown.Name = "lblBorderStyleDropDown";
            // 
            // chkReadOnly
            // 
            resources.ApplyResources(this.chkReadOnly, "chkReadOnly");
            this.chkReadOnly.Name = "chkReadOnly";
            this.chkReadOnly.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // cboBorderStyleDropDown
            // 
            this.cboBorderStyleDropDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboBorderStyleDropDown.DropDownWidth = 192;
            resources.ApplyResources(this.cboBorderStyleDropDown, "cboBorderStyleDropDown");
            this.cboBorderStyleDropDown.Name = "cboBorderStyleDropDown";
            this.cboBorderStyleDropDown.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // chkAutoSelect
            // 
            this.chkAutoSelect.Checked = true;
            this.chkAutoSelect.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkAutoSelect, "chkAutoSelect");
            this.chkAutoSelect.Name = "chkAutoSelect";
            this.chkAutoSelect.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // chkAutoCloseUp
            // 
            this.chkAutoCloseUp.Checked = true;
            this.chkAutoCloseUp.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkAutoCloseUp, "chkAutoCloseUp");
            this.chkAutoCloseUp.Name = "chkAutoCloseUp";
            this.chkAutoCloseUp.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // contextMenuCalendar
            // 
            this.contextMenuCalendar.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemCalInfo,
            this.menuItemCalLook});
            // 
            // menuItemCalInfo
            // 
            this.menuItemCalInfo.Index = 0;
            this.menuItemCalInfo.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemInfoDayOfWeek,
            this.menuItemInfoDayOfMonth,
            this.menuItemInfoDayOfYear,
            this.menuItemInfoWeekOfYear,
            this.menuItemInfoMonthOfYear,
            this.menuItemInfoSep,
            this.menuItemInfoDay,
            this.menuItemInfoWeek,
            this.menuItemInfoMonth,
            this.menuItemInfoYear,
            this.menuItemInfoResetSep,
            this.menuItemInfoReset});
            resources.ApplyResources(this.menuItemCalInfo, "menuItemCalInfo");
            // 
            // menuItemInfoDayOfWeek
            // 
            this.menuItemInfoDayOfWeek.Index = 0;
            this.menuItemInfoDayOfWeek.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemDOWHide,
            this.menuItemDOWEnable,
            this.menuItem1,
            this.menuItemInfoDOWReset});
            resources.ApplyResources(this.menuItemInfoDayOfWeek, "menuItemInfoDayOfWeek");
            // 
            // menuItemDOWEnable
            // 
            this.menuItemDOWEnable.Checked = true;
            this.menuItemDOWEnable.Index = 1;
            resources.ApplyResources(this.menuItemDOWEnable, "menuItemDOWEnable");
            this.menuItemDOWEnable.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // menuItem1
            // 
            this.menuItem1.Index = 2;
            resources.ApplyResources(this.menuItem1, "menuItem1");
            // 
            // menuItemInfoDOWReset
            // 
            this.menuItemInfoDOWReset.Index = 3;
            resources.ApplyResources(this.menuItemInfoDOWReset, "menuItemInfoDOWReset");
            this.menuItemInfoDOWReset.Click += new System.EventHandler(this.menuItemInfoDOWReset_Click);
            // 
            // menuItemInfoDayOfYear
            // 
            this.menuItemInfoDayOfYear.Checked = true;
            this.menuItemInfoDayOfYear.Index = 2;
            resources.ApplyResources(this.menuItemInfoDayOfYear, "menuItemInfoDayOfYear");
            this.menuItemInfoDayOfYear.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // menuItemInfoMonthOfYear
            // 
            this.menuItemInfoMonthOfYear.Checked = true;
            this.menuItemInfoMonthOfYear.Index = 4;
            resources.ApplyResources(this.menuItemInfoMonthOfYear, "menuItemInfoMonthOfYear");
            this.menuItemInfoMonthOfYear.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // menuItemInfoSep
            // 
            this.menuItemInfoSep.Index = 5;
            resources.ApplyResources(this.menuItemInfoSep, "menuItemInfoSep");
            // 
            // menuItemInfoDay
            // 
            this.menuItemInfoDay.Checked = true;
            this.menuItemInfoDay.Index = 6;
            resources.ApplyResources(this.menuItemInfoDay, "menuItemInfoDay");
            this.menuItemInfoDay.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // menuItemInfoYear
            // 
            this.menuItemInfoYear.Checked = true;
            this.menuItemInfoYear.Index = 9;
            resources.ApplyResources(this.menuItemInfoYear, "menuItemInfoYear");
            this.menuItemInfoYear.Click += new System.EventHandler(this.InfoEnabledChange);
            // 
            // menuItemCalLook
            // 
            this.menuItemCalLook.Index = 1;
            this.menuItemCalLook.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.menuItemLookDayOfWeek,
            this.menuItemLookDayOfMonth,
            this.menuItemLookDayOfYear,
            this.menuItemLookWeekOfYear,
            this.menuItemLookMonthOfYear,
            this.menuItemLookSep,
            this.menuItemLookDay,
            this.menuItemLookWeek,
            this.menuItemLookMonth,
            this.menuItemLookYear,
            this.menuItemLookResetSep,
            this.menuItemLookReset});
            resources.ApplyResources(this.menuItemCalLook, "menuItemCalLook");
            // 
            // menuItemLookDayOfMonth
            // 
            this.menuItemLookDayOfMonth.Index = 1;
            resources.ApplyResources(this.menuItemLookDayOfMonth, "menuItemLookDayOfMonth");
            this.menuItemLookDayOfMonth.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // menuItemLookDayOfYear
            // 
            this.menuItemLookDayOfYear.Index = 2;
            resources.ApplyResources(this.menuItemLookDayOfYear, "menuItemLookDayOfYear");
            this.menuItemLookDayOfYear.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // menuItemLookWeekOfYear
            // 
            this.menuItemLookWeekOfYear.Index = 3;
            resources.ApplyResources(this.menuItemLookWeekOfYear, "menuItemLookWeekOfYear");
            this.menuItemLookWeekOfYear.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // menuItemLookSep
            // 
            this.menuItemLookSep.Index = 5;
            resources.ApplyResources(this.menuItemLookSep, "menuItemLookSep");
            // 
            // menuItemLookYear
            // 
            this.menuItemLookYear.Index = 9;
            resources.ApplyResources(this.menuItemLookYear, "menuItemLookYear");
            this.menuItemLookYear.Click += new System.EventHandler(this.LookAppearanceSelect);
            // 
            // menuItemLookResetSep
            // 
            this.menuItemLookResetSep.Index = 10;
            resources.ApplyResources(this.menuItemLookResetSep, "menuItemLookResetSep");
            // 
            // lblMinimumDaySize
            // 
            resources.ApplyResources(this.lblMinimumDaySize, "lblMinimumDaySize");
            this.lblMinimumDaySize.Name = "lblMinimumDaySize";
            // 
            // cboMinimumDaySize
            // 
            this.cboMinimumDaySize.DropDownWidth = 80;
            this.cboMinimumDaySize.Items.AddRange(new object[] {
            resources.GetString("cboMinimumDaySize.Items"),
            resources.GetString("cboMinimumDaySize.Items1"),
            resources.GetString("cboMinimumDaySize.Items2"),
            resources.GetString("cboMinimumDaySize.Items3"),
            resources.GetString("cboMinimumDaySize.Items4"),
            resources.GetString("cboMinimumDaySize.Items5"),
            resources.GetString("cboMinimumDaySize.Items6")});
            resources.ApplyResources(this.cboMinimumDaySize, "cboMinimumDaySize");
            this.cboMinimumDaySize.Name = "cboMinimumDaySize";
            this.cboMinimumDaySize.SelectedIndexChanged += new System.EventHandler(this.SizeComboSelectedIndexChange);
            // 
            // cboDayOfWeekCaptionStyle
            // 
            this.cboDayOfWeekCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDayOfWeekCaptionStyle.DropDownWidth = 220;
            resources.ApplyResources(this.cboDayOfWeekCaptionStyle, "cboDayOfWeekCaptionStyle");
            this.cboDayOfWeekCaptionStyle.Name = "cboDayOfWeekCaptionStyle";
            this.cboDayOfWeekCaptionStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // lblSelectTypeDay
            // 
            resources.ApplyResources(this.lblSelectTypeDay, "lblSelectTypeDay");
            this.lblSelectTypeDay.Name = "lblSelectTypeDay";
            // 
            // ultraCalendarComboMinDate
            // 
            this.ultraCalendarComboMinDate.AllowNull = false;
            this.ultraCalendarComboMinDate.DateButtons.Add(dateButton2);
            resources.ApplyResources(this.ultraCalendarComboMinDate, "ultraCalendarComboMinDate");
            this.ultraCalendarComboMinDate.Name = "ultraCalendarComboMinDate";
            this.ultraCalendarComboMinDate.NonAutoSizeHeight = 24;
            this.ultraCalendarComboMinDate.Value = new System.DateTime(2001, 10, 9, 0, 0, 0, 0);
            this.ultraCalendarComboMinDate.ValueChanged += new System.EventHandler(this.ultraCalendarComboMinDate_ValueChanged);
            // 
            // cboFontSize
            // 
            this.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboFontSize.DropDownWidth = 232;
            this.cboFontSize.Items.AddRange(new object[] {
            resources.GetString("cboFontSize.Items"),
            resources.GetString("cboFontSize.Items1"),
            resources.GetString("cboFontSize.Items2"),
            resources.GetString("cboFontSize.Items3"),
            resources.GetString("cboFontSize.Items4"),
            resources.GetString("cboFontSize.Items5"),
            resources.GetString("cboFontSize.Items6"),
            resources.GetString("cboFontSize.Items7"),
            resources.GetString("cboFontSize.Items8"),
            resources.GetString("cboFontSize.Items9"),
            resources.GetString("cboFontSize.Items10"),
            resources.GetString("cboFontSize.Items11")});
            resources.ApplyResources(this.cboFontSize, "cboFontSize");
            this.cboFontSize.Name = "cboFontSize";
            this.cboFontSize.SelectedIndexChanged += new System.EventHandler(this.cboFontSize_SelectedIndexChanged);
            // 
            // cboMonthDimensions
            // 
            this.cboMonthDimensions.DropDownWidth = 144;
            this.cboMonthDimensions.Items.AddRange(new object[] {
            resources.GetString("cboMonthDimensions.Items"),
            resources.GetString("cboMonthDimensions.Items1"),
            resources.GetString("cboMonthDimensions.Items2"),
            resources.GetString("cboMonthDimensions.Items3"),
            resources.GetString("cboMonthDimensions.Items4"),
            resources.GetString("cboMonthDimensions.Items5"),
            resources.GetString("cboMonthDimensions.Items6"),
            resources.GetString("cboMonthDimensions.Items7"),
            resources.GetString("cboMonthDimensions.Items8"),
            resources.GetString("cboMonthDimensions.Items9")});
            resources.ApplyResources(this.cboMonthDimensions, "cboMonthDimensions");
            this.cboMonthDimensions.Name = "cboMonthDimensions";
            this.cboMonthDimensions.SelectedIndexChanged += new System.EventHandler(this.SizeComboSelectedIndexChange);
            // 
            // lblDayOfWeekCaptionStyle
            // 
            resources.ApplyResources(this.lblDayOfWeekCaptionStyle, "lblDayOfWeekCaptionStyle");
            this.lblDayOfWeekCaptionStyle.Name = "lblDayOfWeekCaptionStyle";
            // 
            // lblMaxDate
            // 
            resources.ApplyResources(this.lblMaxDate, "lblMaxDate");
            this.lblMaxDate.Name = "lblMaxDate";
            // 
            // chkMonthHeaders
            // 
            this.chkMonthHeaders.Checked = true;
            this.chkMonthHeaders.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkMonthHeaders, "chkMonthHeaders");
            this.chkMonthHeaders.Name = "chkMonthHeaders";
            this.chkMonthHeaders.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // chkPlaceHolders
            // 
            resources.ApplyResources(this.chkPlaceHolders, "chkPlaceHolders");
            this.chkPlaceHolders.Name = "chkPlaceHolders";
            this.chkPlaceHolders.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // cboMonthHeaderPadding
            // 
            this.cboMonthHeaderPadding.DropDownWidth = 144;
            this.cboMonthHeaderPadding.Items.AddRange(new object[] {
            resources.GetString("cboMonthHeaderPadding.Items"),
            resources.GetString("cboMonthHeaderPadding.Items1"),
            resources.GetString("cboMonthHeaderPadding.Items2"),
            resources.GetString("cboMonthHeaderPadding.Items3"),
            resources.GetString("cboMonthHeaderPadding.Items4"),
            resources.GetString("cboMonthHeaderPadding.Items5")});
            resources.ApplyResources(this.cboMonthHeaderPadding, "cboMonthHeaderPadding");
            this.cboMonthHeaderPadding.Name = "cboMonthHeaderPadding";
            this.cboMonthHeaderPadding.SelectedIndexChanged += new System.EventHandler(this.SizeComboSelectedIndexChange);
            // 
            // lblMonthPadding
            // 
            resources.ApplyResources(this.lblMonthPadding, "lblMonthPadding");
            this.lblMonthPadding.Name = "lblMonthPadding";
            // 
            // cboFirstDayOfWeek
            // 
            this.cboFirstDayOfWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboFirstDayOfWeek.DropDownWidth = 152;
            resources.ApplyResources(this.cboFirstDayOfWeek, "cboFirstDayOfWeek");
            this.cboFirstDayOfWeek.Name = "cboFirstDayOfWeek";
            this.cboFirstDayOfWeek.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // cboWeekRule
            // 
            this.cboWeekRule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboWeekRule.DropDownWidth = 152;
            resources.ApplyResources(this.cboWeekRule, "cboWeekRule");
            this.cboWeekRule.Name = "cboWeekRule";
            this.cboWeekRule.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // cboBorderStyleMonthPopup
            // 
            this.cboBorderStyleMonthPopup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboBorderStyleMonthPopup.DropDownWidth = 136;
            resources.ApplyResources(this.cboBorderStyleMonthPopup, "cboBorderStyleMonthPopup");
            this.cboBorderStyleMonthPopup.Name = "cboBorderStyleMonthPopup";
            this.cboBorderStyleMonthPopup.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // ultraCalendarCombo1
            // 
            this.ultraCalendarCombo1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraCalendarCombo1.CalendarLook = this.ultraCalendarLook1;
            this.ultraCalendarCombo1.DateButtons.Add(dateButton3);
            resources.ApplyResources(this.ultraCalendarCombo1, "ultraCalendarCombo1");
            this.ultraCalendarCombo1.MonthDimensions = new System.Drawing.Size(2, 1);
            this.ultraCalendarCombo1.Name = "ultraCalendarCombo1";
            this.ultraCalendarCombo1.NonAutoSizeHeight = 24;
            // 
            // lblResizeMode
            // 
            resources.ApplyResources(this.lblResizeMode, "lblResizeMode");
            this.lblResizeMode.Name = "lblResizeMode";
            // 
            // tabPageCalendarLook2
            // 
            this.tabPageCalendarLook2.Controls.Add(this.listBoxLookAppearances);
            this.tabPageCalendarLook2.Controls.Add(this.lblGeneralAppearance);
            this.tabPageCalendarLook2.Controls.Add(this.propertyGridLookAppearance);
            resources.ApplyResources(this.tabPageCalendarLook2, "tabPageCalendarLook2");
            this.tabPageCalendarLook2.Name = "tabPageCalendarLook2";
            // 
            // listBoxLookAppearances
            // 
            resources.ApplyResources(this.listBoxLookAppearances, "listBoxLookAppearances");
            this.listBoxLookAppearances.Name = "listBoxLookAppearances";
            this.listBoxLookAppearances.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended;
            this.listBoxLookAppearances.SelectedIndexChanged += new System.EventHandler(this.listBoxLookAppearances_SelectedIndexChanged);
            // 
            // lblGeneralAppearance
            // 
            resources.ApplyResources(this.lblGeneralAppearance, "lblGeneralAppearance");
            this.lblGeneralAppearance.Name = "lblGeneralAppearance";
            // 
            // lblMonthDimensions
            // 
            resources.ApplyResources(this.lblMonthDimensions, "lblMonthDimensions");
            this.lblMonthDimensions.Name = "lblMonthDimensions";
            // 
            // cboMonthHeaderCaptionStyle
            // 
            this.cboMonthHeaderCaptionStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboMonthHeaderCaptionStyle.DropDownWidth = 176;
            resources.ApplyResources(this.cboMonthHeaderCaptionStyle, "cboMonthHeaderCaptionStyle");
            this.cboMonthHeaderCaptionStyle.Name = "cboMonthHeaderCaptionStyle";
            this.cboMonthHeaderCaptionStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // lblMonthPopupBorderStyle
            // 
            resources.ApplyResources(this.lblMonthPopupBorderStyle, "lblMonthPopupBorderStyle");
            this.lblMonthPopupBorderStyle.Name = "lblMonthPopupBorderStyle";
            // 
            // cboResizeMode
            // 
            this.cboResizeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboResizeMode.DropDownWidth = 212;
            resources.ApplyResources(this.cboResizeMode, "cboResizeMode");
            this.cboResizeMode.Name = "cboResizeMode";
            this.cboResizeMode.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // tabPageSize
            // 
            this.tabPageSize.Controls.Add(this.cboFontSize);
            this.tabPageSize.Controls.Add(this.cboFontName);
            this.tabPageSize.Controls.Add(this.lblFontSize);
            this.tabPageSize.Controls.Add(this.lblFontName);
            this.tabPageSize.Controls.Add(this.lblMonthPadding);
            this.tabPageSize.Controls.Add(this.lblMonthHeaderPadding);
            this.tabPageSize.Controls.Add(this.lblMinimumDaySize);
            this.tabPageSize.Controls.Add(this.cboMonthPadding);
            this.tabPageSize.Controls.Add(this.cboMonthHeaderPadding);
            this.tabPageSize.Controls.Add(this.cboMinimumDaySize);
            this.tabPageSize.Controls.Add(this.lblMonthDimensions);
            this.tabPageSize.Controls.Add(this.cboMonthDimensions);
            resources.ApplyResources(this.tabPageSize, "tabPageSize");
            this.tabPageSize.Name = "tabPageSize";
            // 
            // cboFontName
            // 
            this.cboFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboFontName.DropDownWidth = 232;
            resources.ApplyResources(this.cboFontName, "cboFontName");
            this.cboFontName.Name = "cboFontName";
            this.cboFontName.SelectedIndexChanged += new System.EventHandler(this.cboFontName_SelectedIndexChanged);
            // 
            // lblFontSize
            // 
            resources.ApplyResources(this.lblFontSize, "lblFontSize");
            this.lblFontSize.Name = "lblFontSize";
            // 
            // lblFontName
            // 
            resources.ApplyResources(this.lblFontName, "lblFontName");
            this.lblFontName.Name = "lblFontName";
            // 
            // lblMonthHeaderCaptionStyle
            // 
            resources.ApplyResources(this.lblMonthHeaderCaptionStyle, "lblMonthHeaderCaptionStyle");
            this.lblMonthHeaderCaptionStyle.Name = "lblMonthHeaderCaptionStyle";
            // 
            // cboBorderStyleDay
            // 
            this.cboBorderStyleDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboBorderStyleDay.DropDownWidth = 136;
            resources.ApplyResources(this.cboBorderStyleDay, "cboBorderStyleDay");
            this.cboBorderStyleDay.Name = "cboBorderStyleDay";
            this.cboBorderStyleDay.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // lblBorderStyleDay
            // 
            resources.ApplyResources(this.lblBorderStyleDay, "lblBorderStyleDay");
            this.lblBorderStyleDay.Name = "lblBorderStyleDay";
            // 
            // lblMonthHeaderBorderStyle
            // 
            resources.ApplyResources(this.lblMonthHeaderBorderStyle, "lblMonthHeaderBorderStyle");
            this.lblMonthHeaderBorderStyle.Name = "lblMonthHeaderBorderStyle";
            // 
            // ultraMonthViewMulti1
            // 
            this.ultraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window;
            this.ultraMonthViewMulti1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraMonthViewMulti1.CalendarLook = this.ultraCalendarLook1;
            this.ultraMonthViewMulti1.ContextMenu = this.contextMenuCalendar;
            resources.ApplyResources(this.ultraMonthViewMulti1, "ultraMonthViewMulti1");
            this.ultraMonthViewMulti1.MonthDimensions = new System.Drawing.Size(2, 2);
            this.ultraMonthViewMulti1.Name = "ultraMonthViewMulti1";
            this.ultraMonthViewMulti1.WeekNumbersVisible = true;
            this.ultraMonthViewMulti1.MouseDown += new System.Windows.Forms.MouseEventHandler(this.ultraMonthViewMulti1_MouseDown);
            // 
            // cboCalendarAlign
            // 
            this.cboCalendarAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboCalendarAlign.DropDownWidth = 212;
            resources.ApplyResources(this.cboCalendarAlign, "cboCalendarAlign");
            this.cboCalendarAlign.Name = "cboCalendarAlign";
            this.cboCalendarAlign.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // ultraCalendarComboMaxDate
            // 
            this.ultraCalendarComboMaxDate.AllowNull = false;
            this.ultraCalendarComboMaxDate.DateButtons.Add(dateButton4);
            resources.ApplyResources(this.ultraCalendarComboMaxDate, "ultraCalendarComboMaxDate");
            this.ultraCalendarComboMaxDate.Name = "ultraCalendarComboMaxDate";
            this.ultraCalendarComboMaxDate.NonAutoSizeHeight = 20;
            this.ultraCalendarComboMaxDate.Value = new System.DateTime(2001, 10, 9, 0, 0, 0, 0);
            this.ultraCalendarComboMaxDate.ValueChanged += new System.EventHandler(this.ultraCalendarComboMaxDate_ValueChanged);
            // 
            // tabControl1
            // 
            this.tabControl1.Controls.Add(this.tabPageCalendarInfo);
            this.tabControl1.Controls.Add(this.tabPageGeneral);
            this.tabControl1.Controls.Add(this.tabPageCalendarCombo3);
            this.tabControl1.Controls.Add(this.tabPageBorderStyles);
            this.tabControl1.Controls.Add(this.tabPageMonthViewMulti);
            this.tabControl1.Controls.Add(this.tabPageCalendarLook);
            this.tabControl1.Controls.Add(this.tabPageCalendarLook2);
            this.tabControl1.Controls.Add(this.tabPageHeaders);
            this.tabControl1.Controls.Add(this.tabPageSize);
            this.tabControl1.Controls.Add(this.tabPageCalendarCombo);
            this.tabControl1.Controls.Add(this.tabPageCalendarCombo2);
            resources.ApplyResources(this.tabControl1, "tabControl1");
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            // 
            // tabPageCalendarInfo
            // 
            this.tabPageCalendarInfo.Controls.Add(this.label1);
            this.tabPageCalendarInfo.Controls.Add(this.lblSelectTypeDay);
            this.tabPageCalendarInfo.Controls.Add(this.lblMaxDate);
            this.tabPageCalendarInfo.Controls.Add(this.lblMinDate);
            this.tabPageCalendarInfo.Controls.Add(this.lblWeekRule);
            this.tabPageCalendarInfo.Controls.Add(this.lblFirstDayOfWeek);
            this.tabPageCalendarInfo.Controls.Add(this.cboSelectTypeDay);
            this.tabPageCalendarInfo.Controls.Add(this.ultraCalendarComboMaxDate);
            this.tabPageCalendarInfo.Controls.Add(this.ultraCalendarComboMinDate);
            this.tabPageCalendarInfo.Controls.Add(this.cboWeekRule);
            this.tabPageCalendarInfo.Controls.Add(this.cboFirstDayOfWeek);
            resources.ApplyResources(this.tabPageCalendarInfo, "tabPageCalendarInfo");
            this.tabPageCalendarInfo.Name = "tabPageCalendarInfo";
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.Name = "label1";
            // 
            // lblWeekRule
            // 
            resources.ApplyResources(this.lblWeekRule, "lblWeekRule");
            this.lblWeekRule.Name = "lblWeekRule";
            // 
            // tabPageBorderStyles
            // 
            this.tabPageBorderStyles.Controls.Add(this.chkPlaceHolders);
            this.tabPageBorderStyles.Controls.Add(this.lblMonthPopupBorderStyle);
            this.tabPageBorderStyles.Controls.Add(this.cboBorderStyleMonthPopup);
            this.tabPageBorderStyles.Controls.Add(this.lblMonthHeaderBorderStyle);
            this.tabPageBorderStyles.Controls.Add(this.cboBorderStyleMonthHeader);
            this.tabPageBorderStyles.Controls.Add(this.lblBorderStyleDay);
            this.tabPageBorderStyles.Controls.Add(this.cboBorderStyleDay);
            this.tabPageBorderStyles.Controls.Add(this.lblBorderStyle);
            this.tabPageBorderStyles.Controls.Add(this.cboBorderStyle);
            resources.ApplyResources(this.tabPageBorderStyles, "tabPageBorderStyles");
            this.tabPageBorderStyles.Name = "tabPageBorderStyles";
            // 
            // lblBorderStyle
            // 
            resources.ApplyResources(this.lblBorderStyle, "lblBorderStyle");
            this.lblBorderStyle.Name = "lblBorderStyle";
            // 
            // cboBorderStyle
            // 
            this.cboBorderStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboBorderStyle.DropDownWidth = 208;
            resources.ApplyResources(this.cboBorderStyle, "cboBorderStyle");
            this.cboBorderStyle.Name = "cboBorderStyle";
            this.cboBorderStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // tabPageMonthViewMulti
            // 
            this.tabPageMonthViewMulti.Controls.Add(this.lblControlSize);
            this.tabPageMonthViewMulti.Controls.Add(this.trackBarSize);
            this.tabPageMonthViewMulti.Controls.Add(this.lblResizeMode);
            this.tabPageMonthViewMulti.Controls.Add(this.cboResizeMode);
            this.tabPageMonthViewMulti.Controls.Add(this.lblCalendarAlign);
            this.tabPageMonthViewMulti.Controls.Add(this.cboCalendarAlign);
            this.tabPageMonthViewMulti.Controls.Add(this.chkAllowFocus);
            resources.ApplyResources(this.tabPageMonthViewMulti, "tabPageMonthViewMulti");
            this.tabPageMonthViewMulti.Name = "tabPageMonthViewMulti";
            // 
            // chkAllowFocus
            // 
            this.chkAllowFocus.Checked = true;
            this.chkAllowFocus.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkAllowFocus, "chkAllowFocus");
            this.chkAllowFocus.Name = "chkAllowFocus";
            this.chkAllowFocus.CheckedChanged += new System.EventHandler(this.CheckBoxChanged);
            // 
            // tabPageHeaders
            // 
            this.tabPageHeaders.Controls.Add(this.lblMonthHeaderCaptionStyle);
            this.tabPageHeaders.Controls.Add(this.lblDayOfWeekDisplayStyle);
            this.tabPageHeaders.Controls.Add(this.lblDayOfWeekCaptionStyle);
            this.tabPageHeaders.Controls.Add(this.chkMonthPopup);
            this.tabPageHeaders.Controls.Add(this.chkMonthHeaders);
            this.tabPageHeaders.Controls.Add(this.cboMonthHeaderCaptionStyle);
            this.tabPageHeaders.Controls.Add(this.cboDayOfWeekDisplayStyle);
            this.tabPageHeaders.Controls.Add(this.cboDayOfWeekCaptionStyle);
            resources.ApplyResources(this.tabPageHeaders, "tabPageHeaders");
            this.tabPageHeaders.Name = "tabPageHeaders";
            // 
            // cboDayOfWeekDisplayStyle
            // 
            this.cboDayOfWeekDisplayStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboDayOfWeekDisplayStyle.DropDownWidth = 220;
            resources.ApplyResources(this.cboDayOfWeekDisplayStyle, "cboDayOfWeekDisplayStyle");
            this.cboDayOfWeekDisplayStyle.Name = "cboDayOfWeekDisplayStyle";
            this.cboDayOfWeekDisplayStyle.SelectedIndexChanged += new System.EventHandler(this.ComboSelectedIndexChanged);
            // 
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.tabControl1);
            this.Controls.Add(this.ultraCalendarCombo1);
            this.Controls.Add(this.ultraMonthViewMulti1);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.trackBarSize)).EndInit();
            this.tabPageGeneral.ResumeLayout(false);
            this.tabPageGeneral.PerformLayout();
            this.tabPageCalendarCombo3.ResumeLayout(false);
            this.tabPageCalendarCombo3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarComboDateButtonDate)).EndInit();
            this.tabPageCalendarLook.ResumeLayout(false);
            this.tabPageCalendarCombo2.ResumeLayout(false);
            this.tabPageCalendarCombo2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSpinIncrement)).EndInit();
            this.tabPageCalendarCombo.ResumeLayout(false);
            this.tabPageCalendarCombo.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarComboMinDate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarCombo1)).EndInit();
            this.tabPageCalendarLook2.ResumeLayout(false);
            this.tabPageCalendarLook2.PerformLayout();
            this.tabPageSize.ResumeLayout(false);
            this.tabPageSize.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewMulti1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraCalendarComboMaxDate)).EndInit();
            this.tabControl1.ResumeLayout(false);
            this.tabPageCalendarInfo.ResumeLayout(false);
            this.tabPageCalendarInfo.PerformLayout();
            this.tabPageBorderStyles.ResumeLayout(false);
            this.tabPageBorderStyles.PerformLayout();
            this.tabPageMonthViewMulti.ResumeLayout(false);
            this.tabPageMonthViewMulti.PerformLayout();
            this.tabPageHeaders.ResumeLayout(false);
            this.tabPageHeaders.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			// The style library is loaded into the StyleManager before the form is constructed, so
			// every control is created with the application style already in place.
			Infragistics.StyleLibrary.GetStyleLibrary styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
			Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl());

			// Runs the message loop until this form closes.
			Application.Run(new Form1());
		}

		/// <summary>
		/// Each InitializeCombo call selects a default, which raises that combo's
		/// SelectedIndexChanged handler, so the calendars receive every default here. Choosing
		/// index 2 in the font size combo likewise applies the third listed size through
		/// cboFontSize_SelectedIndexChanged. The two date buttons' combos have no change handler
		/// and only preset the values read by btnAddDateButton_Click.
		/// </summary>
		private void Form1_Load(object sender, System.EventArgs e)
		{
			// Populate font name & size combos

			// For backwards compatibility and to cut down on the amount 
			// of precompiled resources when you're developing with this 
			// control, initialization of a few of the combos happens 
			// in code instead of the forms designer. In your apps, you can 
			// add an Items collection to these combos in the designer to 
			// avoid doing it in code everytime the app runs.

			this.InitializeFontNameCombo();

			// Initialize the Month Border Style combo
			this.InitializeCombo(this.cboBorderStyle, UIElementBorderStyle.Default);
			
			// Initialize the Day Border Style combo
			this.InitializeCombo(this.cboBorderStyleDay, UIElementBorderStyle.Default);

			// Initialize the Month Header Border Style combo
			this.InitializeCombo(this.cboBorderStyleMonthHeader, UIElementBorderStyle.Default);
			
			// Initialize the Month Popup Border Style combo
			this.InitializeCombo(this.cboBorderStyleMonthPopup, UIElementBorderStyle.Default);
			
			// Initialize the Day Display Style combo
			this.InitializeCombo(this.cboDayDisplayStyle, DayDisplayStyle.None);
			
			// Initialize the Day Of Week Caption Style combo
			this.InitializeCombo(this.cboDayOfWeekCaptionStyle, DayOfWeekCaptionStyle.None);

			// Initialize the Day Of Week Display Style combo
			this.InitializeCombo(this.cboDayOfWeekDisplayStyle, DayOfWeekDisplayStyle.None);

			// Initialize the Month Header Caption Style combo
			this.InitializeCombo(this.cboMonthHeaderCaptionStyle, MonthHeaderCaptionStyle.LongDescription);

			// Initialize the Month Orientation combo
			this.InitializeCombo(this.cboMonthOrientation, MonthOrientation.DownThenAcross);

			// Initialize the Scroll Button Style combo
			this.InitializeCombo(this.cboButtonStyle, UIElementButtonStyle.Default);

			// Initialize the Tip Style combo
			this.InitializeCombo(this.cboTipStyle, TipStyleDay.Default);

			// Choose our default font size
			this.cboFontSize.SelectedIndex = 2;

			// Initialize the Calendar Content Alignment Style combo
			this.InitializeCombo(this.cboCalendarAlign, System.Drawing.ContentAlignment.MiddleCenter);

			// Initialize the Resize Mode combo
			this.InitializeCombo(this.cboResizeMode, ResizeMode.Default);

			// Initialize the Dropdown Calendar Border Style combo
			this.InitializeCombo(this.cboBorderStyleDropDown, UIElementBorderStyle.RaisedSoft);

			// Initialize the Date button Action Combo
			this.InitializeCombo(this.cboDateButtonAction, DateButtonAction.None);
			
			// Initialize the Date button Type Combo
			this.InitializeCombo(this.cboDateButtonType, DateButtonType.Today);

			// Initialize the Spin Increment Combo
			this.InitializeCombo(this.cboSpinIncrement, SpinIncrementUnit.Day);

			// Initialize the CalendarCombo's Date Selection Type Combo
			this.InitializeCombo(this.cboDateSelectionType, DateSelectionType.Day);

			// Initialize the First Day of Week Combo
			this.InitializeCombo(this.cboFirstDayOfWeek, FirstDayOfWeek.Default);

			// Initialze the Select Day Combo
			this.InitializeCombo(this.cboSelectTypeDay, SelectType.Extended);

			// Initialize the Week Rule combo
			this.InitializeCombo(this.cboWeekRule, CalendarWeekRule.FirstFourDayWeek);
			
			// Match up the min and max date combos to the UltraCalendarInfo's date values
			this.ultraCalendarComboMaxDate.Value = this.ultraCalendarInfo1.MaxDate;
			// MaxDate is copied before MinDate. Each assignment raises the picker's ValueChanged,
			// which writes the same value back to ultraCalendarInfo1, so the shared info is left
			// unchanged.
			this.ultraCalendarComboMinDate.Value = this.ultraCalendarInfo1.MinDate;

			// Populate the Select Appearance listbox on the Look Appearance Dialog
			this.PopulateLookAppearanceListBox();

			// Put the tab pages in their run time order
			this.tabControl1.TabPages.Clear();
			// This array sets the tab order the user sees and replaces the designer's order.
			// Because the collection was just cleared, a page left out of the array would not
			// appear at all.
			TabPage[] tabPages = new TabPage[]{
				tabPageCalendarInfo,
				tabPageCalendarLook,
				tabPageCalendarLook2,
				tabPageGeneral,
				tabPageHeaders,
				tabPageBorderStyles,
				tabPageSize,
				tabPageMonthViewMulti,
				tabPageCalendarCombo,
				tabPageCalendarCombo2,
				tabPageCalendarCombo3
			};
			// After the tabs are back, the combo's Format is taken from whatever text cboFormat
			// holds from its resources, since no format pick has been made yet.
			this.tabControl1.TabPages.AddRange(tabPages);

			// Set Calendar Combo's Format to the cboFormat text
			this.ultraCalendarCombo1.Format = this.cboFormat.Text;
		}

		/// <summary>
		/// Fills cbo with one boxed value for each name of defaultEnum's type and selects the item
		/// equal to defaultEnum. Storing enum values rather than strings lets
		/// ComboSelectedIndexChanged pass its IsEnum check and cast SelectedItem directly. A null
		/// combo is ignored.
		/// </summary>
		private void InitializeCombo(ComboBox cbo, Enum defaultEnum)
		{
			if (cbo == null)
				return;

			Type enumType = defaultEnum.GetType();
			// Clearing first makes a repeat call replace the items instead of appending them. If
			// an item was selected, clearing raises SelectedIndexChanged with index -1, which the
			// handlers ignore.
			cbo.Items.Clear();
			string[] enums = Enum.GetNames(enumType);
			foreach (string e in enums)
			{
				// Parsing each name gives the value itself. If two names share one value, both
				// items equal the default, and the later one ends up selected.
				object o = Enum.Parse(enumType, e);
				int i = cbo.Items.Add(o);
				// Setting SelectedIndex raises the combo's SelectedIndexChanged, which applies the
				// default to the calendars during load.
				if (defaultEnum.Equals(o))
					cbo.SelectedIndex = i;
			}
		}

		/// <summary>
		/// Shared handler for every enum combo. It matches the sender by reference and assigns the
		/// cast SelectedItem to the matching property. The chained assignments give the combo and
		/// the month view the same value. Align and resize mode go only to the month view.
		/// Drop-down border, date selection type and spin unit go only to the combo. First day of
		/// week, select type and week rule go to the shared calendar info.
		/// </summary>
		private void ComboSelectedIndexChanged(object sender, EventArgs e)
		{
			ComboBox cbo = sender as ComboBox;
			// Returns when nothing is selected, which also happens while InitializeCombo clears
			// items. It also returns when the item is not an enum value, so the casts below never
			// meet a string.
			if (cbo == null || cbo.SelectedIndex == -1 ||
				!cbo.SelectedItem.GetType().IsEnum)
				return;

			// An exception from any property setter is caught here and reported, rather than
			// escaping the event handler.
			try
			{
				if (cbo == this.cboBorderStyle)
                    this.ultraCalendarCombo1.BorderStyle = this.ultraMonthViewMulti1.BorderStyle = (UIElementBorderStyle)cbo.SelectedItem;
                else if (cbo == this.cboBorderStyleDay)
                    this.ultraCalendarCombo1.BorderStyleDay = this.ultraMonthViewMulti1.BorderStyleDay = (UIElementBorderStyle)cbo.SelectedItem;
                else if (cbo == this.cboBorderStyleMonthHeader)
                    this.ultraCalendarCombo1.BorderStyleMonthHeader = this.ultraMonthViewMulti1.BorderStyleMonthHeader = (UIElementBorderStyle)cbo.SelectedItem;
                else if (cbo == this.cboBorderStyleMonthPopup)
                    this.ultraCalendarCombo1.BorderStyleMonthPopup = this.ultraMonthViewMulti1.BorderStyleMonthPopup = (UIElementBorderStyle)cbo.SelectedItem;
                else if (cbo == this.cboDayDisplayStyle)
                    this.ultraCalendarCombo1.DayDisplayStyle = this.ultraMonthViewMulti1.DayDisplayStyle = (DayDisplayStyle)cbo.SelectedItem;
                else if (cbo == this.cboDayOfWeekCaptionStyle)
                    this.ultraCalendarCombo1.DayOfWeekCaptionStyle = this.ultraMonthViewMulti1.DayOfWeekCaptionStyle = (DayOfWeekCaptionStyle)cbo.SelectedItem;
                else if (cbo == this.cboDayOfWeekDisplayStyle)
                    this.ultraCalendarCombo1.DayOfWeekDisplayStyle = this.ultraMonthViewMulti1.DayOfWeekDisplayStyle = (DayOfWeekDisplayStyle)cbo.SelectedItem;
                else if (cbo == this.cboMonthHeaderCaptionStyle)
                    this.ultraCalendarCombo1.MonthHeaderCaptionStyle = this.ultraMonthViewMulti1.MonthHeaderCaptionStyle = (MonthHeaderCaptionStyle)cbo.SelectedItem;
                else if (cbo == this.cboMonthOrientation)
                    this.ultraCalendarCombo1.MonthOrientation = this.ultraMonthViewMulti1.MonthOrientation = (MonthOrientation)cbo.SelectedItem;
                else if (cbo == this.cboButtonStyle)
                    this.ultraCalendarCombo1.ButtonStyle = this.ultraMonthViewMulti1.ButtonStyle = (UIElementButtonStyle)cbo.SelectedItem;
                else if (cbo == this.cboTipStyle)
                    this.ultraCalendarCombo1.TipStyle = this.ultraMonthViewMulti1.TipStyle = (TipStyleDay)cbo.SelectedItem;
                else if (cbo == this.cboCalendarAlign)
                    this.ultraMonthViewMulti1.CalendarAlign = (ContentAlignment)cbo.SelectedItem;
                else if (cbo == this.cboResizeMode)
                    this.ultraMonthViewMulti1.ResizeMode = (ResizeMode)cbo.SelectedItem;
                else if (cbo == this.cboBorderStyleDropDown)
                    this.ultraCalendarCombo1.BorderStyleDropDown = (UIElementBorderStyle)cbo.SelectedItem;
                else if (cbo == this.cboDateSelectionType)
                    this.ultraCalendarCombo1.DateSelectionType = (DateSelectionType)cbo.SelectedItem;
                else if (cbo == this.cboSpinIncrement)
                    this.ultraCalendarCombo1.SpinButtonIncrement = (SpinIncrementUnit)cbo.SelectedItem;
                else if (cbo == this.cboFirstDayOfWeek)
                    this.ultraCalendarInfo1.FirstDayOfWeek = (FirstDayOfWeek)cbo.SelectedItem;
                else if (cbo == this.cboSelectTypeDay)
				{
					// Clear our date range list and *then* set the SelectTypeDay to ensure
					// there is only one date range selection (per type)
					ultraCalendarInfo1.SelectedDateRanges.Clear();
					ultraCalendarInfo1.SelectTypeDay = (SelectType)cbo.SelectedItem;
				}
                else if (cbo == this.cboWeekRule)
				{
					// The CalendarWeekRule value decides which week counts as week one of a year,
					// together with the first day of week set above.
					this.ultraCalendarInfo1.WeekRule = (System.Globalization.CalendarWeekRule)cbo.SelectedItem;
				}
			}
			catch (Exception exc)
			{
				// The caption comes from the project resources. The body is the setter's own
				// exception message.
				MessageBox.Show(this, exc.Message, 
					Resources.SettingsChangeError, 
					MessageBoxButtons.OK, MessageBoxIcon.Stop);
			}
		}

		/// <summary>
		/// Adds every installed font family name, so the list depends on the machine the program
		/// runs on. Selecting Arial raises cboFontName_SelectedIndexChanged and applies that font
		/// to both calendars. If Arial is not installed, nothing is selected and the calendars keep
		/// their current font.
		/// </summary>
		private void InitializeFontNameCombo()
		{
			System.Drawing.Text.InstalledFontCollection collection =
				new System.Drawing.Text.InstalledFontCollection();
			foreach (FontFamily fontFamily in collection.Families)
			{
				int i = this.cboFontName.Items.Add(fontFamily.Name);
				if (fontFamily.Name == "Arial")
					this.cboFontName.SelectedIndex = i;
			}
		}

		/// <summary>
		/// Reads a size written as width,height from the combo text and applies it to the property
		/// the sender stands for. The split keeps at most two pieces, so "3,2" gives a 3 by 2 Size.
		/// With "1,2,3" the second piece is "2,3", int.Parse throws, and the handler returns. Text
		/// with no comma leaves one piece, so indexing textPieces[1] throws and the handler also
		/// returns without changing anything.
		/// </summary>
		private void SizeComboSelectedIndexChange(object sender, EventArgs e)
		{
			ComboBox cbo = sender as ComboBox;
			// No selection means no item text to parse, so the handler stops here.
			if (cbo == null || cbo.SelectedIndex == -1)
				return;

			Size s = new Size(0,0);
			try
			{
				string[] textPieces = cbo.Text.Split(new char[]{','}, 2);
				s = new Size(int.Parse(textPieces[0]), int.Parse(textPieces[1]));
			}
			catch (Exception)
			{
				return;
			}

			// Each branch writes the same Size to both calendars, except text padding, which only
			// the combo has.
			if (cbo == this.cboMinimumDaySize)
			{
                this.ultraMonthViewMulti1.MinimumDaySize = this.ultraCalendarCombo1.MinimumDaySize = s;
            }
            else if (cbo == this.cboMonthDimensions)
            {
                // For example, "2,2" gives the same 2 by 2 MonthDimensions that the designer sets
                // on the month view.
                this.ultraMonthViewMulti1.MonthDimensions = this.ultraCalendarCombo1.MonthDimensions = s;
            }
            else if (cbo == this.cboMonthHeaderPadding)
            {
                this.ultraMonthViewMulti1.MonthHeaderPadding = this.ultraCalendarCombo1.MonthHeaderPadding = s;
            }
            else if (cbo == this.cboMonthPadding)
            {
                this.ultraMonthViewMulti1.MonthPadding = this.ultraCalendarCombo1.MonthPadding = s;
            }
            else if (cbo == this.cboTextPadding)
            {
                this.ultraCalendarCombo1.TextPadding = s;
            }
        }

		/// <summary>
		/// Using Value for both width and height gives a square from 150 by 150 up to 1000 by 1000.
		/// </summary>
		private void trackBarWidth_Scroll(object sender, EventArgs e)
		{
			// resize the calendar to the slider value
			this.ultraMonthViewMulti1.Size = new Size(trackBarSize.Value,trackBarSize.Value);
		}

		/// <summary>
		/// Writes the chosen family name into the FontData of both calendars' Appearance. Any
		/// exception is ignored, so a rejected name never stops the form.
		/// </summary>
		private void cboFontName_SelectedIndexChanged(object sender, EventArgs e)
		{
			try
			{
                this.ultraCalendarCombo1.Appearance.FontData.Name = this.ultraMonthViewMulti1.Appearance.FontData.Name = this.cboFontName.Text;
            }
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// The size text is parsed with float.Parse under the current culture before anything is
		/// assigned. Text that does not parse throws, is caught, and leaves both calendars' font
		/// size untouched.
		/// </summary>
		private void cboFontSize_SelectedIndexChanged(object sender, EventArgs e)
		{
			try
			{
                this.ultraCalendarCombo1.Appearance.FontData.SizeInPoints = this.ultraMonthViewMulti1.Appearance.FontData.SizeInPoints = float.Parse(this.cboFontSize.Text);
            }
			catch (Exception)
			{
			}
		}

        /// <summary>
        /// One handler for every check box. The sender is matched by reference and its Checked
        /// value is written to the combo, the month view, or both through a chained assignment. A
        /// check box without a branch here changes nothing. MonthScrollButtonsVisible takes a
        /// DefaultableBoolean, so that box maps to True or False and never sets Default.
        /// </summary>
        private void CheckBoxChanged(object sender, EventArgs e)
        {
            CheckBox chk = sender as CheckBox;
            if (chk == null)
                return;

            bool value = chk.Checked;

            if (chk == this.chkAlignDropDownRight)
                this.ultraCalendarCombo1.DropDownAlignRight = value;

            else if (chk == this.chkAllowFocus)
                this.ultraMonthViewMulti1.AllowFocus = value;

            else if (chk == this.chkAllowNull)
                // Allow/Disallow null date choices in the CalendarCombo
                this.ultraCalendarCombo1.AllowNull = value;

            else if (chk == this.chkAutoCloseUp)
                this.ultraCalendarCombo1.AutoCloseUp = value;

            else if (chk == this.chkAutoSelect)
                this.ultraCalendarCombo1.AutoSelect = value;

            else if (chk == this.chkDateButtonArea)
                this.ultraCalendarCombo1.DateButtonAreaVisible = value;

            else if (chk == this.chkMonthHeaders)
                this.ultraMonthViewMulti1.MonthHeadersVisible = this.ultraCalendarCombo1.MonthHeadersVisible = value;

            else if (chk == this.chkMonthPopup)
                this.ultraMonthViewMulti1.AllowMonthPopup = this.ultraCalendarCombo1.AllowMonthPopup = value;

            else if (chk == this.chkMonthSelection)
                this.ultraMonthViewMulti1.AllowMonthSelection = this.ultraCalendarCombo1.AllowMonthSelection = value;

            else if (chk == this.chkOverrideFont)
                this.ultraMonthViewMulti1.OverrideFontSettings = this.ultraCalendarCombo1.OverrideFontSettings = value;

            else if (chk == this.chkPlaceHolders)
                this.ultraMonthViewMulti1.PlaceHoldersVisible = this.ultraCalendarCombo1.PlaceHoldersVisible = value;

            else if (chk == this.chkReadOnly)
                this.ultraCalendarCombo1.ReadOnly = value;

            else if (chk == this.chkScrollButtons)
                this.ultraMonthViewMulti1.MonthScrollButtonsVisible = this.ultraCalendarCombo1.MonthScrollButtonsVisible = value ? DefaultableBoolean.True : DefaultableBoolean.False;

            else if (chk == this.chkSpinButtons)
                this.ultraCalendarCombo1.SpinButtonsVisible = value;

            else if (chk == this.chkTrailingDays)
                this.ultraMonthViewMulti1.TrailingDaysVisible = this.ultraCalendarCombo1.TrailingDaysVisible = value;

            else if (chk == this.chkUseAlternateMonthAppearance)
                this.ultraMonthViewMulti1.UseAlternateMonthAppearances = this.ultraCalendarCombo1.UseAlternateMonthAppearances = value;

            else if (chk == this.chkWeekNumbers)
                this.ultraMonthViewMulti1.WeekNumbersVisible = this.ultraCalendarCombo1.WeekNumbersVisible = value;

            else if (chk == this.chkWeekSelection)
                this.ultraMonthViewMulti1.AllowWeekSelection = this.ultraCalendarCombo1.AllowWeekSelection = value;
        }

		/// <summary>
		/// Runs on every text change, so the combo's NullDateLabel follows each keystroke.
		/// </summary>
		private void txtNullDateLabel_TextChanged(object sender, EventArgs e)
		{
			// Change the Null Date Label in the CalendarCombo
			this.ultraCalendarCombo1.NullDateLabel = this.txtNullDateLabel.Text;
		}

		/// <summary>
		/// Handles a pick from the list. Because this combo is editable, cboFormat_TextChanged
		/// covers typed formats.
		/// </summary>
		private void cboFormat_SelectedIndexChanged(object sender, EventArgs e)
		{
			ultraCalendarCombo1.Format = cboFormat.Text;
		}

		/// <summary>
		/// Fires on each keystroke, so partial format strings are also applied while the user
		/// types.
		/// </summary>
		private void cboFormat_TextChanged(object sender, EventArgs e)
		{
			ultraCalendarCombo1.Format = cboFormat.Text;
		}

		/// <summary>
		/// Adds a date button of the chosen DateButtonType to ultraCalendarCombo1, then copies the
		/// date, caption, tooltip and action from the third Calendar Combo tab onto it. Nothing
		/// happens until a type is picked. Form1_Load preselects Today for the type and None for
		/// the action.
		/// </summary>
		private void btnAddDateButton_Click(object sender, EventArgs e)
		{
			ComboBox cbo = this.cboDateButtonType;
			if (cbo.SelectedIndex == -1)
				return;

			Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton dateButton =
				ultraCalendarCombo1.DateButtons.Add((DateButtonType)cbo.SelectedItem);

			// The date picker disallows null, so Value holds a DateTime and the cast succeeds.
			dateButton.Date = (DateTime)ultraCalendarComboDateButtonDate.Value;
			dateButton.Caption = txtDateButtonCaption.Text;
			dateButton.ToolTip = txtDateButtonToolTip.Text;
			dateButton.Action = (DateButtonAction)cboDateButtonAction.SelectedItem;
		}

		/// <summary>
		/// The numeric control is limited to whole steps from 1 to 20, so the decimal always fits
		/// an int. The unit of each step comes from cboSpinIncrement.
		/// </summary>
		private void numericUpDownSpinIncrement_ValueChanged(object sender, EventArgs e)
		{
			ultraCalendarCombo1.SpinButtonIncrementValue = (int)numericUpDownSpinIncrement.Value;
		}

		/// <summary>
		/// Every change goes straight to the shared info, so both calendars get the new lower
		/// bound. Form1_Load raises this once when it copies the info's MinDate into the picker.
		/// </summary>
		private void ultraCalendarComboMinDate_ValueChanged(object sender, EventArgs e)
		{
			ultraCalendarInfo1.MinDate = (DateTime)ultraCalendarComboMinDate.Value;
		}

		/// <summary>
		/// Same as the min handler, but for the upper bound held in ultraCalendarInfo1.MaxDate.
		/// </summary>
		private void ultraCalendarComboMaxDate_ValueChanged(object sender, EventArgs e)
		{
			ultraCalendarInfo1.MaxDate = (DateTime)ultraCalendarComboMaxDate.Value;
		}

		#region Context Menu Helpers

		/// <summary>
		/// Rebuilds the context menu from the four contextMenu fields set by
		/// ultraMonthViewMulti1_MouseDown. It first makes every item visible, checking every leaf
		/// of the info submenu but leaving the look submenu's checks alone. It then hides items
		/// whose target was not hit and sets each info item's check from the Enabled state of the
		/// matching object. For example, a press on October 8 sets the day-of-month check from
		/// DaysOfMonth[8] and the day-of-year check from DaysOfYear[10, 8].
		/// </summary>
		private void UpdateMenuState()
		{
			// Reset all the menu to true/visible
			ResetMenuChildren(this.menuItemCalInfo, true);
			ResetMenuChildren(this.menuItemCalLook, false);

			// #reset stuff below
			this.menuItemInfoDOWReset.Checked = false;
			// The reset items are actions, not toggles, so they are unchecked again after the
			// blanket check above.
			this.menuItemInfoReset.Checked = false;
			
			// #dow stuff below
			this.menuItemDOWEnable.Visible = false;
			// These three start hidden and are shown again below only when a day of week was hit.
			this.menuItemDOWHide.Visible = false;
			this.menuItemLookDayOfWeek.Visible = false;

			// Determine status of each item (hide items that aren't relevant)
			bool dayChosen = this.contextMenuDay != null;
			bool dayOfWeekChosen = this.contextMenuDayOfWeek != null;
			bool weekChosen = this.contextMenuWeek != null;
			bool monthChosen = this.contextMenuMonth != null;

			// Days
			this.menuItemInfoDay.Visible = dayChosen;
			this.menuItemInfoDayOfMonth.Visible = dayChosen;
			this.menuItemInfoDayOfYear.Visible = dayChosen;

			// This is ultraCalendarInfo1, as bound in InitializeComponent, which is the same
			// object InfoEnabledChange writes to, so the checks reflect earlier toggles.
			UltraCalendarInfo ci = this.ultraMonthViewMulti1.CalendarInfo;

			if (dayChosen)
			{
				Infragistics.Win.UltraWinSchedule.Day clickDay = this.contextMenuDay;
				this.menuItemInfoDay.Checked =
					clickDay.Enabled;
				this.menuItemInfoDayOfMonth.Checked =
					ci.DaysOfMonth[clickDay.Date.Day].Enabled;
				this.menuItemInfoDayOfYear.Checked =
					ci.DaysOfYear[clickDay.Date.Month, clickDay.Date.Day].Enabled;
			}

			this.menuItemLookDay.Visible = dayChosen;
			this.menuItemLookDayOfMonth.Visible = dayChosen;
			this.menuItemLookDayOfYear.Visible = dayChosen;

			// Days of week
			this.menuItemDOWEnable.Visible = dayOfWeekChosen;
			this.menuItemDOWHide.Visible = dayOfWeekChosen;
			this.menuItemLookDayOfWeek.Visible = dayOfWeekChosen;
			if (dayOfWeekChosen)
			{
				this.menuItemDOWEnable.Checked =
					this.contextMenuDayOfWeek.Enabled;
			}

			// Weeks
			this.menuItemInfoWeek.Visible = weekChosen;
			this.menuItemInfoWeekOfYear.Visible = weekChosen;
			if (weekChosen)
			{
				Infragistics.Win.UltraWinSchedule.Week clickWeek = this.contextMenuWeek;
				this.menuItemInfoWeek.Checked =
					clickWeek.Enabled;
				this.menuItemInfoWeekOfYear.Checked =
					ci.WeeksOfYear[clickWeek.WeekNumber].Enabled;
			}
			this.menuItemLookWeek.Visible = weekChosen;
			this.menuItemLookWeekOfYear.Visible = weekChosen;

			// Months
			this.menuItemInfoMonth.Visible = monthChosen;
			this.menuItemInfoMonthOfYear.Visible = monthChosen;
			if (monthChosen)
			{
				Infragistics.Win.UltraWinSchedule.Month clickMonth = this.contextMenuMonth;
				this.menuItemInfoMonth.Checked =
					clickMonth.Enabled;
				this.menuItemInfoMonthOfYear.Checked =
					ci.MonthsOfYear[clickMonth.MonthNumber].Enabled;
				// A year is reached only through the clicked month, so its check is read from that
				// month's Year.
				this.menuItemInfoYear.Checked =
					clickMonth.Year.Enabled;
			}
			this.menuItemLookMonth.Visible = monthChosen;
			this.menuItemLookMonthOfYear.Visible = monthChosen;

			// Years
			this.menuItemInfoYear.Enabled = monthChosen;
			this.menuItemLookYear.Enabled = monthChosen;
		}

		/// <summary>
		/// Clears the grid first, so an empty selection leaves it blank. Each selected id adds its
		/// appearance from ultraCalendarLook1. Handing several objects to SelectedObjects makes the
		/// grid show their common properties and apply an edit to all of them at once.
		/// </summary>
		private void listBoxLookAppearances_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			this.propertyGridLookAppearance.SelectedObject = null;

			if (this.listBoxLookAppearances.SelectedItems.Count == 0)
				return;

			ArrayList arrOptions = new ArrayList();
			// Contains matches by value against the ids added in PopulateLookAppearanceListBox, so
			// list order does not affect which appearances are chosen.
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.ActiveDayAppearance))
				arrOptions.Add(ultraCalendarLook1.ActiveDayAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.AlternateMonthAppearance))
				arrOptions.Add(ultraCalendarLook1.AlternateMonthAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.AlternateMonthDayAppearance))
				arrOptions.Add(ultraCalendarLook1.AlternateMonthDayAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.AlternateMonthHeaderAppearance))
				arrOptions.Add(ultraCalendarLook1.AlternateMonthHeaderAppearance);

			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.DayAppearance))
				arrOptions.Add(ultraCalendarLook1.DayAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.DayOfWeekHeaderAppearance))
				arrOptions.Add(ultraCalendarLook1.DayOfWeekHeaderAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.DayWithActivityAppearance))
				arrOptions.Add(ultraCalendarLook1.DayWithActivityAppearance);

			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.MonthAppearance))
				arrOptions.Add(ultraCalendarLook1.MonthAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.MonthDayAppearance))
				arrOptions.Add(ultraCalendarLook1.MonthDayAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.MonthHeaderAppearance))
				arrOptions.Add(ultraCalendarLook1.MonthHeaderAppearance);

			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.SelectedDayAppearance))
				arrOptions.Add(ultraCalendarLook1.SelectedDayAppearance);

			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.TodayAppearance))
				arrOptions.Add(ultraCalendarLook1.TodayAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.TrailingDayAppearance))
				arrOptions.Add(ultraCalendarLook1.TrailingDayAppearance);

			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.WeekAppearance))
				arrOptions.Add(ultraCalendarLook1.WeekAppearance);
			if (this.listBoxLookAppearances.SelectedItems.Contains(PropertyIds.WeekHeaderAppearance))
				arrOptions.Add(ultraCalendarLook1.WeekHeaderAppearance);

			// The grid receives the objects in the order of these checks, not in the order the
			// user clicked.
			this.propertyGridLookAppearance.SelectedObjects = (object[])arrOptions.ToArray();
		}

		/// <summary>
		/// Walks the submenu of mi depth-first and makes every item visible. Items with children
		/// are recursed into and never checked themselves. Leaves are checked only when
		/// updateCheckedProp is true. A null item is ignored.
		/// </summary>
		private void ResetMenuChildren(System.Windows.Forms.MenuItem mi, bool updateCheckedProp)
		{
			if (mi == null)
				return;

			foreach (MenuItem subitem in mi.MenuItems)
			{
				// Make all items relevant again
				subitem.Visible = true;

				// Only items without children count as toggles, so a submenu header never gets a
				// check mark.
				if (subitem.MenuItems.Count > 0)
				{
					// Reset all child items as well.
					ResetMenuChildren(subitem, updateCheckedProp);					
				}
				else 
				{
					// Just a single item, i.e. not part of a group
					if (updateCheckedProp)
						subitem.Checked = true;
				}
			}
		}

		/// <summary>
		/// Resets the shared days-of-week collection, so both calendars see the change.
		/// </summary>
		private void menuItemInfoDOWReset_Click(object sender, EventArgs e)
		{
			ultraCalendarInfo1.DaysOfWeek.Reset();
		}

		/// <summary>
		/// Resets the whole shared info object. The menu checks are reread from it on the next
		/// mouse press in the view.
		/// </summary>
		private void menuItemInfoReset_Click(object sender, EventArgs e)
		{
			ultraCalendarInfo1.Reset();
		}

		/// <summary>
		/// Resets the shared look, which affects both calendars.
		/// </summary>
		private void menuItemLookReset_Click(object sender, EventArgs e)
		{
			ultraCalendarLook1.Reset();
		}

		/// <summary>
		/// Shared click handler for the toggle items. It flips the item's check, then writes that
		/// state to the Enabled property of the object the item stands for. The objects come from
		/// the fields set on the last mouse press. UpdateMenuState shows each item only when its
		/// field was filled, and disables the year item when no month was hit. Each branch returns
		/// at once.
		/// </summary>
		private void InfoEnabledChange(object sender, EventArgs e)
		{
			MenuItem mi = sender as MenuItem;
			if (mi == null)
				return;

			UltraCalendarInfo ci = ultraCalendarInfo1;

			// Toggle the checked state of the MenuItem.
			mi.Checked = !mi.Checked;

			if (mi == this.menuItemDOWEnable)
			{
				this.contextMenuDayOfWeek.Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoDay)
			{
				this.contextMenuDay.Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoDayOfMonth)
			{
				ci.DaysOfMonth[this.contextMenuDay.DayNumber].Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoDayOfYear)
			{
				// Day of year is keyed by month and day, for example [10, 8] for October 8, so the
				// setting covers that date in any year.
				ci.DaysOfYear[this.contextMenuDay.Date.Month, this.contextMenuDay.Date.Day].Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoMonth)
			{
				this.contextMenuMonth.Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoMonthOfYear)
			{
				// MonthsOfYear is keyed by month number alone, so this covers that month in any
				// year, unlike contextMenuMonth.Enabled above, which covers only the clicked
				// month.
				ci.MonthsOfYear[this.contextMenuMonth.MonthNumber].Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoWeek)
			{
				this.contextMenuWeek.Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoWeekOfYear)
			{
				ci.WeeksOfYear[this.contextMenuWeek.WeekNumber].Enabled = mi.Checked;
				return;
			}
			else if (mi == this.menuItemInfoYear)
			{
				// The year number comes from the clicked month, and GetYear returns that year's
				// object from the shared info.
				ci.GetYear(this.contextMenuMonth.Year.YearNumber).Enabled = mi.Checked;
				return;
			}
		}

		/// <summary>
		/// Hides the clicked day of week outright. This item's check is never changed, so it acts
		/// as a command rather than a toggle.
		/// </summary>
		private void menuItemDOWHide_Click(object sender, EventArgs e)
		{
			this.contextMenuDayOfWeek.Visible = false;
		}

		/// <summary>
		/// Opens one property window for the look object the clicked item refers to. An existing
		/// PropForm among this form's owned forms is reused, so repeated clicks retarget the same
		/// window. Otherwise a new one is created and owned by this form. Show opens it modeless,
		/// so the main form stays usable.
		/// </summary>
		private void LookAppearanceSelect(object sender, EventArgs e)
		{
			// Just pick a a form to show regardless
			PropForm pf = null;

			UltraCalendarLook cl = ultraCalendarLook1;

			// See if we've already got a dialog up
			foreach (Form f in this.OwnedForms)
			{
				if (f is PropForm)
				{
					pf = (PropForm)f;
					break;
				}
			}

			// New one necessary
			if (pf == null)
			{
				pf = new PropForm();
				pf.Owner = this;
			}

			// Arrange dialog properly based on click event 
			if (sender == menuItemLookDay)
			{
				pf.Reset(cl.GetDayLook(this.contextMenuDay.Date, true));
			}
			else if (sender == menuItemLookDayOfMonth)
			{
				pf.Reset(cl.DaysOfMonthLook[this.contextMenuDay.DayNumber]);
			}
			else if (sender == menuItemLookDayOfWeek)
			{
				pf.Reset(cl.DaysOfWeekLook[this.contextMenuDayOfWeek.DayOfTheWeek]);
			}
			else if (sender == menuItemLookDayOfYear)
			{
				DateTime dt = this.contextMenuDay.Date;
				// Keyed by the clicked date's month and day, the same key used for DaysOfYear in
				// the info menu.
				pf.Reset(cl.DaysOfYearLook[dt.Month,dt.Day]);
			}
			else if (sender == menuItemLookMonth)
			{
				// A single month is identified by month and year number, while MonthsOfYearLook
				// below is keyed by month number only.
				pf.Reset(cl.GetMonthLook(this.contextMenuMonth.MonthNumber, this.contextMenuMonth.Year.YearNumber));
			}
			else if (sender == menuItemLookMonthOfYear)
			{
				pf.Reset(cl.MonthsOfYearLook[this.contextMenuMonth.MonthNumber]);
			}
			else if (sender == menuItemLookWeek)
			{
				// A single week is identified by week number and its year, while WeeksOfYearLook
				// below uses the week number alone.
				pf.Reset(cl.GetWeekLook(this.contextMenuWeek.WeekNumber, this.contextMenuWeek.Year.YearNumber));
			}
			else if (sender == menuItemLookWeekOfYear)
			{
				pf.Reset(cl.WeeksOfYearLook[this.contextMenuWeek.WeekNumber]);
			}
			else if (sender == menuItemLookYear)
			{
				pf.Reset(cl.GetYearLook(this.contextMenuMonth.Year.YearNumber));
			}

			pf.Show();
		}

		/// <summary>
		/// Adds the look appearance ids that listBoxLookAppearances_SelectedIndexChanged checks
		/// for. An id added here without a matching check there would put nothing in the grid.
		/// </summary>
		private void PopulateLookAppearanceListBox()
		{
			this.listBoxLookAppearances.Items.Add(PropertyIds.ActiveDayAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.AlternateMonthAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.AlternateMonthDayAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.AlternateMonthHeaderAppearance);

			this.listBoxLookAppearances.Items.Add(PropertyIds.DayAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.DayOfWeekHeaderAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.DayWithActivityAppearance);

			this.listBoxLookAppearances.Items.Add(PropertyIds.MonthAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.MonthDayAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.MonthHeaderAppearance);

			this.listBoxLookAppearances.Items.Add(PropertyIds.SelectedDayAppearance);

			this.listBoxLookAppearances.Items.Add(PropertyIds.TodayAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.TrailingDayAppearance);

			this.listBoxLookAppearances.Items.Add(PropertyIds.WeekAppearance);
			this.listBoxLookAppearances.Items.Add(PropertyIds.WeekHeaderAppearance);
		}

		/// <summary>
		/// Runs for every mouse button, so the four fields always describe the latest press. A hit
		/// on a day fills all four fields from that day. Otherwise the pointer is tested for a
		/// day-of-week header, then for a week, and, for any non-day hit, for the surrounding
		/// month. For example, a press inside a week row but outside every day leaves the day and
		/// day of week null but sets week and month, so the menu offers only week, month and year
		/// items.
		/// </summary>
		private void ultraMonthViewMulti1_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Reset tracked UI Elements
			this.contextMenuDay = null;
			this.contextMenuDayOfWeek = null;
			this.contextMenuMonth = null;
			this.contextMenuWeek = null;

			// See what UI Element was clicked on
			Point point = new Point(e.X, e.Y);
			// ElementFromPoint gives the element under the pointer. GetAncestor is then used to
			// climb from it to the calendar part that contains it.
			UIElement elem = this.ultraMonthViewMulti1.UIElement.ElementFromPoint(point);

			// See if it was a Day
			UIElement day = elem.GetAncestor(typeof(Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement));
			if (day != null)
			{
                Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement dayElement = day as Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement;
                if (dayElement != null)
                {
                    contextMenuDay = dayElement.Day;
                    // A day hit also fills the day of week, month and week fields, so every menu
                    // section for that day is offered.
                    contextMenuDayOfWeek = contextMenuDay.DayOfWeek;
                    contextMenuMonth = contextMenuDay.Month;
                    contextMenuWeek = contextMenuDay.Week;
                }
			}
			else
			{
				// See if it was a Day Of Week
				UIElement dow = elem.GetAncestor(typeof(Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayOfWeekHeaderUIElement));
				if (dow == null)
				{
					// See if it was a Week
					UIElement week = elem.GetAncestor(typeof(Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement));
					if (week != null)
					{
                        Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement weekElement = week as Infragistics.Win.UltraWinSchedule.MonthViewMulti.WeekUIElement;
                        if (weekElement != null)
                        {
                            contextMenuWeek = weekElement.Week;
                        }
					}
				}
                else
                {
                    Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayOfWeekHeaderUIElement dowElement = dow as Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayOfWeekHeaderUIElement;
                    if (dowElement != null)
                    {
                        contextMenuDayOfWeek = dowElement.DayOfWeek;
                    }
                }

				// See if it was a Month
				UIElement month = elem.GetAncestor(typeof(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthUIElement));
				if (month != null)
				{
                    Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthUIElement monthElement = month as Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthUIElement;
                    if (monthElement != null)
                    {
                        // The month element exposes a VisibleMonth, and its Month is the calendar
                        // month object that the menu handlers read.
                        contextMenuMonth = monthElement.VisibleMonth.Month;
                    }
				}
			}

			// Update menu state
			UpdateMenuState();
		}

		#endregion //Context Menu Helpers
	}
}
