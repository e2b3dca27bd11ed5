using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinExplorerBar;

namespace UltraWinSchedule_Outlook_CS
{
    partial class frmMain
    {
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager ultraToolbarsManager1;
        private Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument ultraSchedulePrintDocument1;
        private System.Windows.Forms.Panel pnlLeft;
        private System.Windows.Forms.Splitter splitter1;
        private System.Windows.Forms.Panel pnlRight;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarLook ultraCalendarLook1;
        private System.Windows.Forms.PrintPreviewDialog printPreviewDialog1;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Top;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Bottom;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Left;
        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _frmMain_Toolbars_Dock_Area_Right;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar ultraExplorerBar1;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl ultraExplorerBarContainerControl1;
        private OutlookCalendarPane calendarPane1;
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl ultraExplorerBarContainerControl2;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl ultraExplorerBarContainerControl3;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl ultraExplorerBarContainerControl4;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl ultraExplorerBarContainerControl5;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl ultraExplorerBarContainerControl6;
        private System.Windows.Forms.Panel pnlTopRight;
        private System.Windows.Forms.Panel pnlBottomRight;
        private System.Windows.Forms.Label lblToBeDone;
        private Infragistics.Win.UltraWinSchedule.UltraWeekView ultraWeekView1;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle ultraMonthViewSingle1;
        private Infragistics.Win.UltraWinSchedule.UltraDayView ultraDayView1;
        private UltraHeaderLabel ultraHeaderLabel1;
        private Outlook2007Navigator outlook2007Navigator1;

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
            OptionSet optionSet1 = new OptionSet("DateButtons");
            OptionSet optionSet2 = new OptionSet("ViewStyle");
            UltraToolbar ultraToolbar1 = new UltraToolbar("tlbMainMenu");
            PopupMenuTool popupMenuTool1 = new PopupMenuTool("menuFile");
            PopupMenuTool popupMenuTool2 = new PopupMenuTool("ViewStyle");
            UltraToolbar ultraToolbar2 = new UltraToolbar("tlbCalendar");
            PopupMenuTool popupMenuTool3 = new PopupMenuTool("New");
            ButtonTool buttonTool1 = new ButtonTool("Color");
            ButtonTool buttonTool2 = new ButtonTool("Print");
            ButtonTool buttonTool3 = new ButtonTool("Today");
            StateButtonTool stateButtonTool1 = new StateButtonTool("Day", "DateButtons");
            StateButtonTool stateButtonTool2 = new StateButtonTool("WorkWeek", "DateButtons");
            StateButtonTool stateButtonTool3 = new StateButtonTool("Week", "DateButtons");
            StateButtonTool stateButtonTool4 = new StateButtonTool("Month", "DateButtons");
            PopupMenuTool popupMenuTool4 = new PopupMenuTool("menuFile");
            ButtonTool buttonTool4 = new ButtonTool("menuMain_File_Exit");
            ButtonTool buttonTool5 = new ButtonTool("menuMain_File_Exit");
            PopupMenuTool popupMenuTool5 = new PopupMenuTool("New");
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool6 = new ButtonTool("AddAppointment");
            ButtonTool buttonTool7 = new ButtonTool("AddNote");
            ButtonTool buttonTool8 = new ButtonTool("AddOwner");
            ButtonTool buttonTool9 = new ButtonTool("AddAppointment");
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool10 = new ButtonTool("AddNote");
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool11 = new ButtonTool("AddOwner");
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool12 = new ButtonTool("Color");
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool13 = new ButtonTool("Print");
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            StateButtonTool stateButtonTool5 = new StateButtonTool("Day", "DateButtons");
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            StateButtonTool stateButtonTool6 = new StateButtonTool("Week", "DateButtons");
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            StateButtonTool stateButtonTool7 = new StateButtonTool("Month", "DateButtons");
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool14 = new ButtonTool("Today");
            StateButtonTool stateButtonTool8 = new StateButtonTool("WorkWeek", "DateButtons");
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            ButtonTool buttonTool15 = new ButtonTool("Owners");
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            ComboBoxTool comboBoxTool1 = new ComboBoxTool("FindOwner");
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueList valueList1 = new Infragistics.Win.ValueList(0);
            PopupMenuTool popupMenuTool6 = new PopupMenuTool("ViewStyle");
            StateButtonTool stateButtonTool9 = new StateButtonTool("ViewStyle_Office2003", "ViewStyle");
            StateButtonTool stateButtonTool10 = new StateButtonTool("ViewStyle_VisualStudio2005", "ViewStyle");
            PopupMenuTool popupMenuTool7 = new PopupMenuTool("Office2007");
            StateButtonTool stateButtonTool11 = new StateButtonTool("ViewStyle_Office2003", "ViewStyle");
            StateButtonTool stateButtonTool12 = new StateButtonTool("ViewStyle_VisualStudio2005", "ViewStyle");
            StateButtonTool stateButtonTool13 = new StateButtonTool("ViewStyle_Office2007_Blue", "ViewStyle");
            StateButtonTool stateButtonTool14 = new StateButtonTool("ViewStyle_Office2007_Black", "ViewStyle");
            PopupMenuTool popupMenuTool8 = new PopupMenuTool("Office2007");
            StateButtonTool stateButtonTool15 = new StateButtonTool("ViewStyle_Office2007_Blue", "ViewStyle");
            StateButtonTool stateButtonTool16 = new StateButtonTool("ViewStyle_Office2007_Black", "ViewStyle");
            StateButtonTool stateButtonTool17 = new StateButtonTool("ViewStyle_Office2007_Silver", "ViewStyle");
            StateButtonTool stateButtonTool18 = new StateButtonTool("ViewStyle_Office2007_Silver", "ViewStyle");
            UltraExplorerBarGroup ultraExplorerBarGroup1 = new UltraExplorerBarGroup();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            UltraExplorerBarGroup ultraExplorerBarGroup2 = new UltraExplorerBarGroup();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            UltraExplorerBarGroup ultraExplorerBarGroup3 = new UltraExplorerBarGroup();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            UltraExplorerBarGroup ultraExplorerBarGroup4 = new UltraExplorerBarGroup();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            UltraExplorerBarGroup ultraExplorerBarGroup5 = new UltraExplorerBarGroup();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            this.ultraExplorerBarContainerControl2 = new UltraExplorerBarContainerControl();
            this.ultraExplorerBarContainerControl1 = new UltraExplorerBarContainerControl();
            this.calendarPane1 = new OutlookCalendarPane();
            this.ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            this.ultraCalendarLook1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarLook(this.components);
            this.ultraExplorerBarContainerControl3 = new UltraExplorerBarContainerControl();
            this.ultraExplorerBarContainerControl4 = new UltraExplorerBarContainerControl();
            this.ultraExplorerBarContainerControl6 = new UltraExplorerBarContainerControl();
            this.ultraToolbarsManager1 = new UltraToolbarsManager(this.components);
            this._frmMain_Toolbars_Dock_Area_Top = new UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Bottom = new UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Left = new UltraToolbarsDockArea();
            this._frmMain_Toolbars_Dock_Area_Right = new UltraToolbarsDockArea();
            this.ultraSchedulePrintDocument1 = new Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument(this.components);
            this.pnlLeft = new System.Windows.Forms.Panel();
            this.ultraExplorerBar1 = new UltraExplorerBar();
            this.ultraExplorerBarContainerControl5 = new UltraExplorerBarContainerControl();
            this.splitter1 = new System.Windows.Forms.Splitter();
            this.pnlRight = new System.Windows.Forms.Panel();
            this.pnlBottomRight = new System.Windows.Forms.Panel();
            this.outlook2007Navigator1 = new Outlook2007Navigator();
            this.lblToBeDone = new System.Windows.Forms.Label();
            this.ultraWeekView1 = new Infragistics.Win.UltraWinSchedule.UltraWeekView();
            this.ultraMonthViewSingle1 = new Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle();
            this.ultraDayView1 = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            this.ultraHeaderLabel1 = new UltraHeaderLabel();
            this.pnlTopRight = new System.Windows.Forms.Panel();
            this.printPreviewDialog1 = new System.Windows.Forms.PrintPreviewDialog();
            this.ultraExplorerBarContainerControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            this.pnlLeft.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraExplorerBar1)).BeginInit();
            this.ultraExplorerBar1.SuspendLayout();
            this.pnlRight.SuspendLayout();
            this.pnlBottomRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraWeekView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewSingle1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraExplorerBarContainerControl2
            // 
            resources.ApplyResources(this.ultraExplorerBarContainerControl2, "ultraExplorerBarContainerControl2");
            this.ultraExplorerBarContainerControl2.Name = "ultraExplorerBarContainerControl2";
            // 
            // ultraExplorerBarContainerControl1
            // 
            this.ultraExplorerBarContainerControl1.Controls.Add(this.calendarPane1);
            resources.ApplyResources(this.ultraExplorerBarContainerControl1, "ultraExplorerBarContainerControl1");
            this.ultraExplorerBarContainerControl1.Name = "ultraExplorerBarContainerControl1";
            // 
            // calendarPane1
            // 
            this.calendarPane1.BackColor = System.Drawing.Color.White;
            this.calendarPane1.CalendarInfo = this.ultraCalendarInfo1;
            this.calendarPane1.CalendarLook = this.ultraCalendarLook1;
            resources.ApplyResources(this.calendarPane1, "calendarPane1");
            this.calendarPane1.Name = "calendarPane1";
            this.calendarPane1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003;
            this.calendarPane1.BeginDateSelection += new System.EventHandler(this.calendarPane1_BeginDateSelection);
            this.calendarPane1.EndDateSelection += new System.EventHandler(this.calendarPane1_EndDateSelection);
            this.calendarPane1.DaySelected += new DaySelectedEventHandler(this.calendarPane1_DaySelected);
            this.calendarPane1.WeekSelected += new WeekSelectedEventHandler(this.calendarPane1_WeekSelected);
            // 
            // ultraCalendarInfo1
            // 
            this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
            this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
            this.ultraCalendarInfo1.CalendarInfoChanged += new Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventHandler(this.ultraCalendarInfo1_CalendarInfoChanged);
            // 
            // ultraCalendarLook1
            // 
            this.ultraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007;
            // 
            // ultraExplorerBarContainerControl3
            // 
            resources.ApplyResources(this.ultraExplorerBarContainerControl3, "ultraExplorerBarContainerControl3");
            this.ultraExplorerBarContainerControl3.Name = "ultraExplorerBarContainerControl3";
            // 
            // ultraExplorerBarContainerControl4
            // 
            resources.ApplyResources(this.ultraExplorerBarContainerControl4, "ultraExplorerBarContainerControl4");
            this.ultraExplorerBarContainerControl4.Name = "ultraExplorerBarContainerControl4";
            // 
            // ultraExplorerBarContainerControl6
            // 
            resources.ApplyResources(this.ultraExplorerBarContainerControl6, "ultraExplorerBarContainerControl6");
            this.ultraExplorerBarContainerControl6.Name = "ultraExplorerBarContainerControl6";
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 1;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            this.ultraToolbarsManager1.ImageTransparentColor = System.Drawing.Color.Magenta;
            optionSet1.AllowAllUp = false;
            optionSet2.AllowAllUp = false;
            this.ultraToolbarsManager1.OptionSets.Add(optionSet1);
            this.ultraToolbarsManager1.OptionSets.Add(optionSet2);
            this.ultraToolbarsManager1.ShowFullMenusDelay = 500;
            this.ultraToolbarsManager1.Style = ToolbarStyle.Office2003;
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            ultraToolbar1.IsMainMenuBar = true;
            ultraToolbar1.NonInheritedTools.AddRange(new ToolBase[] {
            popupMenuTool1,
            popupMenuTool2});
            resources.ApplyResources(ultraToolbar1, "ultraToolbar1");
            ultraToolbar2.DockedColumn = 0;
            ultraToolbar2.DockedRow = 1;
            popupMenuTool3.InstanceProps.IsFirstInGroup = true;
            buttonTool1.InstanceProps.IsFirstInGroup = true;
            buttonTool3.InstanceProps.IsFirstInGroup = true;
            stateButtonTool1.Checked = true;
            stateButtonTool1.InstanceProps.IsFirstInGroup = true;
            ultraToolbar2.NonInheritedTools.AddRange(new ToolBase[] {
            popupMenuTool3,
            buttonTool1,
            buttonTool2,
            buttonTool3,
            stateButtonTool1,
            stateButtonTool2,
            stateButtonTool3,
            stateButtonTool4});
            resources.ApplyResources(ultraToolbar2, "ultraToolbar2");
            this.ultraToolbarsManager1.Toolbars.AddRange(new UltraToolbar[] {
            ultraToolbar1,
            ultraToolbar2});
            resources.ApplyResources(popupMenuTool4.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal");
            popupMenuTool4.Tools.AddRange(new ToolBase[] {
            buttonTool4});
            popupMenuTool4.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool5.SharedPropsInternal, "buttonTool5.SharedPropsInternal");
            buttonTool5.ForceApplyResources = "SharedPropsInternal";
            appearance6.Image = resources.GetObject("appearance6.Image");
            popupMenuTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance6;
            resources.ApplyResources(popupMenuTool5.SharedPropsInternal, "popupMenuTool5.SharedPropsInternal");
            popupMenuTool5.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            popupMenuTool5.Tools.AddRange(new ToolBase[] {
            buttonTool6,
            buttonTool7,
            buttonTool8});
            popupMenuTool5.ForceApplyResources = "SharedPropsInternal";
            appearance7.Image = resources.GetObject("appearance7.Image");
            buttonTool9.SharedPropsInternal.AppearancesSmall.Appearance = appearance7;
            resources.ApplyResources(buttonTool9.SharedPropsInternal, "buttonTool9.SharedPropsInternal");
            buttonTool9.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            buttonTool9.ForceApplyResources = "SharedPropsInternal";
            appearance8.Image = resources.GetObject("appearance8.Image");
            buttonTool10.SharedPropsInternal.AppearancesSmall.Appearance = appearance8;
            resources.ApplyResources(buttonTool10.SharedPropsInternal, "buttonTool10.SharedPropsInternal");
            buttonTool10.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            buttonTool10.ForceApplyResources = "SharedPropsInternal";
            appearance9.Image = resources.GetObject("appearance9.Image");
            buttonTool11.SharedPropsInternal.AppearancesSmall.Appearance = appearance9;
            resources.ApplyResources(buttonTool11.SharedPropsInternal, "buttonTool11.SharedPropsInternal");
            buttonTool11.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            buttonTool11.ForceApplyResources = "SharedPropsInternal";
            appearance10.Image = resources.GetObject("appearance10.Image");
            buttonTool12.SharedPropsInternal.AppearancesSmall.Appearance = appearance10;
            resources.ApplyResources(buttonTool12.SharedPropsInternal, "buttonTool12.SharedPropsInternal");
            buttonTool12.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageOnlyOnToolbars;
            buttonTool12.ForceApplyResources = "SharedPropsInternal";
            appearance11.Image = resources.GetObject("appearance11.Image");
            buttonTool13.SharedPropsInternal.AppearancesSmall.Appearance = appearance11;
            resources.ApplyResources(buttonTool13.SharedPropsInternal, "buttonTool13.SharedPropsInternal");
            buttonTool13.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool5.Checked = true;
            stateButtonTool5.OptionSetKey = "DateButtons";
            appearance12.Image = resources.GetObject("appearance12.Image");
            stateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance12;
            resources.ApplyResources(stateButtonTool5.SharedPropsInternal, "stateButtonTool5.SharedPropsInternal");
            stateButtonTool5.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            stateButtonTool5.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool6.OptionSetKey = "DateButtons";
            appearance13.Image = resources.GetObject("appearance13.Image");
            stateButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance13;
            resources.ApplyResources(stateButtonTool6.SharedPropsInternal, "stateButtonTool6.SharedPropsInternal");
            stateButtonTool6.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            stateButtonTool6.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool7.OptionSetKey = "DateButtons";
            appearance14.Image = resources.GetObject("appearance14.Image");
            stateButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = appearance14;
            resources.ApplyResources(stateButtonTool7.SharedPropsInternal, "stateButtonTool7.SharedPropsInternal");
            stateButtonTool7.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            stateButtonTool7.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(buttonTool14.SharedPropsInternal, "buttonTool14.SharedPropsInternal");
            buttonTool14.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.TextOnlyAlways;
            buttonTool14.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool8.OptionSetKey = "DateButtons";
            appearance15.Image = resources.GetObject("appearance15.Image");
            stateButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = appearance15;
            resources.ApplyResources(stateButtonTool8.SharedPropsInternal, "stateButtonTool8.SharedPropsInternal");
            stateButtonTool8.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            stateButtonTool8.ForceApplyResources = "SharedPropsInternal";
            appearance16.Image = resources.GetObject("appearance16.Image");
            buttonTool15.SharedPropsInternal.AppearancesSmall.Appearance = appearance16;
            resources.ApplyResources(buttonTool15.SharedPropsInternal, "buttonTool15.SharedPropsInternal");
            buttonTool15.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            buttonTool15.ForceApplyResources = "SharedPropsInternal";
            comboBoxTool1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            appearance17.Image = resources.GetObject("appearance17.Image");
            comboBoxTool1.SharedPropsInternal.AppearancesSmall.Appearance = appearance17;
            resources.ApplyResources(comboBoxTool1.SharedPropsInternal, "comboBoxTool1.SharedPropsInternal");
            comboBoxTool1.SharedPropsInternal.DisplayStyle = ToolDisplayStyle.ImageAndText;
            comboBoxTool1.SharedPropsInternal.Width = 150;
            resources.ApplyResources(comboBoxTool1, "comboBoxTool1");
            comboBoxTool1.ValueList = valueList1;
            comboBoxTool1.ForceApplyResources = "SharedPropsInternal|";
            resources.ApplyResources(popupMenuTool6.SharedPropsInternal, "popupMenuTool6.SharedPropsInternal");
            stateButtonTool9.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool10.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            popupMenuTool6.Tools.AddRange(new ToolBase[] {
            stateButtonTool9,
            stateButtonTool10,
            popupMenuTool7});
            popupMenuTool6.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool11.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool11.OptionSetKey = "ViewStyle";
            resources.ApplyResources(stateButtonTool11.SharedPropsInternal, "stateButtonTool11.SharedPropsInternal");
            stateButtonTool11.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool12.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool12.OptionSetKey = "ViewStyle";
            resources.ApplyResources(stateButtonTool12.SharedPropsInternal, "stateButtonTool12.SharedPropsInternal");
            stateButtonTool12.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool13.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool13.OptionSetKey = "ViewStyle";
            resources.ApplyResources(stateButtonTool13.SharedPropsInternal, "stateButtonTool13.SharedPropsInternal");
            stateButtonTool13.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool14.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool14.OptionSetKey = "ViewStyle";
            resources.ApplyResources(stateButtonTool14.SharedPropsInternal, "stateButtonTool14.SharedPropsInternal");
            stateButtonTool14.ForceApplyResources = "SharedPropsInternal";
            resources.ApplyResources(popupMenuTool8.SharedPropsInternal, "popupMenuTool8.SharedPropsInternal");
            stateButtonTool15.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool16.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool17.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            popupMenuTool8.Tools.AddRange(new ToolBase[] {
            stateButtonTool15,
            stateButtonTool16,
            stateButtonTool17});
            popupMenuTool8.ForceApplyResources = "SharedPropsInternal";
            stateButtonTool18.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayCheckmark;
            stateButtonTool18.OptionSetKey = "ViewStyle";
            resources.ApplyResources(stateButtonTool18.SharedPropsInternal, "stateButtonTool18.SharedPropsInternal");
            stateButtonTool18.ForceApplyResources = "SharedPropsInternal";
            this.ultraToolbarsManager1.Tools.AddRange(new ToolBase[] {
            popupMenuTool4,
            buttonTool5,
            popupMenuTool5,
            buttonTool9,
            buttonTool10,
            buttonTool11,
            buttonTool12,
            buttonTool13,
            stateButtonTool5,
            stateButtonTool6,
            stateButtonTool7,
            buttonTool14,
            stateButtonTool8,
            buttonTool15,
            comboBoxTool1,
            popupMenuTool6,
            stateButtonTool11,
            stateButtonTool12,
            stateButtonTool13,
            stateButtonTool14,
            popupMenuTool8,
            stateButtonTool18});
            this.ultraToolbarsManager1.ToolClick += new ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            // 
            // _frmMain_Toolbars_Dock_Area_Top
            // 
            this._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245);
            this._frmMain_Toolbars_Dock_Area_Top.DockedPosition = DockedPosition.Top;
            this._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Top, "_frmMain_Toolbars_Dock_Area_Top");
            this._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top";
            this._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Bottom
            // 
            this._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245);
            this._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = DockedPosition.Bottom;
            this._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Bottom, "_frmMain_Toolbars_Dock_Area_Bottom");
            this._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom";
            this._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Left
            // 
            this._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245);
            this._frmMain_Toolbars_Dock_Area_Left.DockedPosition = DockedPosition.Left;
            this._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Left, "_frmMain_Toolbars_Dock_Area_Left");
            this._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left";
            this._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _frmMain_Toolbars_Dock_Area_Right
            // 
            this._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245);
            this._frmMain_Toolbars_Dock_Area_Right.DockedPosition = DockedPosition.Right;
            this._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._frmMain_Toolbars_Dock_Area_Right, "_frmMain_Toolbars_Dock_Area_Right");
            this._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right";
            this._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // pnlLeft
            // 
            this.pnlLeft.BackColor = System.Drawing.Color.White;
            this.pnlLeft.Controls.Add(this.ultraExplorerBar1);
            resources.ApplyResources(this.pnlLeft, "pnlLeft");
            this.pnlLeft.Name = "pnlLeft";
            // 
            // ultraExplorerBar1
            // 
            this.ultraExplorerBar1.Controls.Add(this.ultraExplorerBarContainerControl1);
            this.ultraExplorerBar1.Controls.Add(this.ultraExplorerBarContainerControl2);
            this.ultraExplorerBar1.Controls.Add(this.ultraExplorerBarContainerControl3);
            this.ultraExplorerBar1.Controls.Add(this.ultraExplorerBarContainerControl4);
            this.ultraExplorerBar1.Controls.Add(this.ultraExplorerBarContainerControl5);
            this.ultraExplorerBar1.Controls.Add(this.ultraExplorerBarContainerControl6);
            resources.ApplyResources(this.ultraExplorerBar1, "ultraExplorerBar1");
            ultraExplorerBarGroup1.Container = this.ultraExplorerBarContainerControl2;
            ultraExplorerBarGroup1.Key = "Mail";
            appearance1.Image = resources.GetObject("appearance1.Image");
            ultraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = appearance1;
            resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1");
            ultraExplorerBarGroup1.ForceApplyResources = "";
            ultraExplorerBarGroup2.Container = this.ultraExplorerBarContainerControl1;
            ultraExplorerBarGroup2.Key = "Calendar";
            appearance2.Image = resources.GetObject("appearance2.Image");
            ultraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = appearance2;
            resources.ApplyResources(ultraExplorerBarGroup2, "ultraExplorerBarGroup2");
            ultraExplorerBarGroup2.ForceApplyResources = "";
            ultraExplorerBarGroup3.Container = this.ultraExplorerBarContainerControl3;
            ultraExplorerBarGroup3.Key = "Contacts";
            appearance3.Image = resources.GetObject("appearance3.Image");
            ultraExplorerBarGroup3.Settings.AppearancesSmall.HeaderAppearance = appearance3;
            resources.ApplyResources(ultraExplorerBarGroup3, "ultraExplorerBarGroup3");
            ultraExplorerBarGroup3.ForceApplyResources = "";
            ultraExplorerBarGroup4.Container = this.ultraExplorerBarContainerControl4;
            ultraExplorerBarGroup4.Key = "Tasks";
            appearance4.Image = resources.GetObject("appearance4.Image");
            ultraExplorerBarGroup4.Settings.AppearancesSmall.HeaderAppearance = appearance4;
            resources.ApplyResources(ultraExplorerBarGroup4, "ultraExplorerBarGroup4");
            ultraExplorerBarGroup4.ForceApplyResources = "";
            ultraExplorerBarGroup5.Container = this.ultraExplorerBarContainerControl6;
            ultraExplorerBarGroup5.Key = "Notes";
            appearance5.Image = resources.GetObject("appearance5.Image");
            ultraExplorerBarGroup5.Settings.AppearancesSmall.HeaderAppearance = appearance5;
            resources.ApplyResources(ultraExplorerBarGroup5, "ultraExplorerBarGroup5");
            ultraExplorerBarGroup5.ForceApplyResources = "";
            this.ultraExplorerBar1.Groups.AddRange(new UltraExplorerBarGroup[] {
            ultraExplorerBarGroup1,
            ultraExplorerBarGroup2,
            ultraExplorerBarGroup3,
            ultraExplorerBarGroup4,
            ultraExplorerBarGroup5});
            this.ultraExplorerBar1.GroupSettings.Style = GroupStyle.ControlContainer;
            this.ultraExplorerBar1.ImageSizeLarge = new System.Drawing.Size(24, 24);
            this.ultraExplorerBar1.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ultraExplorerBar1.Name = "ultraExplorerBar1";
            this.ultraExplorerBar1.NavigationMaxGroupHeaders = 4;
            this.ultraExplorerBar1.Style = UltraExplorerBarStyle.OutlookNavigationPane;
            this.ultraExplorerBar1.ViewStyle = UltraExplorerBarViewStyle.Office2007;
            this.ultraExplorerBar1.SelectedGroupChanging += new SelectedGroupChangingEventHandler(this.ultraExplorerBar1_SelectedGroupChanging);
            this.ultraExplorerBar1.SelectedGroupChanged += new SelectedGroupChangedEventHandler(this.ultraExplorerBar1_SelectedGroupChanged);
            // 
            // ultraExplorerBarContainerControl5
            // 
            resources.ApplyResources(this.ultraExplorerBarContainerControl5, "ultraExplorerBarContainerControl5");
            this.ultraExplorerBarContainerControl5.Name = "ultraExplorerBarContainerControl5";
            // 
            // splitter1
            // 
            resources.ApplyResources(this.splitter1, "splitter1");
            this.splitter1.Name = "splitter1";
            this.splitter1.TabStop = false;
            // 
            // pnlRight
            // 
            this.pnlRight.Controls.Add(this.pnlBottomRight);
            this.pnlRight.Controls.Add(this.pnlTopRight);
            resources.ApplyResources(this.pnlRight, "pnlRight");
            this.pnlRight.Name = "pnlRight";
            // 
            // pnlBottomRight
            // 
            this.pnlBottomRight.Controls.Add(this.outlook2007Navigator1);
            this.pnlBottomRight.Controls.Add(this.lblToBeDone);
            this.pnlBottomRight.Controls.Add(this.ultraWeekView1);
            this.pnlBottomRight.Controls.Add(this.ultraMonthViewSingle1);
            this.pnlBottomRight.Controls.Add(this.ultraDayView1);
            this.pnlBottomRight.Controls.Add(this.ultraHeaderLabel1);
            resources.ApplyResources(this.pnlBottomRight, "pnlBottomRight");
            this.pnlBottomRight.Name = "pnlBottomRight";
            // 
            // outlook2007Navigator1
            // 
            this.outlook2007Navigator1.DateMode = Outlook2007NavigatorDateMode.Day;
            resources.ApplyResources(this.outlook2007Navigator1, "outlook2007Navigator1");
            this.outlook2007Navigator1.Name = "outlook2007Navigator1";
            this.outlook2007Navigator1.ShowWorkWeek = false;
            // 
            // lblToBeDone
            // 
            this.lblToBeDone.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblToBeDone, "lblToBeDone");
            this.lblToBeDone.Name = "lblToBeDone";
            // 
            // ultraWeekView1
            // 
            this.ultraWeekView1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraWeekView1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraWeekView1.CalendarLook = this.ultraCalendarLook1;
            resources.ApplyResources(this.ultraWeekView1, "ultraWeekView1");
            this.ultraWeekView1.MaximumOwnersInView = 2;
            this.ultraWeekView1.Name = "ultraWeekView1";
            this.ultraWeekView1.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.True;
            this.ultraWeekView1.BeforeScroll += new Infragistics.Win.UltraWinSchedule.BeforeScrollEventHandler(this.ultraWeekView1_BeforeScroll);
            this.ultraWeekView1.AfterScroll += new Infragistics.Win.UltraWinSchedule.AfterScrollEventHandler(this.ultraWeekView1_AfterScroll);
            // 
            // ultraMonthViewSingle1
            // 
            this.ultraMonthViewSingle1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraMonthViewSingle1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraMonthViewSingle1.CalendarLook = this.ultraCalendarLook1;
            resources.ApplyResources(this.ultraMonthViewSingle1, "ultraMonthViewSingle1");
            this.ultraMonthViewSingle1.MaximumOwnersInView = 2;
            this.ultraMonthViewSingle1.Name = "ultraMonthViewSingle1";
            this.ultraMonthViewSingle1.ShowOwnerHeader = Infragistics.Win.DefaultableBoolean.True;
            this.ultraMonthViewSingle1.BeforeScroll += new Infragistics.Win.UltraWinSchedule.BeforeScrollEventHandler(this.ultraMonthViewSingle1_BeforeScroll);
            this.ultraMonthViewSingle1.AfterScroll += new Infragistics.Win.UltraWinSchedule.AfterScrollEventHandler(this.ultraMonthViewSingle1_AfterScroll);
            // 
            // ultraDayView1
            // 
            this.ultraDayView1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraDayView1.CalendarInfo = this.ultraCalendarInfo1;
            this.ultraDayView1.CalendarLook = this.ultraCalendarLook1;
            resources.ApplyResources(this.ultraDayView1, "ultraDayView1");
            this.ultraDayView1.Name = "ultraDayView1";
            this.ultraDayView1.UseAlternateSelectedDateRanges = true;
            // 
            // ultraHeaderLabel1
            // 
            this.ultraHeaderLabel1.CalendarLook = this.ultraCalendarLook1;
            this.ultraHeaderLabel1.Description = "[Today's Date]";
            this.ultraHeaderLabel1.Image = null;
            this.ultraHeaderLabel1.ImageTransparentColor = System.Drawing.Color.Magenta;
            resources.ApplyResources(this.ultraHeaderLabel1, "ultraHeaderLabel1");
            this.ultraHeaderLabel1.Name = "ultraHeaderLabel1";
            this.ultraHeaderLabel1.Title = "Calendar";
            this.ultraHeaderLabel1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007;
            // 
            // pnlTopRight
            // 
            resources.ApplyResources(this.pnlTopRight, "pnlTopRight");
            this.pnlTopRight.Name = "pnlTopRight";
            // 
            // printPreviewDialog1
            // 
            resources.ApplyResources(this.printPreviewDialog1, "printPreviewDialog1");
            this.printPreviewDialog1.Name = "printPreviewDialog1";
            // 
            // frmMain
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.pnlRight);
            this.Controls.Add(this.splitter1);
            this.Controls.Add(this.pnlLeft);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._frmMain_Toolbars_Dock_Area_Top);
            this.Name = "frmMain";
            this.Load += new System.EventHandler(this.frmMain_Load);
            this.ultraExplorerBarContainerControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            this.pnlLeft.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraExplorerBar1)).EndInit();
            this.ultraExplorerBar1.ResumeLayout(false);
            this.pnlRight.ResumeLayout(false);
            this.pnlBottomRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraWeekView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraMonthViewSingle1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraDayView1)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion
    }
}
