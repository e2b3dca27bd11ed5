using System.Drawing;
namespace DrawFiltersAndCreationFilters_CSharp
{
    partial class frmFilters
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab6 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab7 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab8 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmFilters));
            ultraTabPageControl6 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            dayVwDayAndTimeSlot = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            ultraCalendarInfo1 = new Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(this.components);
            ultraTabPageControl7 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            weekVwDayAndTimeSlot = new Infragistics.Win.UltraWinSchedule.UltraWeekView();
            ultraTabPageControl8 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            monthVwSingleDayAndTimeSlot = new Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle();
            ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            pnlBasicDrawFilterSettings = new System.Windows.Forms.Panel();
            chkBasicDrawFilterUseFilter = new System.Windows.Forms.CheckBox();
            pnlBasicDrawFilterControl = new System.Windows.Forms.Panel();
            lblBasicDrawFilterTitle = new System.Windows.Forms.Label();
            dayViewBasicDrawFilter = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            lblBasicDrawFilter = new System.Windows.Forms.Label();
            ultraTabPageControl5 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            pnlDayAndTimeSlotSettings = new System.Windows.Forms.Panel();
            chkDayAndTimeSlotUseFilter = new System.Windows.Forms.CheckBox();
            pnlDayAndTimeSlotControl = new System.Windows.Forms.Panel();
            lblDayAndTimeSlotTitle = new System.Windows.Forms.Label();
            monthVwMultiDayAndTimeSlot = new Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti();
            tabControlDayAndTimeSlot = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            ultraTabSharedControlsPage4 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            lblDayAndTimeSlot = new System.Windows.Forms.Label();
            ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            pnlMultipleImagesInApptSettings = new System.Windows.Forms.Panel();
            chkMultipleImagesInApptUseFilter = new System.Windows.Forms.CheckBox();
            pnlMultipleImagesInApptControl = new System.Windows.Forms.Panel();
            lblBasicCreationFilterTitle = new System.Windows.Forms.Label();
            dayViewMultipleImagesInAppt = new Infragistics.Win.UltraWinSchedule.UltraDayView();
            lblMultipleImagesInAppt = new System.Windows.Forms.Label();
            ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            tabControlDrawFilters = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            ultraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            tabControlCreationFilters = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            ultraTabSharedControlsPage3 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            pnlMain = new System.Windows.Forms.Panel();
            tabControlMain = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            ultraTabPageControl6.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)dayVwDayAndTimeSlot).BeginInit();
            ultraTabPageControl7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)weekVwDayAndTimeSlot).BeginInit();
            ultraTabPageControl8.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)monthVwSingleDayAndTimeSlot).BeginInit();
            ultraTabPageControl3.SuspendLayout();
            pnlBasicDrawFilterSettings.SuspendLayout();
            pnlBasicDrawFilterControl.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)dayViewBasicDrawFilter).BeginInit();
            ultraTabPageControl5.SuspendLayout();
            pnlDayAndTimeSlotSettings.SuspendLayout();
            pnlDayAndTimeSlotControl.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)monthVwMultiDayAndTimeSlot).BeginInit();
            ((System.ComponentModel.ISupportInitialize)tabControlDayAndTimeSlot).BeginInit();
            tabControlDayAndTimeSlot.SuspendLayout();
            ultraTabPageControl4.SuspendLayout();
            pnlMultipleImagesInApptSettings.SuspendLayout();
            pnlMultipleImagesInApptControl.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)dayViewMultipleImagesInAppt).BeginInit();
            ultraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)tabControlDrawFilters).BeginInit();
            tabControlDrawFilters.SuspendLayout();
            ultraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)tabControlCreationFilters).BeginInit();
            tabControlCreationFilters.SuspendLayout();
            pnlMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)tabControlMain).BeginInit();
            tabControlMain.SuspendLayout();
            this.SuspendLayout();
            //
            // ultraTabPageControl6
            //
            this.ultraTabPageControl6.Controls.Add(this.dayVwDayAndTimeSlot);
            resources.ApplyResources(this.ultraTabPageControl6, "ultraTabPageControl6");
            this.ultraTabPageControl6.Name = "ultraTabPageControl6";
            //
            // dayVwDayAndTimeSlot
            //
            this.dayVwDayAndTimeSlot.CalendarInfo = this.ultraCalendarInfo1;
            resources.ApplyResources(this.dayVwDayAndTimeSlot, "dayVwDayAndTimeSlot");
            this.dayVwDayAndTimeSlot.Name = "dayVwDayAndTimeSlot";
            //
            // ultraCalendarInfo1
            //
            this.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = this;
            this.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = this;
            //
            // ultraTabPageControl7
            //
            this.ultraTabPageControl7.Controls.Add(this.weekVwDayAndTimeSlot);
            resources.ApplyResources(this.ultraTabPageControl7, "ultraTabPageControl7");
            this.ultraTabPageControl7.Name = "ultraTabPageControl7";
            //
            // weekVwDayAndTimeSlot
            //
            this.weekVwDayAndTimeSlot.CalendarInfo = this.ultraCalendarInfo1;
            resources.ApplyResources(this.weekVwDayAndTimeSlot, "weekVwDayAndTimeSlot");
            this.weekVwDayAndTimeSlot.Name = "weekVwDayAndTimeSlot";
            //
            // ultraTabPageControl8
            //
            this.ultraTabPageControl8.Controls.Add(this.monthVwSingleDayAndTimeSlot);
            resources.ApplyResources(this.ultraTabPageControl8, "ultraTabPageControl8");
            this.ultraTabPageControl8.Name = "ultraTabPageControl8";
            //
            // monthVwSingleDayAndTimeSlot
            //
            this.monthVwSingleDayAndTimeSlot.CalendarInfo = this.ultraCalendarInfo1;
            resources.ApplyResources(this.monthVwSingleDayAndTimeSlot, "monthVwSingleDayAndTimeSlot");
            this.monthVwSingleDayAndTimeSlot.Name = "monthVwSingleDayAndTimeSlot";
            //
            // ultraTabPageControl3
            //
            this.ultraTabPageControl3.Controls.Add(this.pnlBasicDrawFilterSettings);
            this.ultraTabPageControl3.Controls.Add(this.pnlBasicDrawFilterControl);
            this.ultraTabPageControl3.Controls.Add(this.lblBasicDrawFilter);
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            //
            // pnlBasicDrawFilterSettings
            //
            this.pnlBasicDrawFilterSettings.BackColor = System.Drawing.Color.Transparent;
            this.pnlBasicDrawFilterSettings.Controls.Add(this.chkBasicDrawFilterUseFilter);
            resources.ApplyResources(this.pnlBasicDrawFilterSettings, "pnlBasicDrawFilterSettings");
            this.pnlBasicDrawFilterSettings.Name = "pnlBasicDrawFilterSettings";
            //
            // chkBasicDrawFilterUseFilter
            //
            this.chkBasicDrawFilterUseFilter.Checked = true;
            this.chkBasicDrawFilterUseFilter.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkBasicDrawFilterUseFilter, "chkBasicDrawFilterUseFilter");
            this.chkBasicDrawFilterUseFilter.Name = "chkBasicDrawFilterUseFilter";
            this.chkBasicDrawFilterUseFilter.CheckedChanged += new System.EventHandler(this.chkBasicDrawFilterUseFilter_CheckedChanged);
            //
            // pnlBasicDrawFilterControl
            //
            this.pnlBasicDrawFilterControl.BackColor = System.Drawing.SystemColors.Control;
            this.pnlBasicDrawFilterControl.Controls.Add(this.lblBasicDrawFilterTitle);
            this.pnlBasicDrawFilterControl.Controls.Add(this.dayViewBasicDrawFilter);
            resources.ApplyResources(this.pnlBasicDrawFilterControl, "pnlBasicDrawFilterControl");
            this.pnlBasicDrawFilterControl.Name = "pnlBasicDrawFilterControl";
            //
            // lblBasicDrawFilterTitle
            //
            this.lblBasicDrawFilterTitle.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblBasicDrawFilterTitle, "lblBasicDrawFilterTitle");
            this.lblBasicDrawFilterTitle.Name = "lblBasicDrawFilterTitle";
            //
            // dayViewBasicDrawFilter
            //
            resources.ApplyResources(this.dayViewBasicDrawFilter, "dayViewBasicDrawFilter");
            this.dayViewBasicDrawFilter.Name = "dayViewBasicDrawFilter";
            //
            // lblBasicDrawFilter
            //
            this.lblBasicDrawFilter.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblBasicDrawFilter, "lblBasicDrawFilter");
            this.lblBasicDrawFilter.Name = "lblBasicDrawFilter";
            //
            // ultraTabPageControl5
            //
            this.ultraTabPageControl5.Controls.Add(this.pnlDayAndTimeSlotSettings);
            this.ultraTabPageControl5.Controls.Add(this.pnlDayAndTimeSlotControl);
            this.ultraTabPageControl5.Controls.Add(this.lblDayAndTimeSlot);
            resources.ApplyResources(this.ultraTabPageControl5, "ultraTabPageControl5");
            this.ultraTabPageControl5.Name = "ultraTabPageControl5";
            //
            // pnlDayAndTimeSlotSettings
            //
            this.pnlDayAndTimeSlotSettings.BackColor = System.Drawing.Color.Transparent;
            this.pnlDayAndTimeSlotSettings.Controls.Add(this.chkDayAndTimeSlotUseFilter);
            resources.ApplyResources(this.pnlDayAndTimeSlotSettings, "pnlDayAndTimeSlotSettings");
            this.pnlDayAndTimeSlotSettings.Name = "pnlDayAndTimeSlotSettings";
            //
            // chkDayAndTimeSlotUseFilter
            //
            this.chkDayAndTimeSlotUseFilter.Checked = true;
            this.chkDayAndTimeSlotUseFilter.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkDayAndTimeSlotUseFilter, "chkDayAndTimeSlotUseFilter");
            this.chkDayAndTimeSlotUseFilter.Name = "chkDayAndTimeSlotUseFilter";
            this.chkDayAndTimeSlotUseFilter.CheckedChanged += new System.EventHandler(this.chkDayAndTimeSlotUseFilter_CheckedChanged);
            //
            // pnlDayAndTimeSlotControl
            //
            this.pnlDayAndTimeSlotControl.BackColor = System.Drawing.SystemColors.Control;
            this.pnlDayAndTimeSlotControl.Controls.Add(this.lblDayAndTimeSlotTitle);
            this.pnlDayAndTimeSlotControl.Controls.Add(this.monthVwMultiDayAndTimeSlot);
            this.pnlDayAndTimeSlotControl.Controls.Add(this.tabControlDayAndTimeSlot);
            resources.ApplyResources(this.pnlDayAndTimeSlotControl, "pnlDayAndTimeSlotControl");
            this.pnlDayAndTimeSlotControl.Name = "pnlDayAndTimeSlotControl";
            //
            // lblDayAndTimeSlotTitle
            //
            this.lblDayAndTimeSlotTitle.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblDayAndTimeSlotTitle, "lblDayAndTimeSlotTitle");
            this.lblDayAndTimeSlotTitle.Name = "lblDayAndTimeSlotTitle";
            //
            // monthVwMultiDayAndTimeSlot
            //
            resources.ApplyResources(this.monthVwMultiDayAndTimeSlot, "monthVwMultiDayAndTimeSlot");
            this.monthVwMultiDayAndTimeSlot.BackColor = System.Drawing.SystemColors.Window;
            this.monthVwMultiDayAndTimeSlot.CalendarInfo = this.ultraCalendarInfo1;
            this.monthVwMultiDayAndTimeSlot.MonthDimensions = new System.Drawing.Size(1, 3);
            this.monthVwMultiDayAndTimeSlot.Name = "monthVwMultiDayAndTimeSlot";
            this.monthVwMultiDayAndTimeSlot.ResizeMode = Infragistics.Win.UltraWinSchedule.ResizeMode.Dynamic;
            //
            // tabControlDayAndTimeSlot
            //
            resources.ApplyResources(this.tabControlDayAndTimeSlot, "tabControlDayAndTimeSlot");
            this.tabControlDayAndTimeSlot.Controls.Add(this.ultraTabSharedControlsPage4);
            this.tabControlDayAndTimeSlot.Controls.Add(this.ultraTabPageControl6);
            this.tabControlDayAndTimeSlot.Controls.Add(this.ultraTabPageControl7);
            this.tabControlDayAndTimeSlot.Controls.Add(this.ultraTabPageControl8);
            this.tabControlDayAndTimeSlot.Name = "tabControlDayAndTimeSlot";
            this.tabControlDayAndTimeSlot.SharedControlsPage = this.ultraTabSharedControlsPage4;
            this.tabControlDayAndTimeSlot.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005;
            this.tabControlDayAndTimeSlot.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft;
            ultraTab6.Key = "Day";
            ultraTab6.TabPage = this.ultraTabPageControl6;
            resources.ApplyResources(ultraTab6, "ultraTab6");
            ultraTab6.ForceApplyResources = "";
            ultraTab7.Key = "Week";
            ultraTab7.TabPage = this.ultraTabPageControl7;
            resources.ApplyResources(ultraTab7, "ultraTab7");
            ultraTab7.ForceApplyResources = "";
            ultraTab8.Key = "Month";
            ultraTab8.TabPage = this.ultraTabPageControl8;
            resources.ApplyResources(ultraTab8, "ultraTab8");
            ultraTab8.ForceApplyResources = "";
            this.tabControlDayAndTimeSlot.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab6,
            ultraTab7,
            ultraTab8});
            this.tabControlDayAndTimeSlot.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005;
            //
            // ultraTabSharedControlsPage4
            //
            resources.ApplyResources(this.ultraTabSharedControlsPage4, "ultraTabSharedControlsPage4");
            this.ultraTabSharedControlsPage4.Name = "ultraTabSharedControlsPage4";
            //
            // lblDayAndTimeSlot
            //
            this.lblDayAndTimeSlot.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblDayAndTimeSlot, "lblDayAndTimeSlot");
            this.lblDayAndTimeSlot.Name = "lblDayAndTimeSlot";
            //
            // ultraTabPageControl4
            //
            this.ultraTabPageControl4.Controls.Add(this.pnlMultipleImagesInApptSettings);
            this.ultraTabPageControl4.Controls.Add(this.pnlMultipleImagesInApptControl);
            this.ultraTabPageControl4.Controls.Add(this.lblMultipleImagesInAppt);
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";
            //
            // pnlMultipleImagesInApptSettings
            //
            this.pnlMultipleImagesInApptSettings.BackColor = System.Drawing.Color.Transparent;
            this.pnlMultipleImagesInApptSettings.Controls.Add(this.chkMultipleImagesInApptUseFilter);
            resources.ApplyResources(this.pnlMultipleImagesInApptSettings, "pnlMultipleImagesInApptSettings");
            this.pnlMultipleImagesInApptSettings.Name = "pnlMultipleImagesInApptSettings";
            //
            // chkMultipleImagesInApptUseFilter
            //
            this.chkMultipleImagesInApptUseFilter.Checked = true;
            this.chkMultipleImagesInApptUseFilter.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkMultipleImagesInApptUseFilter, "chkMultipleImagesInApptUseFilter");
            this.chkMultipleImagesInApptUseFilter.Name = "chkMultipleImagesInApptUseFilter";
            this.chkMultipleImagesInApptUseFilter.CheckedChanged += new System.EventHandler(this.chkMultipleImagesInApptUseFilter_CheckedChanged);
            //
            // pnlMultipleImagesInApptControl
            //
            this.pnlMultipleImagesInApptControl.BackColor = System.Drawing.SystemColors.Control;
            this.pnlMultipleImagesInApptControl.Controls.Add(this.lblBasicCreationFilterTitle);
            this.pnlMultipleImagesInApptControl.Controls.Add(this.dayViewMultipleImagesInAppt);
            resources.ApplyResources(this.pnlMultipleImagesInApptControl, "pnlMultipleImagesInApptControl");
            this.pnlMultipleImagesInApptControl.Name = "pnlMultipleImagesInApptControl";
            //
            // lblBasicCreationFilterTitle
            //
            this.lblBasicCreationFilterTitle.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblBasicCreationFilterTitle, "lblBasicCreationFilterTitle");
            this.lblBasicCreationFilterTitle.Name = "lblBasicCreationFilterTitle";
            //
            // dayViewMultipleImagesInAppt
            //
            resources.ApplyResources(this.dayViewMultipleImagesInAppt, "dayViewMultipleImagesInAppt");
            this.dayViewMultipleImagesInAppt.Name = "dayViewMultipleImagesInAppt";
            //
            // lblMultipleImagesInAppt
            //
            this.lblMultipleImagesInAppt.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblMultipleImagesInAppt, "lblMultipleImagesInAppt");
            this.lblMultipleImagesInAppt.Name = "lblMultipleImagesInAppt";
            //
            // ultraTabPageControl1
            //
            this.ultraTabPageControl1.Controls.Add(this.tabControlDrawFilters);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            //
            // tabControlDrawFilters
            //
            this.tabControlDrawFilters.Controls.Add(this.ultraTabSharedControlsPage2);
            this.tabControlDrawFilters.Controls.Add(this.ultraTabPageControl3);
            this.tabControlDrawFilters.Controls.Add(this.ultraTabPageControl5);
            resources.ApplyResources(this.tabControlDrawFilters, "tabControlDrawFilters");
            this.tabControlDrawFilters.Name = "tabControlDrawFilters";
            this.tabControlDrawFilters.SharedControlsPage = this.ultraTabSharedControlsPage2;
            this.tabControlDrawFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
            ultraTab1.Key = "basicDrawFilter";
            ultraTab1.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "dayAndTimeSlot";
            ultraTab2.TabPage = this.ultraTabPageControl5;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.tabControlDrawFilters.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.tabControlDrawFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005;
            this.tabControlDrawFilters.ActiveTabChanged += new Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventHandler(this.OnActiveSampleTabChanged);
            //
            // ultraTabSharedControlsPage2
            //
            resources.ApplyResources(this.ultraTabSharedControlsPage2, "ultraTabSharedControlsPage2");
            this.ultraTabSharedControlsPage2.Name = "ultraTabSharedControlsPage2";
            //
            // ultraTabPageControl2
            //
            this.ultraTabPageControl2.Controls.Add(this.tabControlCreationFilters);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            //
            // tabControlCreationFilters
            //
            this.tabControlCreationFilters.Controls.Add(this.ultraTabSharedControlsPage3);
            this.tabControlCreationFilters.Controls.Add(this.ultraTabPageControl4);
            resources.ApplyResources(this.tabControlCreationFilters, "tabControlCreationFilters");
            this.tabControlCreationFilters.Name = "tabControlCreationFilters";
            this.tabControlCreationFilters.SharedControlsPage = this.ultraTabSharedControlsPage3;
            this.tabControlCreationFilters.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False;
            this.tabControlCreationFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
            ultraTab3.Key = "multipleImagesInAppt";
            ultraTab3.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            this.tabControlCreationFilters.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3});
            this.tabControlCreationFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005;
            this.tabControlCreationFilters.ActiveTabChanged += new Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventHandler(this.OnActiveSampleTabChanged);
            //
            // ultraTabSharedControlsPage3
            //
            resources.ApplyResources(this.ultraTabSharedControlsPage3, "ultraTabSharedControlsPage3");
            this.ultraTabSharedControlsPage3.Name = "ultraTabSharedControlsPage3";
            //
            // pnlMain
            //
            this.pnlMain.Controls.Add(this.tabControlMain);
            resources.ApplyResources(this.pnlMain, "pnlMain");
            this.pnlMain.Name = "pnlMain";
            //
            // tabControlMain
            //
            this.tabControlMain.Controls.Add(this.ultraTabSharedControlsPage1);
            this.tabControlMain.Controls.Add(this.ultraTabPageControl1);
            this.tabControlMain.Controls.Add(this.ultraTabPageControl2);
            resources.ApplyResources(this.tabControlMain, "tabControlMain");
            this.tabControlMain.Name = "tabControlMain";
            this.tabControlMain.SharedControlsPage = this.ultraTabSharedControlsPage1;
            ultraTab4.Key = "drawfilters";
            ultraTab4.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            ultraTab5.Key = "creationfilters";
            ultraTab5.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab5, "ultraTab5");
            ultraTab5.ForceApplyResources = "";
            this.tabControlMain.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab4,
            ultraTab5});
            this.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005;
            this.tabControlMain.ActiveTabChanged += new Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventHandler(this.tabControlMain_ActiveTabChanged);
            //
            // ultraTabSharedControlsPage1
            //
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            //
            // frmFilters
            //
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.pnlMain);
            this.Name = "frmFilters";
            this.Load += new System.EventHandler(this.frmFilters_Load);
            this.ultraTabPageControl6.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dayVwDayAndTimeSlot)).EndInit();
            this.ultraTabPageControl7.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.weekVwDayAndTimeSlot)).EndInit();
            this.ultraTabPageControl8.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.monthVwSingleDayAndTimeSlot)).EndInit();
            this.ultraTabPageControl3.ResumeLayout(false);
            pnlBasicDrawFilterSettings.ResumeLayout(false);
            pnlBasicDrawFilterControl.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dayViewBasicDrawFilter)).EndInit();
            this.ultraTabPageControl5.ResumeLayout(false);
            pnlDayAndTimeSlotSettings.ResumeLayout(false);
            pnlDayAndTimeSlotControl.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.monthVwMultiDayAndTimeSlot)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tabControlDayAndTimeSlot)).EndInit();
            this.tabControlDayAndTimeSlot.ResumeLayout(false);
            this.ultraTabPageControl4.ResumeLayout(false);
            pnlMultipleImagesInApptSettings.ResumeLayout(false);
            pnlMultipleImagesInApptControl.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dayViewMultipleImagesInAppt)).EndInit();
            this.ultraTabPageControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tabControlDrawFilters)).EndInit();
            this.tabControlDrawFilters.ResumeLayout(false);
            this.ultraTabPageControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tabControlCreationFilters)).EndInit();
            this.tabControlCreationFilters.ResumeLayout(false);
            this.pnlMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tabControlMain)).EndInit();
            this.tabControlMain.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion

        private System.Windows.Forms.Panel pnlMain;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlMain;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage2;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage3;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl4;
        private System.Windows.Forms.Panel pnlBasicDrawFilterControl;
        private System.Windows.Forms.Panel pnlBasicDrawFilterSettings;
        private System.Windows.Forms.CheckBox chkBasicDrawFilterUseFilter;
        private System.Windows.Forms.Label lblBasicCreationFilterTitle;
        private System.Windows.Forms.Label lblBasicDrawFilterTitle;
        private Infragistics.Win.UltraWinSchedule.UltraDayView dayViewBasicDrawFilter;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlDrawFilters;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlCreationFilters;
        private Infragistics.Win.UltraWinSchedule.UltraDayView dayViewMultipleImagesInAppt;
        private System.Windows.Forms.CheckBox chkMultipleImagesInApptUseFilter;
        private System.Windows.Forms.Label lblBasicDrawFilter;
        private System.Windows.Forms.Label lblMultipleImagesInAppt;
        private System.Windows.Forms.Panel pnlMultipleImagesInApptSettings;
        private System.Windows.Forms.Panel pnlMultipleImagesInApptControl;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl5;
        private System.Windows.Forms.Label lblDayAndTimeSlot;
        private System.Windows.Forms.Panel pnlDayAndTimeSlotControl;
        private System.Windows.Forms.Panel pnlDayAndTimeSlotSettings;
        private System.Windows.Forms.CheckBox chkDayAndTimeSlotUseFilter;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage4;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl6;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlDayAndTimeSlot;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl7;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl8;
        private Infragistics.Win.UltraWinSchedule.UltraWeekView weekVwDayAndTimeSlot;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti monthVwMultiDayAndTimeSlot;
        private Infragistics.Win.UltraWinSchedule.UltraDayView dayVwDayAndTimeSlot;
        private Infragistics.Win.UltraWinSchedule.UltraCalendarInfo ultraCalendarInfo1;
        private Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle monthVwSingleDayAndTimeSlot;
        private System.Windows.Forms.Label lblDayAndTimeSlotTitle;
    }
}
