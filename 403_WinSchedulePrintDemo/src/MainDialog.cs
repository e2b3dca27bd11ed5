/*
 * Main MDI window that hosts CalendarInfoDialog children and shows the active child's
 * UltraCalendarInfo in a navigation pane: a checkbox tree of owners and an options group with
 * first day of week, week rule and two allow flags. When a different MDI child becomes active, the
 * form moves its CalendarInfoChanged subscription from the old child to the new one and refreshes
 * the pane. Edits flow back the other way: checking a tree node sets owner visibility, and combo
 * or checkbox changes write to the calendar info unless isInitializingCalInfo is set. Toolbar
 * clicks close the form or show and hide the navigation pane and status bar.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinStatusBar;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTree;
using Infragistics.Win.UltraWinTabbedMdi;

namespace WinSchedulePrintDemo
{
    public class MainDialog : System.Windows.Forms.Form
    {
        private UltraExplorerBar expNavigator;
        private UltraTree treCalendarList;
        private UltraLabel lblMyCalendars;
        private System.Windows.Forms.Splitter splitterExplorerBar;
        private Infragistics.Win.UltraWinStatusBar.UltraStatusBar sbMain;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialog_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialog_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialog_Toolbars_Dock_Area_Top;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainDialog_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager tbMain;
        private UltraExplorerBarContainerControl expContainerCalendar;
        private UltraTabbedMdiManager tabbedMdiManager;
        private UltraLabel lblFirstDayOfWeek;
        private UltraComboEditor cboFirstDayOfWeek;
        private UltraLabel lblFirstWeekOfYear;
        private UltraComboEditor cboFirstWeekOfYear;
        private UltraCheckEditor chkAllowAllDayEvents;
        private UltraCheckEditor chkAllowRecurringAppointments;
        private UltraExplorerBarContainerControl expContainerOptions;

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Child whose CalendarInfoChanged event is currently subscribed. It is kept so the handler
        /// can be detached from the same instance when activation moves. It is null when the active
        /// child is not a CalendarInfoDialog.
        /// </summary>
        private CalendarInfoDialog calendarInfoMdiChild;

        public MainDialog()
        {
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.Run(new MainDialog());
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainDialog));
			Infragistics.Win.UltraWinTree.Override _override1 = new Infragistics.Win.UltraWinTree.Override();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup1 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup2 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
			Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
			Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel2 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
			Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel3 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
			Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel4 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
			Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel5 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
			Infragistics.Win.UltraWinToolbars.OptionSet optionSet1 = new Infragistics.Win.UltraWinToolbars.OptionSet("CalendarView");
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard");
			Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar2 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuFile");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuView");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuActions");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuFile");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("ExitApplication");
			Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("ExitApplication");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool5 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuView");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool1 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowNavigationPane", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool2 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowStatusBar", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool3 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowNavigationPane", "");
			Infragistics.Win.UltraWinToolbars.StateButtonTool stateButtonTool4 = new Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowStatusBar", "");
			Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool6 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuActions");
			this.expContainerCalendar = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl();
			this.treCalendarList = new Infragistics.Win.UltraWinTree.UltraTree();
			this.lblMyCalendars = new Infragistics.Win.Misc.UltraLabel();
			this.expContainerOptions = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl();
			this.chkAllowAllDayEvents = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.cboFirstDayOfWeek = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.lblFirstDayOfWeek = new Infragistics.Win.Misc.UltraLabel();
			this.lblFirstWeekOfYear = new Infragistics.Win.Misc.UltraLabel();
			this.cboFirstWeekOfYear = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.chkAllowRecurringAppointments = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.expNavigator = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar();
			this.splitterExplorerBar = new System.Windows.Forms.Splitter();
			this.sbMain = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
			this.tbMain = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
			this._MainDialog_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._MainDialog_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._MainDialog_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this._MainDialog_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
			this.tabbedMdiManager = new Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(this.components);
			this.expContainerCalendar.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.treCalendarList)).BeginInit();
			this.expContainerOptions.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.chkAllowAllDayEvents)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboFirstDayOfWeek)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.cboFirstWeekOfYear)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.chkAllowRecurringAppointments)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.expNavigator)).BeginInit();
			this.expNavigator.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.sbMain)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.tbMain)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.tabbedMdiManager)).BeginInit();
			this.SuspendLayout();
			// 
			// expContainerCalendar
			// 
			this.expContainerCalendar.Controls.Add(this.treCalendarList);
			this.expContainerCalendar.Controls.Add(this.lblMyCalendars);
			resources.ApplyResources(this.expContainerCalendar, "expContainerCalendar");
			this.expContainerCalendar.Name = "expContainerCalendar";
			// 
			// treCalendarList
			// 
			resources.ApplyResources(this.treCalendarList, "treCalendarList");
			this.treCalendarList.FullRowSelect = true;
			this.treCalendarList.Name = "treCalendarList";
			_override1.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox;
			_override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Extended;
			this.treCalendarList.Override = _override1;
			this.treCalendarList.ShowLines = false;
			this.treCalendarList.ShowRootLines = false;
			this.treCalendarList.AfterCheck += new Infragistics.Win.UltraWinTree.AfterNodeChangedEventHandler(this.treCalendarList_AfterCheck);
			this.treCalendarList.KeyDown += new System.Windows.Forms.KeyEventHandler(this.treCalendarList_KeyDown);
			// 
			// lblMyCalendars
			// 
			resources.ApplyResources(this.lblMyCalendars, "lblMyCalendars");
			this.lblMyCalendars.Name = "lblMyCalendars";
			this.lblMyCalendars.WrapText = false;
			// 
			// expContainerOptions
			// 
			this.expContainerOptions.Controls.Add(this.chkAllowAllDayEvents);
			this.expContainerOptions.Controls.Add(this.cboFirstDayOfWeek);
			this.expContainerOptions.Controls.Add(this.lblFirstDayOfWeek);
			this.expContainerOptions.Controls.Add(this.lblFirstWeekOfYear);
			this.expContainerOptions.Controls.Add(this.cboFirstWeekOfYear);
			this.expContainerOptions.Controls.Add(this.chkAllowRecurringAppointments);
			resources.ApplyResources(this.expContainerOptions, "expContainerOptions");
			this.expContainerOptions.Name = "expContainerOptions";
			// 
			// chkAllowAllDayEvents
			// 
			this.chkAllowAllDayEvents.BackColor = System.Drawing.Color.Transparent;
			this.chkAllowAllDayEvents.BackColorInternal = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.chkAllowAllDayEvents, "chkAllowAllDayEvents");
			this.chkAllowAllDayEvents.Name = "chkAllowAllDayEvents";
			this.chkAllowAllDayEvents.CheckedChanged += new System.EventHandler(this.chkAllowAllDayEvents_CheckedChanged);
			// 
			// cboFirstDayOfWeek
			// 
			this.cboFirstDayOfWeek.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			resources.ApplyResources(this.cboFirstDayOfWeek, "cboFirstDayOfWeek");
			this.cboFirstDayOfWeek.Name = "cboFirstDayOfWeek";
			this.cboFirstDayOfWeek.ValueChanged += new System.EventHandler(this.cboFirstDayOfWeek_ValueChanged);
			// 
			// lblFirstDayOfWeek
			// 
			resources.ApplyResources(this.lblFirstDayOfWeek, "lblFirstDayOfWeek");
			this.lblFirstDayOfWeek.BackColorInternal = System.Drawing.Color.Transparent;
			this.lblFirstDayOfWeek.Name = "lblFirstDayOfWeek";
			// 
			// lblFirstWeekOfYear
			// 
			resources.ApplyResources(this.lblFirstWeekOfYear, "lblFirstWeekOfYear");
			this.lblFirstWeekOfYear.BackColorInternal = System.Drawing.Color.Transparent;
			this.lblFirstWeekOfYear.Name = "lblFirstWeekOfYear";
			// 
			// cboFirstWeekOfYear
			// 
			this.cboFirstWeekOfYear.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			resources.ApplyResources(this.cboFirstWeekOfYear, "cboFirstWeekOfYear");
			this.cboFirstWeekOfYear.Name = "cboFirstWeekOfYear";
			this.cboFirstWeekOfYear.ValueChanged += new System.EventHandler(this.cboFirstWeekOfYear_ValueChanged);
			// 
			// chkAllowRecurringAppointments
			// 
			this.chkAllowRecurringAppointments.BackColor = System.Drawing.Color.Transparent;
			this.chkAllowRecurringAppointments.BackColorInternal = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.chkAllowRecurringAppointments, "chkAllowRecurringAppointments");
			this.chkAllowRecurringAppointments.Name = "chkAllowRecurringAppointments";
			this.chkAllowRecurringAppointments.CheckedChanged += new System.EventHandler(this.chkAllowRecurringAppointments_CheckedChanged);
			// 
			// expNavigator
			// 
			this.expNavigator.Controls.Add(this.expContainerCalendar);
			this.expNavigator.Controls.Add(this.expContainerOptions);
			resources.ApplyResources(this.expNavigator, "expNavigator");
			ultraExplorerBarGroup1.Container = this.expContainerCalendar;
			ultraExplorerBarGroup1.Key = "Calendar";
			appearance1.Image = ((object)(resources.GetObject("appearance1.Image")));
			ultraExplorerBarGroup1.Settings.AppearancesLarge.HeaderAppearance = appearance1;
			appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
			ultraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = appearance2;
			ultraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SmallImagesWithText;
			resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1");
			ultraExplorerBarGroup1.ForceApplyResources = "";
			ultraExplorerBarGroup2.Container = this.expContainerOptions;
			ultraExplorerBarGroup2.Key = "Options";
			appearance3.Image = ((object)(resources.GetObject("appearance3.Image")));
			ultraExplorerBarGroup2.Settings.AppearancesLarge.HeaderAppearance = appearance3;
			appearance4.Image = ((object)(resources.GetObject("appearance4.Image")));
			ultraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = appearance4;
			ultraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.SmallImagesWithText;
			resources.ApplyResources(ultraExplorerBarGroup2, "ultraExplorerBarGroup2");
			ultraExplorerBarGroup2.ForceApplyResources = "";
			this.expNavigator.Groups.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup[] {
            ultraExplorerBarGroup1,
            ultraExplorerBarGroup2});
			this.expNavigator.Name = "expNavigator";
			this.expNavigator.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane;
			// 
			// splitterExplorerBar
			// 
			resources.ApplyResources(this.splitterExplorerBar, "splitterExplorerBar");
			this.splitterExplorerBar.Name = "splitterExplorerBar";
			this.splitterExplorerBar.TabStop = false;
			// 
			// sbMain
			// 
			resources.ApplyResources(this.sbMain, "sbMain");
			this.sbMain.Name = "sbMain";
			ultraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring;
			ultraStatusPanel2.KeyStateInfo.DisplayStyle = Infragistics.Win.UltraWinStatusBar.KeyStateDisplayStyle.OnOff;
			ultraStatusPanel2.KeyStateInfo.Key = Infragistics.Win.UltraWinStatusBar.KeyState.CapsLock;
			ultraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic;
			ultraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.KeyState;
			ultraStatusPanel3.KeyStateInfo.DisplayStyle = Infragistics.Win.UltraWinStatusBar.KeyStateDisplayStyle.OnOff;
			ultraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic;
			ultraStatusPanel3.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.KeyState;
			ultraStatusPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic;
			ultraStatusPanel4.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Date;
			ultraStatusPanel5.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic;
			ultraStatusPanel5.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Time;
			this.sbMain.Panels.AddRange(new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel[] {
            ultraStatusPanel1,
            ultraStatusPanel2,
            ultraStatusPanel3,
            ultraStatusPanel4,
            ultraStatusPanel5});
			// 
			// tbMain
			// 
			this.tbMain.DesignerFlags = 1;
			this.tbMain.DockWithinContainer = this;
			this.tbMain.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
			optionSet1.AllowAllUp = false;
			this.tbMain.OptionSets.Add(optionSet1);
			this.tbMain.ShowFullMenusDelay = 500;
			this.tbMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003;
			this.tbMain.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.tbMain_ToolClick);
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 1;
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            ultraToolbar2.DockedColumn = 0;
            ultraToolbar2.DockedRow = 0;
            ultraToolbar2.IsMainMenuBar = true;
            ultraToolbar2.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2,
            popupMenuTool3});
            resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
            this.tbMain.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2});
            resources.ApplyResources(popupMenuTool4.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal");
            buttonTool1.InstanceProps.IsFirstInGroup = true;
            popupMenuTool4.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool1});
            popupMenuTool4.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool2.SharedPropsInternal, "buttonTool2.SharedPropsInternal");
            buttonTool2.SharedPropsInternal.MergeOrder = 500;
            buttonTool2.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool5.SharedPropsInternal, "popupMenuTool5.SharedPropsInternal");
            stateButtonTool1.Checked = true;
            stateButtonTool1.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool2.Checked = true;
            stateButtonTool2.InstanceProps.IsFirstInGroup = true;
            stateButtonTool2.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark;
            popupMenuTool5.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            stateButtonTool1,
            stateButtonTool2});
            popupMenuTool5.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool3.Checked = true;
            stateButtonTool3.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark;
            resources.ApplyResources(stateButtonTool3.SharedPropsInternal, "stateButtonTool3.SharedPropsInternal");
            stateButtonTool3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF1;
            stateButtonTool3.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool4.Checked = true;
            stateButtonTool4.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark;
            resources.ApplyResources(stateButtonTool4.SharedPropsInternal, "stateButtonTool4.SharedPropsInternal");
            stateButtonTool4.SharedPropsInternal.MergeOrder = 500;
            stateButtonTool4.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool6.SharedPropsInternal, "popupMenuTool6.SharedPropsInternal");
            popupMenuTool6.ForceApplyResources = "SharedPropsInternal";
            this.tbMain.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool4,
            buttonTool2,
            popupMenuTool5,
            stateButtonTool3,
            stateButtonTool4,
            popupMenuTool6});
			// 
			// _MainDialog_Toolbars_Dock_Area_Left
			// 
			this._MainDialog_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialog_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(158)))), ((int)(((byte)(190)))), ((int)(((byte)(245)))));
			this._MainDialog_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
			this._MainDialog_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._MainDialog_Toolbars_Dock_Area_Left, "_MainDialog_Toolbars_Dock_Area_Left");
			this._MainDialog_Toolbars_Dock_Area_Left.Name = "_MainDialog_Toolbars_Dock_Area_Left";
			this._MainDialog_Toolbars_Dock_Area_Left.ToolbarsManager = this.tbMain;
			// 
			// _MainDialog_Toolbars_Dock_Area_Right
			// 
			this._MainDialog_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialog_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(158)))), ((int)(((byte)(190)))), ((int)(((byte)(245)))));
			this._MainDialog_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
			this._MainDialog_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._MainDialog_Toolbars_Dock_Area_Right, "_MainDialog_Toolbars_Dock_Area_Right");
			this._MainDialog_Toolbars_Dock_Area_Right.Name = "_MainDialog_Toolbars_Dock_Area_Right";
			this._MainDialog_Toolbars_Dock_Area_Right.ToolbarsManager = this.tbMain;
			// 
			// _MainDialog_Toolbars_Dock_Area_Top
			// 
			this._MainDialog_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialog_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(158)))), ((int)(((byte)(190)))), ((int)(((byte)(245)))));
			this._MainDialog_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
			this._MainDialog_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._MainDialog_Toolbars_Dock_Area_Top, "_MainDialog_Toolbars_Dock_Area_Top");
			this._MainDialog_Toolbars_Dock_Area_Top.Name = "_MainDialog_Toolbars_Dock_Area_Top";
			this._MainDialog_Toolbars_Dock_Area_Top.ToolbarsManager = this.tbMain;
			// 
			// _MainDialog_Toolbars_Dock_Area_Bottom
			// 
			this._MainDialog_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._MainDialog_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(158)))), ((int)(((byte)(190)))), ((int)(((byte)(245)))));
			this._MainDialog_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
			this._MainDialog_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			resources.ApplyResources(this._MainDialog_Toolbars_Dock_Area_Bottom, "_MainDialog_Toolbars_Dock_Area_Bottom");
			this._MainDialog_Toolbars_Dock_Area_Bottom.Name = "_MainDialog_Toolbars_Dock_Area_Bottom";
			this._MainDialog_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.tbMain;
			// 
			// tabbedMdiManager
			// 
			this.tabbedMdiManager.MdiParent = this;
			this.tabbedMdiManager.TabGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2003Ribbon;
			// 
			// MainDialog
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.splitterExplorerBar);
			this.Controls.Add(this.expNavigator);
			this.Controls.Add(this._MainDialog_Toolbars_Dock_Area_Left);
			this.Controls.Add(this._MainDialog_Toolbars_Dock_Area_Right);
			this.Controls.Add(this._MainDialog_Toolbars_Dock_Area_Bottom);
			this.Controls.Add(this.sbMain);
			this.Controls.Add(this._MainDialog_Toolbars_Dock_Area_Top);
			this.IsMdiContainer = true;
			this.Name = "MainDialog";
			this.MdiChildActivate += new System.EventHandler(this.MainDialog_MdiChildActivate);
			this.expContainerCalendar.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.treCalendarList)).EndInit();
			this.expContainerOptions.ResumeLayout(false);
			this.expContainerOptions.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.chkAllowAllDayEvents)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboFirstDayOfWeek)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.cboFirstWeekOfYear)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.chkAllowRecurringAppointments)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.expNavigator)).EndInit();
			this.expNavigator.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.sbMain)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.tbMain)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.tabbedMdiManager)).EndInit();
			this.ResumeLayout(false);

        }
        #endregion

        protected override void OnLoad(EventArgs e)
        {
            // The combos are filled with boxed enum values before the child is shown. Showing it
            // raises MdiChildActivate, which sets the combos' Value from that child's calendar
            // info.
            base.OnLoad(e);

            // populate combo boxes
            foreach (object o in System.Enum.GetValues(typeof(Infragistics.Win.UltraWinSchedule.FirstDayOfWeek)))
                cboFirstDayOfWeek.Items.Add(o);

            foreach (object o in System.Enum.GetValues(typeof(System.Globalization.CalendarWeekRule)))
                cboFirstWeekOfYear.Items.Add(o);

            // No reference is stored here; MainDialog_MdiChildActivate finds the child through
            // ActiveMdiChild.
            new CalendarInfoDialog() { MdiParent = this }.Show();

            // Runs after the child is shown so that ActiveMdiChild exists and its header label
            // gets styled.
            InitializeControlsUsingOutlookColors();
        }

        /// <summary>
        /// Applies Office 2003 colors to the splitter, the calendars label and, only when a
        /// CalendarInfoDialog is active, its header label. It is called again on system color
        /// changes so the colors follow the current theme.
        /// </summary>
        private void InitializeControlsUsingOutlookColors()
        {
            Utilities.InitializeOutlookSplitterColor(this.Controls);
            this.lblMyCalendars.BackColor = Office2003Colors.TearawayStrip;
            CalendarInfoDialog activeDialog = ActiveMdiChild as CalendarInfoDialog;
            if (activeDialog != null)
                Utilities.InitializeOutlookHeaderLabel(
                        activeDialog.HeaderLabel,
                        this.expNavigator.Groups["Calendar"]);
        }

        protected override void OnSystemColorsChanged(EventArgs e)
        {
            base.OnSystemColorsChanged(e);
            InitializeControlsUsingOutlookColors();
        }

        /// <summary>
        /// The keys match tools defined in InitializeComponent; any other key is ignored.
        /// </summary>
        private void tbMain_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
        {
            switch (e.Tool.Key)
            {
                case "ExitApplication":
                    this.Close();
                    break;
                case "ShowNavigationPane":
                    // The pane and its splitter take the same visibility from the tool's checked
                    // state, so the splitter never shows without the pane.
                    this.expNavigator.Visible = splitterExplorerBar.Visible = Utilities.IsToolChecked(e.Tool);
                    break;
                case "ShowStatusBar":
                    this.sbMain.Visible = Utilities.IsToolChecked(e.Tool);
                    break;
            }
        }
        /// <summary>
        /// Clears the tree first, so a null calInfo leaves it empty. Each node is keyed by
        /// owner.Key, which treCalendarList_AfterCheck uses to look the owner up again. The
        /// unassigned owner shows resource text instead of its name.
        /// </summary>
        public void InitializeTreeOwnerList(UltraCalendarInfo calInfo)
        {
            treCalendarList.Nodes.Clear();
            if (calInfo == null) return;
            foreach (Owner owner in calInfo.Owners)
            {
                Infragistics.Win.UltraWinTree.UltraTreeNode node = treCalendarList.Nodes.Add(
                    owner.Key, owner.Name);
                if (owner.IsUnassigned)
                    node.Text = Properties.Resources.Unassigned;
                node.CheckedState = owner.Visible ? CheckState.Checked : CheckState.Unchecked;
            }
        }

        private void MainDialog_MdiChildActivate(object sender, System.EventArgs e)
        {
            // The handler is detached before the field is replaced. Otherwise changes to a child
            // that is no longer active would still trigger refreshes of the pane.
            if (calendarInfoMdiChild != null)
                calendarInfoMdiChild.CalendarInfo.CalendarInfoChanged -= new Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventHandler(OnActiveCalendarInfoChanged);

            calendarInfoMdiChild = ActiveMdiChild as CalendarInfoDialog;

            if (calendarInfoMdiChild != null)
                calendarInfoMdiChild.CalendarInfo.CalendarInfoChanged += new Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventHandler(OnActiveCalendarInfoChanged);

            RefreshCalendarInfoUI();
        }
        /// <summary>
        /// True while RefreshCalendarInfoUI assigns control values. The change handlers then skip
        /// writing back, which stops echo writes and stops them reading calendarInfoMdiChild when
        /// it is null. Both exit paths reset the flag.
        /// </summary>
        bool isInitializingCalInfo;
        private void RefreshCalendarInfoUI()
        {
            isInitializingCalInfo = true;
            Infragistics.Win.UltraWinSchedule.UltraCalendarInfo calInfo =
                calendarInfoMdiChild == null ? null : calendarInfoMdiChild.CalendarInfo;
            // populate the tree owner list
            InitializeTreeOwnerList(calInfo);
            // initialize calendar ui
            if (calInfo == null)
            {
                // With no calendar info, the controls are cleared and the Options group is
                // disabled, so nothing can be edited without a target.
                cboFirstDayOfWeek.Value = null;
                cboFirstWeekOfYear.Value = null;
                chkAllowAllDayEvents.Checked = false;
                chkAllowRecurringAppointments.Checked = false;
                expNavigator.Groups["Options"].Enabled = false;
                isInitializingCalInfo = false;
                return;
            }
            else
            {
                cboFirstDayOfWeek.Value = calInfo.FirstDayOfWeek;
                cboFirstWeekOfYear.Value = calInfo.WeekRule;
                chkAllowAllDayEvents.Checked = calInfo.AllowAllDayEvents;
                chkAllowRecurringAppointments.Checked = calInfo.AllowRecurringAppointments;
                expNavigator.Groups["Options"].Enabled = true;
            }
            isInitializingCalInfo = false;
        }

        private void OnActiveCalendarInfoChanged(object sender, Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventArgs e)
        {
            // PropId is typed as object, so the is check guards the cast. Only a change to Owners
            // rebuilds the pane, for example when an owner is added. Other property changes do not
            // re-read the options.
            if (e.PropChangeInfo.PropId is Infragistics.Win.UltraWinSchedule.PropertyIds &&
                (Infragistics.Win.UltraWinSchedule.PropertyIds)e.PropChangeInfo.PropId == Infragistics.Win.UltraWinSchedule.PropertyIds.Owners)
            {
                RefreshCalendarInfoUI();
            }
        }

        private void treCalendarList_AfterCheck(object sender, Infragistics.Win.UltraWinTree.NodeEventArgs e)
        {
            // Indexes the owners by the node key set in InitializeTreeOwnerList.
            Owner owner = (ActiveMdiChild as CalendarInfoDialog).CalendarInfo.Owners[e.TreeNode.Key];
            owner.Visible = e.TreeNode.CheckedState == CheckState.Checked;
            // A checked node takes the owner's working-hour slot background. An unchecked node is
            // reset to Color.Empty.
            e.TreeNode.Override.NodeAppearance.BackColor = owner.Visible ? owner.WorkingHourTimeSlotAppearance.BackColor : Color.Empty;
        }

        /// <summary>
        /// Space acts on every selected node at once. If any of them is unchecked, all become
        /// checked; otherwise all become unchecked. Example: three selected nodes, two checked,
        /// become three checked, and a second press unchecks all three.
        /// </summary>
        private void treCalendarList_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Space && treCalendarList.SelectedNodes.Count > 0)
            {
                bool check = false;
                foreach (Infragistics.Win.UltraWinTree.UltraTreeNode node in treCalendarList.SelectedNodes)
                    if (node.CheckedState != CheckState.Checked) { check = true; break; }
                foreach (Infragistics.Win.UltraWinTree.UltraTreeNode node in treCalendarList.SelectedNodes)
                    node.CheckedState = check ? CheckState.Checked : CheckState.Unchecked;
                // Marked handled so the tree does not also run its own space handling.
                e.Handled = true;
            }
        }

        /// <summary>
        /// The cast works because the items are the FirstDayOfWeek values added in OnLoad.
        /// </summary>
        private void cboFirstDayOfWeek_ValueChanged(object sender, System.EventArgs e)
        {
            if (!isInitializingCalInfo)
                calendarInfoMdiChild.CalendarInfo.FirstDayOfWeek = (Infragistics.Win.UltraWinSchedule.FirstDayOfWeek)cboFirstDayOfWeek.Value;
        }

        private void cboFirstWeekOfYear_ValueChanged(object sender, System.EventArgs e)
        {
            // Same pattern for the week rule: the item is a CalendarWeekRule value from OnLoad.
            if (!isInitializingCalInfo)
                calendarInfoMdiChild.CalendarInfo.WeekRule = (System.Globalization.CalendarWeekRule)cboFirstWeekOfYear.Value;
        }

        private void chkAllowAllDayEvents_CheckedChanged(object sender, System.EventArgs e)
        {
            // Writes straight to the active child's calendar info. When no child is active the
            // Options group is disabled, so this only runs while calendarInfoMdiChild is set.
            if (!isInitializingCalInfo)
                calendarInfoMdiChild.CalendarInfo.AllowAllDayEvents = chkAllowAllDayEvents.Checked;
        }

        private void chkAllowRecurringAppointments_CheckedChanged(object sender, System.EventArgs e)
        {
            if (!isInitializingCalInfo)
                calendarInfoMdiChild.CalendarInfo.AllowRecurringAppointments = chkAllowRecurringAppointments.Checked;
        }
    }
}
