/*
 * Builds a complete Infragistics Office-style ribbon in code when the form loads and logs every
 * ribbon interaction into a list box, with a tab control beneath the ribbon showing explanatory
 * text for whichever ribbon tab is selected. Main loads a style library and runs the dialog. The
 * designer-generated setup creates the tab pages, the toolbars manager, a bottom-docked task pane
 * that hosts lstEvents, and a bottom panel of option controls. Form1_Load then calls
 * InitializeRibbon inside BeginUpdate/EndUpdate, and InitializeRibbon must call CreateTools first
 * because every later tab, group, application-menu and quick-access setup adds tools by key from
 * the manager's shared Tools collection. The ribbon event handlers all pass through the LogEvent
 * overloads, and AfterRibbonTabSelected also keeps the explanation tab control in step with the
 * ribbon by matching tab keys.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.Misc;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabControl;
using System.Reflection;
using System.Resources;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.FormattedLinkLabel;
using Ribbon_At_Runtime.Properties;
// Infragistics.Win.Misc also holds a Resources class: the strings are this sample's own.
using Resources = Ribbon_At_Runtime.Properties.Resources;
using Infragistics.Win.AppStyling;
using Infragistics.StyleLibrary;

namespace Ribbon_At_Runtime
{
	#region MainDialog Class

	/// <summary>
	/// Summary description for MainDialog.
	/// </summary>
	public class MainDialog : System.Windows.Forms.Form
	{
        #region Constants

        /// <summary>
        /// Order matters: CreateChartGalleryTool gives the item at position i the large image
        /// LargeImageIndexFirstChart + i, so "Area 3D" (0) uses image 6 and "Step Line" (50, the
        /// last of 51 names) uses image 56, the last of the 57 slots in ilLarge. Each group list
        /// below refers to items by these exact strings, so a name changed here must also be
        /// changed in every group that contains it.
        /// </summary>
        private static readonly string[] ChartNames
            = new string[] {    "Area 3D",
                                "Area", 
                                "Bar 3D",
                                "Bar",
                                "Box",
                                "Bubble 3D",
                                "Bubble", 
                                "Candle", 
                                "Column 3D",
                                "Column",
                                "Column Line",
                                "Composite",
                                "Cone 3D",
                                "Cylinder Bar 3D",
                                "Cylinder Column 3D",
                                "Cylinder Stack Bar 3D",
                                "Cylinder Stack Column 3D",
                                "Doughnut 3D",
                                "Doughnut",
                                "Funnel 3D",
                                "Funnel",
                                "Gantt",
                                "Heat Map 3D",
                                "Heat Map",
                                "Line 3D",
                                "Line",
                                "Pareto",
                                "Pie 3D",
                                "Pie",
                                "Point 3D",
                                "Polar",
                                "Probability",
                                "Pyramid 3D",
                                "Pyramid",
                                "Radar",
                                "Scatter",
                                "Scatter Line",
                                "Spline Area 3D",
                                "Spline Area",
                                "Spline 3D",
                                "Spline",
                                "Stack Bar 3D",
                                "Stack Column 3D",
                                "Stack Area",
                                "Stack Bar",
                                "Stack Column",
                                "Stack Line",
                                "Stack Spline Area",
                                "Stack Spline",
                                "Step Area",
                                "Step Line" };

        // Note: these groupings are meant to be arbitrary
        // they are based off the charting categories but are only used
        // in this sample to organize the chart types into various galleries.
        private static readonly string[] ChartGroupsArea 
            = new string[] {    "Area 3D", 
                                "Area",
                                "Spline Area 3D",
                                "Spline Area",
                                "Stack Area",
                                "Stack Spline Area",
                                "Step Area" };

        /// <summary>
        /// The group lists may overlap: the same chart name can sit in several groups, so one
        /// gallery item appears under several headings, as "Column Line" does in both the column
        /// and line groups.
        /// </summary>
        private static readonly string[] ChartGroupsBar 
            = new string[] {    "Bar 3D",
                                "Bar",
                                "Cylinder Bar 3D",
                                "Cylinder Stack Bar 3D",
                                "Stack Bar 3D",
                                "Stack Bar" };

        /// <summary>
        /// "Pyramid 3D" and "Pyramid" are also the whole of ChartGroupsPyramid, so with the All
        /// filter these two items show under both the Misc heading and the Pyramid heading.
        /// </summary>
        private static readonly string[] ChartGroupsMisc
            = new string[] { "Box",
                             "Composite",
                             "Funnel 3D",
                             "Funnel",
                             "Gantt",
                             "Pareto",
                             "Point 3D",
                             "Polar",
                             "Probability",
                             "Pyramid 3D",
                             "Pyramid"};

        /// <summary>
        /// Two-item group; the order inside each group list sets the order of items under that
        /// group's heading, independent of their order in ChartNames.
        /// </summary>
        private static readonly string[] ChartGroupsBubble
            = new string[] { "Bubble 3D",
                             "Bubble"};

        /// <summary>
        /// A group may hold a single item; the loop in CreateChartGalleryTool handles any length,
        /// including one.
        /// </summary>
        private static readonly string[] ChartGroupsCandle
            = new string[] { "Candle"};

        /// <summary>
        /// "Column Line" is shared with ChartGroupsLine, so selecting either the Column or the Line
        /// filter shows it.
        /// </summary>
        private static readonly string[] ChartGroupsColumn
            = new string[] { "Column 3D",
                             "Column",
                             "Column Line",
                             "Cone 3D",
                             "Cylinder Column 3D",
                             "Cylinder Stack Column 3D",
                             "Stack Column 3D",
                             "Stack Column"};

        /// <summary>
        /// Holds every line-style chart, including "Column Line" and "Scatter Line", whose other
        /// halves appear in the column and radar groupings.
        /// </summary>
        private static readonly string[] ChartGroupsLine
            = new string[] { "Column Line",
                             "Line 3D",
                             "Line",
                             "Scatter Line",
                             "Spline 3D",
                             "Spline",
                             "Stack Line",
                             "Stack Spline",
                             "Step Line" };

        /// <summary>
        /// Each group list is paired by position with a caption in chartGroupTypes inside
        /// CreateChartGalleryTool.
        /// </summary>
        private static readonly string[] ChartGroupsDoughnut 
            = new string[] {    "Doughnut 3D",
                                "Doughnut" };

        /// <summary>
        /// Paired with the Heat caption; both names must match entries of ChartNames exactly.
        /// </summary>
        private static readonly string[] ChartGroupsHeat
            = new string[] {    "Heat Map 3D",
                                "Heat Map" };

        /// <summary>
        /// Paired with the Pie caption in chartGroupTypes.
        /// </summary>
        private static readonly string[] ChartGroupsPie
            = new string[] {    "Pie 3D",
                                "Pie" };

        /// <summary>
        /// "Scatter" is placed with "Radar" here, so the Radar filter shows both items.
        /// </summary>
        private static readonly string[] ChartGroupsRadar
            = new string[] {    "Radar",
                                "Scatter"};

        /// <summary>
        /// Paired with the Pyramid caption, the last slot in the parallel arrays built in
        /// CreateChartGalleryTool.
        /// </summary>
        private static readonly string[] ChartGroupsPyramid 
            = new string[] {    "Pyramid 3D",
                                "Pyramid" };

		/// <summary>
		/// Slots in ilLarge. They serve both as appearance Image indices, resolved against
		/// ImageListLarge once InitializeRibbon assigns it, and as direct indexes into
		/// ilLarge.Images for the application menu images.
		/// </summary>
		const int LargeImageIndexOpen = 0;
		const int LargeImageIndexNew = 1;
		const int LargeImageIndexClose = 2;
		const int LargeImageIndexSave = 3;
		const int LargeImageIndexSaveAs = 4;
		const int LargeImageIndexPaste = 5;
		/// <summary>
		/// Base index of the chart images: chart i of ChartNames uses large image 6 + i, and the
		/// gallery tool's own icon reuses slot 6.
		/// </summary>
		const int LargeImageIndexFirstChart = 6;

        #endregion // Constants

        #region Private Members

		/// <summary>
		/// Fills the area under the ribbon and holds ultraTabControl1, whose pages carry the
		/// explanation text.
		/// </summary>
		private System.Windows.Forms.Panel Form1_Fill_Panel;
		/// <summary>
		/// Owns the ribbon, its application menu, the quick access toolbar and the shared Tools
		/// collection; every tool placed on the ribbon is an instance of a root tool registered
		/// here.
		/// </summary>
		private UltraToolbarsManager ultraToolbarsManager1;
		private UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Left;
		private UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Right;
		private UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Top;
		private UltraToolbarsDockArea _Form1_Toolbars_Dock_Area_Bottom;
		/// <summary>
		/// Holds 18 images; CreateTools assigns indices 0 to 17 to its 18 button keys in array
		/// order, so the two must stay the same length and order.
		/// </summary>
		private System.Windows.Forms.ImageList ilSmall;
		/// <summary>
		/// Holds 57 images: slots 0 to 5 for file and clipboard commands, slots 6 to 56 for the 51
		/// chart types.
		/// </summary>
		private System.Windows.Forms.ImageList ilLarge;
		/// <summary>
		/// Its tab keys are the same strings as the ribbon tab keys, which lets
		/// AfterRibbonTabSelected select the matching page by key.
		/// </summary>
		private UltraTabControl ultraTabControl1;
		private UltraTabSharedControlsPage ultraTabSharedControlsPage1;
		/// <summary>
		/// Mirrors into Ribbon.IsMinimized through chkRibbonMinimized_CheckedChanged.
		/// </summary>
		private UltraCheckEditor chkRibbonMinimized;
		/// <summary>
		/// Filled with every QuickAccessToolbarLocation value in Form1_Load.
		/// </summary>
		private UltraComboEditor cboQatPosition;
		private UltraLabel lblQatPosition;
		private UltraTabPageControl ultraTabPageControl1;
		private UltraTabPageControl ultraTabPageControl2;
		private UltraTabPageControl ultraTabPageControl3;
		private UltraTabPageControl ultraTabPageControl4;
		/// <summary>
		/// The toolbars manager, both image lists and the tooltip manager are constructed with this
		/// container, so disposing it releases them all.
		/// </summary>
		private System.ComponentModel.IContainer components;
        private System.Windows.Forms.Panel pnlBottom;
        /// <summary>
        /// Supplies the balloon tooltips on the bottom-panel option controls.
        /// </summary>
        private Infragistics.Win.UltraWinToolTip.UltraToolTipManager toolTipMgr;
        private UltraFormattedTextEditor txtHome;
        private UltraFormattedTextEditor txtHorizontalGroups;
        private UltraFormattedTextEditor txtVerticalGroups;
        private UltraFormattedTextEditor txtResizingDemo;
        private UltraLabel lblColorScheme;
        /// <summary>
        /// Filled with every Office2007ColorScheme value in Form1_Load; its selection changes the
        /// global color table.
        /// </summary>
        private UltraComboEditor cboColorScheme;
        private UltraTabPageControl ultraTabPageControl6;
        private UltraFormattedTextEditor txtContextualTab;
        /// <summary>
        /// Event log shown in the task pane docked at the bottom; the task pane tool finds it by
        /// its control name "lstEvents".
        /// </summary>
        private System.Windows.Forms.ListBox lstEvents;
        private UltraTabPageControl ultraTabPageControl5;
        private UltraFormattedTextEditor txtGeneralInfo;

        #endregion Private Members

        #region Constructor/Destructor

        /// <summary>
        /// Only builds the designer layout; the ribbon tabs, groups and tools are created later in
        /// Form1_Load.
        /// </summary>
        public MainDialog()
        {
            this.InitializeComponent();
        }

        #region Dispose

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // Components are released only on an explicit Dispose call; on the finalizer path
            // other managed objects may already be gone.
            if (disposing)
            {
                if (this.components != null)
                {
                    // Disposes everything registered with the container, which includes the
                    // toolbars manager, the image lists and the tooltip manager.
                    this.components.Dispose();
                }
            }
            // Lets Form release its own handle and child controls after the components.
            base.Dispose(disposing);
        }

        #endregion Dispose

        #endregion Constructor/Destructor	

        #region Methods

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainDialog));
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab6 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar ultraTaskPaneToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar("UltraToolbar1");
            Infragistics.Win.UltraWinToolbars.TaskPaneTool taskPaneTool1 = new Infragistics.Win.UltraWinToolbars.TaskPaneTool("Events");
            Infragistics.Win.UltraWinToolbars.TaskPaneTool taskPaneTool2 = new Infragistics.Win.UltraWinToolbars.TaskPaneTool("Events");
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo1 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo2 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo3 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo4 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.UltraWinToolTip.UltraToolTipInfo ultraToolTipInfo5 = new Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, null, Infragistics.Win.DefaultableBoolean.Default);
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtHome = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtHorizontalGroups = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtVerticalGroups = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtResizingDemo = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.ultraTabPageControl6 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtContextualTab = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.ultraTabPageControl5 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtGeneralInfo = new Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor();
            this.lstEvents = new System.Windows.Forms.ListBox();
            this.Form1_Fill_Panel = new System.Windows.Forms.Panel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.ultraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this._Form1_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._Form1_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.ilSmall = new System.Windows.Forms.ImageList(this.components);
            this.ilLarge = new System.Windows.Forms.ImageList(this.components);
            this.chkRibbonMinimized = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.cboQatPosition = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblQatPosition = new Infragistics.Win.Misc.UltraLabel();
            this.pnlBottom = new System.Windows.Forms.Panel();
            this.lblColorScheme = new Infragistics.Win.Misc.UltraLabel();
            this.cboColorScheme = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.toolTipMgr = new Infragistics.Win.UltraWinToolTip.UltraToolTipManager(this.components);
            this.ultraTabPageControl1.SuspendLayout();
            this.ultraTabPageControl2.SuspendLayout();
            this.ultraTabPageControl3.SuspendLayout();
            this.ultraTabPageControl4.SuspendLayout();
            this.ultraTabPageControl6.SuspendLayout();
            this.ultraTabPageControl5.SuspendLayout();
            this.Form1_Fill_Panel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRibbonMinimized)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboQatPosition)).BeginInit();
            this.pnlBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboColorScheme)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraTabPageControl1
            // 
            this.ultraTabPageControl1.Controls.Add(this.txtHome);
            resources.ApplyResources(this.ultraTabPageControl1, "ultraTabPageControl1");
            this.ultraTabPageControl1.Name = "ultraTabPageControl1";
            // 
            // txtHome
            // 
            appearance1.FontData.Name = resources.GetString("resource.Name");
            this.txtHome.Appearance = appearance1;
            resources.ApplyResources(this.txtHome, "txtHome");
            this.txtHome.Name = "txtHome";
            // 
            // ultraTabPageControl2
            // 
            this.ultraTabPageControl2.Controls.Add(this.txtHorizontalGroups);
            resources.ApplyResources(this.ultraTabPageControl2, "ultraTabPageControl2");
            this.ultraTabPageControl2.Name = "ultraTabPageControl2";
            // 
            // txtHorizontalGroups
            // 
            appearance2.FontData.Name = resources.GetString("resource.Name1");
            this.txtHorizontalGroups.Appearance = appearance2;
            resources.ApplyResources(this.txtHorizontalGroups, "txtHorizontalGroups");
            this.txtHorizontalGroups.Name = "txtHorizontalGroups";
            // 
            // ultraTabPageControl3
            // 
            this.ultraTabPageControl3.Controls.Add(this.txtVerticalGroups);
            resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
            this.ultraTabPageControl3.Name = "ultraTabPageControl3";
            // 
            // txtVerticalGroups
            // 
            appearance3.FontData.Name = resources.GetString("resource.Name2");
            this.txtVerticalGroups.Appearance = appearance3;
            resources.ApplyResources(this.txtVerticalGroups, "txtVerticalGroups");
            this.txtVerticalGroups.Name = "txtVerticalGroups";
            // 
            // ultraTabPageControl4
            // 
            this.ultraTabPageControl4.Controls.Add(this.txtResizingDemo);
            resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
            this.ultraTabPageControl4.Name = "ultraTabPageControl4";
            // 
            // txtResizingDemo
            // 
            appearance4.FontData.Name = resources.GetString("resource.Name3");
            this.txtResizingDemo.Appearance = appearance4;
            resources.ApplyResources(this.txtResizingDemo, "txtResizingDemo");
            this.txtResizingDemo.Name = "txtResizingDemo";
            // 
            // ultraTabPageControl6
            // 
            this.ultraTabPageControl6.Controls.Add(this.txtContextualTab);
            resources.ApplyResources(this.ultraTabPageControl6, "ultraTabPageControl6");
            this.ultraTabPageControl6.Name = "ultraTabPageControl6";
            // 
            // txtContextualTab
            // 
            appearance5.FontData.Name = resources.GetString("resource.Name4");
            this.txtContextualTab.Appearance = appearance5;
            resources.ApplyResources(this.txtContextualTab, "txtContextualTab");
            this.txtContextualTab.Name = "txtContextualTab";
            this.txtContextualTab.ScrollBarDisplayStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarDisplayStyle.NeverShowMobileOptimized;
            // 
            // ultraTabPageControl5
            // 
            this.ultraTabPageControl5.Controls.Add(this.txtGeneralInfo);
            resources.ApplyResources(this.ultraTabPageControl5, "ultraTabPageControl5");
            this.ultraTabPageControl5.Name = "ultraTabPageControl5";
            // 
            // txtGeneralInfo
            // 
            appearance6.FontData.Name = resources.GetString("resource.Name5");
            this.txtGeneralInfo.Appearance = appearance6;
            resources.ApplyResources(this.txtGeneralInfo, "txtGeneralInfo");
            this.txtGeneralInfo.Name = "txtGeneralInfo";
            // 
            // lstEvents
            // 
            this.lstEvents.BorderStyle = System.Windows.Forms.BorderStyle.None;
            resources.ApplyResources(this.lstEvents, "lstEvents");
            this.lstEvents.Name = "lstEvents";
            // 
            // Form1_Fill_Panel
            // 
            this.Form1_Fill_Panel.Controls.Add(this.ultraTabControl1);
            this.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default;
            resources.ApplyResources(this.Form1_Fill_Panel, "Form1_Fill_Panel");
            this.Form1_Fill_Panel.Name = "Form1_Fill_Panel";
            // 
            // ultraTabControl1
            // 
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl1);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl2);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl3);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl4);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl6);
            this.ultraTabControl1.Controls.Add(this.ultraTabPageControl5);
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            this.ultraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon;
            ultraTab1.Key = "Home";
            ultraTab1.TabPage = this.ultraTabPageControl1;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "Horizontal Groups";
            ultraTab2.TabPage = this.ultraTabPageControl2;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            ultraTab3.Key = "Vertical Groups";
            ultraTab3.TabPage = this.ultraTabPageControl3;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            ultraTab4.Key = "Resizing Demo";
            ultraTab4.TabPage = this.ultraTabPageControl4;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            ultraTab5.Key = "Contextual Tab";
            ultraTab5.TabPage = this.ultraTabPageControl6;
            resources.ApplyResources(ultraTab5, "ultraTab5");
            ultraTab5.ForceApplyResources = "";
            ultraTab6.Key = "Additional Info";
            ultraTab6.TabPage = this.ultraTabPageControl5;
            resources.ApplyResources(ultraTab6, "ultraTab6");
            ultraTab6.ForceApplyResources = "";
            this.ultraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2,
            ultraTab3,
            ultraTab4,
            ultraTab5,
            ultraTab6});
            // 
            // ultraTabSharedControlsPage1
            // 
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // ultraToolbarsManager1
            // 
            this.ultraToolbarsManager1.DesignerFlags = 0;
            this.ultraToolbarsManager1.DockWithinContainer = this;
            this.ultraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            ultraTaskPaneToolbar1.AllowNavigationViaMenu = Infragistics.Win.DefaultableBoolean.False;
            ultraTaskPaneToolbar1.DockedColumn = 0;
            ultraTaskPaneToolbar1.DockedContentExtent = 78;
            ultraTaskPaneToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            ultraTaskPaneToolbar1.DockedRow = 0;
            ultraTaskPaneToolbar1.HomeTaskPaneToolKey = "Events";
            ultraTaskPaneToolbar1.NavigationButtonStyle = Infragistics.Win.UltraWinToolbars.NavigationButtonStyle.List;
            ultraTaskPaneToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            taskPaneTool1});
            ultraTaskPaneToolbar1.SelectedTaskPaneToolKey = "Events";
            ultraTaskPaneToolbar1.ShowHomeButton = Infragistics.Win.DefaultableBoolean.False;
            resources.ApplyResources(ultraTaskPaneToolbar1, "ultraTaskPaneToolbar1");
            this.ultraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraTaskPaneToolbar1});
            taskPaneTool2.ControlName = "lstEvents";
            resources.ApplyResources(taskPaneTool2.SharedPropsInternal, "taskPaneTool2.SharedPropsInternal");
            taskPaneTool2.ForceApplyResources = "SharedPropsInternal";
            this.ultraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            taskPaneTool2});
            this.ultraToolbarsManager1.AfterApplicationMenuCloseUp += new System.EventHandler(this.ultraToolbarsManager1_AfterApplicationMenuCloseUp);
            this.ultraToolbarsManager1.AfterApplicationMenuDropDown += new System.EventHandler(this.ultraToolbarsManager1_AfterApplicationMenuDropDown);
            this.ultraToolbarsManager1.AfterRibbonGroupCloseUp += new Infragistics.Win.UltraWinToolbars.RibbonGroupEventHandler(this.ultraToolbarsManager1_AfterRibbonGroupCloseUp);
            this.ultraToolbarsManager1.AfterRibbonGroupDropDown += new Infragistics.Win.UltraWinToolbars.RibbonGroupEventHandler(this.ultraToolbarsManager1_AfterRibbonGroupDropDown);
            this.ultraToolbarsManager1.AfterRibbonTabCloseUp += new Infragistics.Win.UltraWinToolbars.RibbonTabEventHandler(this.ultraToolbarsManager1_AfterRibbonTabCloseUp);
            this.ultraToolbarsManager1.AfterRibbonTabDropDown += new Infragistics.Win.UltraWinToolbars.RibbonTabEventHandler(this.ultraToolbarsManager1_AfterRibbonTabDropDown);
            this.ultraToolbarsManager1.AfterRibbonTabSelected += new Infragistics.Win.UltraWinToolbars.RibbonTabEventHandler(this.ultraToolbarsManager1_AfterRibbonTabSelected);
            this.ultraToolbarsManager1.AfterToolCloseup += new Infragistics.Win.UltraWinToolbars.ToolDropdownEventHandler(this.ultraToolbarsManager1_AfterToolCloseup);
            this.ultraToolbarsManager1.AfterToolDropdown += new Infragistics.Win.UltraWinToolbars.ToolDropdownEventHandler(this.ultraToolbarsManager1_AfterToolDropdown);
            this.ultraToolbarsManager1.BeforeApplicationMenuDropDown += new System.ComponentModel.CancelEventHandler(this.ultraToolbarsManager1_BeforeApplicationMenuDropDown);
            this.ultraToolbarsManager1.BeforeRibbonGroupDropDown += new Infragistics.Win.UltraWinToolbars.BeforeRibbonGroupDropDownEventHandler(this.ultraToolbarsManager1_BeforeRibbonGroupDropDown);
            this.ultraToolbarsManager1.BeforeRibbonTabDropDown += new Infragistics.Win.UltraWinToolbars.BeforeRibbonTabDropDownEventHandler(this.ultraToolbarsManager1_BeforeRibbonTabDropDown);
            this.ultraToolbarsManager1.BeforeRibbonTabSelected += new Infragistics.Win.UltraWinToolbars.BeforeRibbonTabSelectedEventHandler(this.ultraToolbarsManager1_BeforeRibbonTabSelected);
            this.ultraToolbarsManager1.BeforeToolbarListDropdown += new Infragistics.Win.UltraWinToolbars.BeforeToolbarListDropdownEventHandler(this.ultraToolbarsManager1_BeforeToolbarListDropdown);
            this.ultraToolbarsManager1.BeforeToolDropdown += new Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventHandler(this.ultraToolbarsManager1_BeforeToolDropdown);
            this.ultraToolbarsManager1.GalleryToolActiveItemChange += new Infragistics.Win.UltraWinToolbars.GalleryToolItemEventHandler(this.ultraToolbarsManager1_GalleryToolActiveItemChange);
            this.ultraToolbarsManager1.GalleryToolFilterChange += new Infragistics.Win.UltraWinToolbars.GalleryToolFilterChangeEventHandler(this.ultraToolbarsManager1_GalleryToolFilterChange);
            this.ultraToolbarsManager1.GalleryToolItemClick += new Infragistics.Win.UltraWinToolbars.GalleryToolItemEventHandler(this.ultraToolbarsManager1_GalleryToolItemClick);
            this.ultraToolbarsManager1.QuickAccessToolbarModified += new Infragistics.Win.UltraWinToolbars.QuickAccessToolbarModifiedEventHandler(this.ultraToolbarsManager1_QuickAccessToolbarModified);
            this.ultraToolbarsManager1.ToolClick += new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(this.ultraToolbarsManager1_ToolClick);
            this.ultraToolbarsManager1.ToolValueChanged += new Infragistics.Win.UltraWinToolbars.ToolEventHandler(this.ultraToolbarsManager1_ToolValueChanged);
            // 
            // _Form1_Toolbars_Dock_Area_Left
            // 
            this._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left");
            this._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left";
            this._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Right
            // 
            this._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right");
            this._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right";
            this._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Top
            // 
            this._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top");
            this._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top";
            this._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // _Form1_Toolbars_Dock_Area_Bottom
            // 
            this._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            resources.ApplyResources(this._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom");
            this._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom";
            this._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.ultraToolbarsManager1;
            // 
            // ilSmall
            // 
            this.ilSmall.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilSmall.ImageStream")));
            this.ilSmall.TransparentColor = System.Drawing.Color.Silver;
            this.ilSmall.Images.SetKeyName(0, "");
            this.ilSmall.Images.SetKeyName(1, "");
            this.ilSmall.Images.SetKeyName(2, "");
            this.ilSmall.Images.SetKeyName(3, "");
            this.ilSmall.Images.SetKeyName(4, "");
            this.ilSmall.Images.SetKeyName(5, "");
            this.ilSmall.Images.SetKeyName(6, "");
            this.ilSmall.Images.SetKeyName(7, "");
            this.ilSmall.Images.SetKeyName(8, "");
            this.ilSmall.Images.SetKeyName(9, "");
            this.ilSmall.Images.SetKeyName(10, "");
            this.ilSmall.Images.SetKeyName(11, "");
            this.ilSmall.Images.SetKeyName(12, "");
            this.ilSmall.Images.SetKeyName(13, "");
            this.ilSmall.Images.SetKeyName(14, "");
            this.ilSmall.Images.SetKeyName(15, "");
            this.ilSmall.Images.SetKeyName(16, "");
            this.ilSmall.Images.SetKeyName(17, "");
            // 
            // ilLarge
            // 
            this.ilLarge.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("ilLarge.ImageStream")));
            this.ilLarge.TransparentColor = System.Drawing.Color.Silver;
            this.ilLarge.Images.SetKeyName(0, "");
            this.ilLarge.Images.SetKeyName(1, "");
            this.ilLarge.Images.SetKeyName(2, "");
            this.ilLarge.Images.SetKeyName(3, "");
            this.ilLarge.Images.SetKeyName(4, "");
            this.ilLarge.Images.SetKeyName(5, "");
            this.ilLarge.Images.SetKeyName(6, "");
            this.ilLarge.Images.SetKeyName(7, "");
            this.ilLarge.Images.SetKeyName(8, "");
            this.ilLarge.Images.SetKeyName(9, "");
            this.ilLarge.Images.SetKeyName(10, "");
            this.ilLarge.Images.SetKeyName(11, "");
            this.ilLarge.Images.SetKeyName(12, "");
            this.ilLarge.Images.SetKeyName(13, "");
            this.ilLarge.Images.SetKeyName(14, "");
            this.ilLarge.Images.SetKeyName(15, "");
            this.ilLarge.Images.SetKeyName(16, "");
            this.ilLarge.Images.SetKeyName(17, "");
            this.ilLarge.Images.SetKeyName(18, "");
            this.ilLarge.Images.SetKeyName(19, "");
            this.ilLarge.Images.SetKeyName(20, "");
            this.ilLarge.Images.SetKeyName(21, "");
            this.ilLarge.Images.SetKeyName(22, "");
            this.ilLarge.Images.SetKeyName(23, "");
            this.ilLarge.Images.SetKeyName(24, "");
            this.ilLarge.Images.SetKeyName(25, "");
            this.ilLarge.Images.SetKeyName(26, "");
            this.ilLarge.Images.SetKeyName(27, "");
            this.ilLarge.Images.SetKeyName(28, "");
            this.ilLarge.Images.SetKeyName(29, "");
            this.ilLarge.Images.SetKeyName(30, "");
            this.ilLarge.Images.SetKeyName(31, "");
            this.ilLarge.Images.SetKeyName(32, "");
            this.ilLarge.Images.SetKeyName(33, "");
            this.ilLarge.Images.SetKeyName(34, "");
            this.ilLarge.Images.SetKeyName(35, "");
            this.ilLarge.Images.SetKeyName(36, "");
            this.ilLarge.Images.SetKeyName(37, "");
            this.ilLarge.Images.SetKeyName(38, "");
            this.ilLarge.Images.SetKeyName(39, "");
            this.ilLarge.Images.SetKeyName(40, "");
            this.ilLarge.Images.SetKeyName(41, "");
            this.ilLarge.Images.SetKeyName(42, "");
            this.ilLarge.Images.SetKeyName(43, "");
            this.ilLarge.Images.SetKeyName(44, "");
            this.ilLarge.Images.SetKeyName(45, "");
            this.ilLarge.Images.SetKeyName(46, "");
            this.ilLarge.Images.SetKeyName(47, "");
            this.ilLarge.Images.SetKeyName(48, "");
            this.ilLarge.Images.SetKeyName(49, "");
            this.ilLarge.Images.SetKeyName(50, "");
            this.ilLarge.Images.SetKeyName(51, "");
            this.ilLarge.Images.SetKeyName(52, "");
            this.ilLarge.Images.SetKeyName(53, "");
            this.ilLarge.Images.SetKeyName(54, "");
            this.ilLarge.Images.SetKeyName(55, "");
            this.ilLarge.Images.SetKeyName(56, "");
            // 
            // chkRibbonMinimized
            // 
            resources.ApplyResources(this.chkRibbonMinimized, "chkRibbonMinimized");
            this.chkRibbonMinimized.Name = "chkRibbonMinimized";
            resources.ApplyResources(ultraToolTipInfo1, "ultraToolTipInfo1");
            this.toolTipMgr.SetUltraToolTip(this.chkRibbonMinimized, ultraToolTipInfo1);
            this.chkRibbonMinimized.CheckedChanged += new System.EventHandler(this.chkRibbonMinimized_CheckedChanged);
            // 
            // cboQatPosition
            // 
            this.cboQatPosition.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            resources.ApplyResources(this.cboQatPosition, "cboQatPosition");
            this.cboQatPosition.Name = "cboQatPosition";
            resources.ApplyResources(ultraToolTipInfo2, "ultraToolTipInfo2");
            this.toolTipMgr.SetUltraToolTip(this.cboQatPosition, ultraToolTipInfo2);
            this.cboQatPosition.SelectionChanged += new System.EventHandler(this.cboQatPosition_SelectionChanged);
            // 
            // lblQatPosition
            // 
            resources.ApplyResources(this.lblQatPosition, "lblQatPosition");
            this.lblQatPosition.Name = "lblQatPosition";
            resources.ApplyResources(ultraToolTipInfo3, "ultraToolTipInfo3");
            this.toolTipMgr.SetUltraToolTip(this.lblQatPosition, ultraToolTipInfo3);
            // 
            // pnlBottom
            // 
            this.pnlBottom.Controls.Add(this.chkRibbonMinimized);
            this.pnlBottom.Controls.Add(this.cboQatPosition);
            this.pnlBottom.Controls.Add(this.lblQatPosition);
            this.pnlBottom.Controls.Add(this.lblColorScheme);
            this.pnlBottom.Controls.Add(this.cboColorScheme);
            resources.ApplyResources(this.pnlBottom, "pnlBottom");
            this.pnlBottom.Name = "pnlBottom";
            // 
            // lblColorScheme
            // 
            resources.ApplyResources(this.lblColorScheme, "lblColorScheme");
            this.lblColorScheme.Name = "lblColorScheme";
            resources.ApplyResources(ultraToolTipInfo4, "ultraToolTipInfo4");
            this.toolTipMgr.SetUltraToolTip(this.lblColorScheme, ultraToolTipInfo4);
            // 
            // cboColorScheme
            // 
            this.cboColorScheme.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown;
            resources.ApplyResources(this.cboColorScheme, "cboColorScheme");
            this.cboColorScheme.Name = "cboColorScheme";
            resources.ApplyResources(ultraToolTipInfo5, "ultraToolTipInfo5");
            this.toolTipMgr.SetUltraToolTip(this.cboColorScheme, ultraToolTipInfo5);
            this.cboColorScheme.SelectionChanged += new System.EventHandler(this.cboColorScheme_SelectionChanged);
            // 
            // toolTipMgr
            // 
            appearance7.FontData.Name = resources.GetString("resource.Name6");
            this.toolTipMgr.Appearance = appearance7;
            this.toolTipMgr.ContainingControl = this;
            this.toolTipMgr.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTipWithImage;
            // 
            // MainDialog
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.Form1_Fill_Panel);
            this.Controls.Add(this.pnlBottom);
            this.Controls.Add(this.lstEvents);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this._Form1_Toolbars_Dock_Area_Top);
            this.Name = "MainDialog";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.ultraTabPageControl1.ResumeLayout(false);
            this.ultraTabPageControl2.ResumeLayout(false);
            this.ultraTabPageControl3.ResumeLayout(false);
            this.ultraTabPageControl4.ResumeLayout(false);
            this.ultraTabPageControl6.ResumeLayout(false);
            this.ultraTabPageControl5.ResumeLayout(false);
            this.Form1_Fill_Panel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraToolbarsManager1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRibbonMinimized)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboQatPosition)).EndInit();
            this.pnlBottom.ResumeLayout(false);
            this.pnlBottom.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cboColorScheme)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion Windows Form Designer generated code

        #region Main Pointer

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main()
		{
            // GetStyleLibrary is used as it stands; its GetIsl result is loaded into StyleManager,
            // which applies styling application-wide, and loading it before the dialog is
            // constructed means the form's controls are created with the style already in place.
            GetStyleLibrary getStyleLibrary = new GetStyleLibrary();
            StyleManager.Load(getStyleLibrary.GetIsl());
			// Runs the message loop and blocks until the dialog closes.
			Application.Run(new MainDialog());
		}

        #endregion Main Pointer

        #region Ribbon Setup

        #region Form1_Load

        /// <summary>
        /// Runs once when the form first loads: it builds the ribbon, then fills the two option
        /// combos so their current values reflect the ribbon just built.
        /// </summary>
        private void Form1_Load(object sender, System.EventArgs e)
        {
            // Suspends the manager's layout and painting while dozens of tools, groups and tabs
            // are added, so the ribbon is arranged once at EndUpdate.
            this.ultraToolbarsManager1.BeginUpdate();

            // The finally guarantees EndUpdate even if setup throws, for example when the embedded
            // icon resource is missing; otherwise the manager would stay in update mode.
            try
            {
                this.InitializeRibbon();
            }
            finally
            {
                // Must pair with the BeginUpdate above for the ribbon to refresh.
                this.ultraToolbarsManager1.EndUpdate();
            }

            // populate the quick access toolbar position combo
            foreach (object obj in Enum.GetValues(typeof(QuickAccessToolbarLocation)))
                this.cboQatPosition.Items.Add(obj);

            // Read after InitializeRibbon, so the combo starts on AboveRibbon, the location set in
            // InitializeQuickAccessToolbar.
            this.cboQatPosition.Value = this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.Location;

            // populate the office2007Colorscheme combo
            foreach (object obj in Enum.GetValues(typeof(Office2007ColorScheme)))
                this.cboColorScheme.Items.Add(obj);

            // ColorScheme is static on Office2007ColorTable, so the combo shows the scheme in
            // effect for the whole application, not just this form.
            this.cboColorScheme.Value = Office2007ColorTable.ColorScheme;

            
        }

        #endregion Form1_Load

        #region InitializeRibbon

        /// <summary>
        /// Order of the calls below matters: tools first, then tabs in the order they should
        /// appear, with the quick access toolbar set up only after the Home tab exists.
        /// </summary>
        private void InitializeRibbon()
        {
            // ensure that the ribbon is visible
            this.ultraToolbarsManager1.Ribbon.Visible = true;

            // set up the imagelists
            this.ultraToolbarsManager1.ImageListLarge = this.ilLarge;
            // Appearance Image values set as integers on tools are resolved against these two
            // lists, so they must be assigned before the tools are drawn.
            this.ultraToolbarsManager1.ImageListSmall = this.ilSmall;

            // assign the application image
            System.IO.Stream stream
                = typeof( MainDialog ).Assembly.GetManifestResourceStream(
                        typeof(MainDialog), "ig_office_icon.png");

            // GetManifestResourceStream(Type, name) prefixes the name with the type's namespace
            // and returns null if no such resource is embedded, in which case Image.FromStream
            // throws. The stream stays open because GDI+ needs the source stream for the life of
            // an Image created from it.
            Image appIcon = Image.FromStream(stream);

            // Replaces the round application menu button's image with the loaded icon.
            this.ultraToolbarsManager1.Ribbon.ApplicationMenuButtonImage = appIcon;

            // Registers every root tool in the manager; later methods add instances with
            // Tools.AddTool(key), which depends on the key already being in this collection.
            this.CreateTools();
            // Ribbon tabs appear in the order they are added: Home first, then Resizing Demo,
            // Horizontal Groups, Vertical Groups, Additional Info and Contextual Tab.
            this.CreateHomeTab();
            // Must follow CreateHomeTab because it looks up the "Home" tab and its "Clipboard"
            // group by key.
            this.InitializeQuickAccessToolbar();
            // Fills the application menu from root tools created in CreateTools ("Recently Used",
            // "MRU", "Exit").
            this.InitializeApplicationMenu();
            // Added before the group demo tabs, so Resizing Demo is the second ribbon tab.
            this.CreateResizableGroupTab();
            // Every ribbon tab key added here matches a tab key in ultraTabControl1, which
            // AfterRibbonTabSelected relies on.
            this.CreateHorizontalGroupTab();
            // The third of the group layout demo tabs; each tab's key is its first constructor
            // argument.
            this.CreateVerticalGroupTab();

            // this tab is displayed by itself...
            this.ultraToolbarsManager1.Ribbon.Tabs.Add(new RibbonTab("Additional Info", Resources.AdditionalInfo));

            // this tab will have a contextualtabgroup applied to it...
            this.CreateContextualTab();

        }

        #endregion InitializeRibbon

        #region CreateHomeTab

        /// <summary>
        /// Builds the Home tab with three groups: Clipboard, a vertical-layout Font group split
        /// into two button groups, and Chart holding the gallery tool.
        /// </summary>
        private void CreateHomeTab()
        {
            // The key "Home" is used again by InitializeQuickAccessToolbar and must match the
            // "Home" tab key of ultraTabControl1.
            RibbonTab tabHome = new RibbonTab("Home", Resources.Home);
            this.ultraToolbarsManager1.Ribbon.Tabs.Add(tabHome);

            // create a clipboard group
            RibbonGroup groupClipboard = new RibbonGroup("Clipboard", Resources.Clipboard);
            // Groups appear on the tab in the order they are added.
            tabHome.Groups.Add(groupClipboard);

            // add the paste tool. make it visible on the ribbon as a normal sized button
            ToolBase toolTemp = groupClipboard.Tools.AddTool("Paste");
            // SharedProps belong to the root tool, so this caption replaces the key-based caption
            // from CreateTools for every instance of "Paste" on every tab, while InstanceProps
            // below affect only this placement.
            toolTemp.SharedProps.Caption = Resources.Paste;
            // Normal size here overrides the large image set for Paste, so on Home it shows as a
            // regular button.
            toolTemp.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Normal;
            
            // add the cut and copy tools
            groupClipboard.Tools.AddTool("Cut");
            // Indexing the group's tools by key returns the instance just added; its SharedProps
            // caption again applies to all instances of "Cut".
            groupClipboard.Tools["Cut"].SharedProps.Caption = Resources.Cut;
            groupClipboard.Tools.AddTool("Copy");
            // Same pattern for "Copy": add by key, then look up by key to set the shared caption.
            groupClipboard.Tools["Copy"].SharedProps.Caption = Resources.Copy;

            // set up the dialoglauncher
            groupClipboard.DialogBoxLauncherKey = "ClipboardDialogLauncher";

            // use larger icon when minimized.
            groupClipboard.Settings.CollapsedAppearance.Image = 11;

            // create a font group
            RibbonGroup groupFont = new RibbonGroup("Font", Resources.Font);
            // Its dialog launcher key refers to the "FontDialogLauncher" button created in
            // CreateTools, just as the clipboard group's key refers to "ClipboardDialogLauncher".
            tabHome.Groups.Add(groupFont);
            groupFont.DialogBoxLauncherKey = "FontDialogLauncher";
            // Vertical direction stacks tools in columns, so the two font combos sit in one row
            // and the formatting buttons wrap to the next.
            groupFont.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical;
            // ImageOnly makes the formatting buttons show just their small images; the captions
            // still apply wherever text is shown.
            groupFont.PreferredToolSize = RibbonToolSize.ImageOnly;
            
            // the first two on the group remain vertical, as direct controls
            ToolBase toolFontName = groupFont.Tools.AddTool("FontName");
            // Both are added by key, so they reuse the FontListTool and ComboBoxTool registered in
            // CreateTools.
            ToolBase toolFontSize = groupFont.Tools.AddTool("FontSize");
            toolFontName.InstanceProps.Width = 120;
            // Width on InstanceProps applies only to these Home-tab placements, leaving other
            // placements of the same tools unchanged.
            toolFontSize.InstanceProps.Width = 60;

            // "B" button for bold
            ToolBase toolBold = groupFont.Tools.AddTool("Bold");
            // Caption set on the shared props, so the Resizing Demo placement of "Bold" shows the
            // same text.
            toolBold.SharedProps.Caption = Resources.Bold;

            // "I" button for italic
            ToolBase toolItalic = groupFont.Tools.AddTool("Italic");
            // Same shared-caption pattern as Bold.
            toolItalic.SharedProps.Caption = Resources.Italic;

            // etc.
            ToolBase toolUnderline = groupFont.Tools.AddTool("Underline");
            // Shared caption for every Underline instance.
            toolUnderline.SharedProps.Caption = Resources.Underline;

            ToolBase toolStrike = groupFont.Tools.AddTool("StrikeThrough");
            // Shared caption for every StrikeThrough instance.
            toolStrike.SharedProps.Caption = Resources.Strikethrough;

            ToolBase toolDoubleUnderline = groupFont.Tools.AddTool("DoubleUnderline");
            // Shared caption for every DoubleUnderline instance.
            toolDoubleUnderline.SharedProps.Caption = Resources.DoubleUnderline;

            // set the buttonGroup property for each of the tools in this group.
            toolFontName.InstanceProps.ButtonGroup = "Font Group";
            // Tools with the same ButtonGroup string are drawn together as one joined group: the
            // two combos form "Font Group" and the five formatting buttons form "Font Settings".
            toolFontSize.InstanceProps.ButtonGroup = "Font Group";
            // The five tools tagged "Font Settings" below are kept together as one unit when the
            // group wraps.
            toolBold.InstanceProps.ButtonGroup = "Font Settings";
            toolItalic.InstanceProps.ButtonGroup = "Font Settings";
            toolUnderline.InstanceProps.ButtonGroup = "Font Settings";
            toolStrike.InstanceProps.ButtonGroup = "Font Settings";
            // Last member of "Font Settings"; a tool without this tag would be laid out
            // separately.
            toolDoubleUnderline.InstanceProps.ButtonGroup = "Font Settings";
            
            // create a chart group
            RibbonGroup groupChart = new RibbonGroup("Chart", Resources.Chart);
            // Holds one instance of the "Chart Types" popup gallery from CreateChartGalleryTool.
            tabHome.Groups.Add(groupChart);

            // this tool displays "large" on the Ribbon and allows us to pick a chart to use
            groupChart.Tools.AddTool("Chart Types");
        }

        #endregion CreateHomeTab

        #region InitializeApplicationMenu

        /// <summary>
        /// Fills the application menu: four file commands on the left with a separator before
        /// Close, a label header and the recent-documents list on the right, and Exit in the
        /// footer.
        /// </summary>
        private void InitializeApplicationMenu()
        {
            // a shorter name for the application menu
            ApplicationMenu appMenu = this.ultraToolbarsManager1.Ribbon.ApplicationMenu;

            // Built directly as a new ButtonTool and added to the left area, with its image taken
            // straight from ilLarge rather than resolved from an index.
            ToolBase toolNew = new ButtonTool("New");
            toolNew.SharedProps.Caption = Resources.New;
            // Images[1] of ilLarge, the slot reserved for New.
            toolNew.CustomizedImage = this.ilLarge.Images[LargeImageIndexNew];
            appMenu.ToolAreaLeft.Tools.Add(toolNew);

            ToolBase toolOpen = new ButtonTool("Open");
            toolOpen.SharedProps.Caption = Resources.Open;
            // Images[0] of ilLarge, the slot reserved for Open.
            toolOpen.CustomizedImage = this.ilLarge.Images[LargeImageIndexOpen];
            appMenu.ToolAreaLeft.Tools.Add(toolOpen);

            ToolBase toolSave = new ButtonTool("Save");
            toolSave.SharedProps.Caption = Resources.Save;
            // Images[3] of ilLarge, the slot reserved for Save.
            toolSave.CustomizedImage = this.ilLarge.Images[LargeImageIndexSave];
            appMenu.ToolAreaLeft.Tools.Add(toolSave);

            ToolBase toolClose = new ButtonTool("Close");
            toolClose.SharedProps.Caption = Resources.Close;
            // Images[2] of ilLarge, the slot reserved for Close.
            toolClose.CustomizedImage = this.ilLarge.Images[LargeImageIndexClose];
            // Draws a separator above Close, splitting it from New, Open and Save.
            toolClose.InstanceProps.IsFirstInGroup = true;
            // Close is added last, so it appears at the bottom of the left area.
            appMenu.ToolAreaLeft.Tools.Add(toolClose);

            // Adds an instance of the LabelTool registered in CreateTools; its caption was already
            // set there and is set again here through the shared props.
            appMenu.ToolAreaRight.Tools.AddTool("Recently Used");
            appMenu.ToolAreaRight.Tools["Recently Used"].SharedProps.Caption = Resources.RecentlyUsed;

            // Adds the ListTool whose three items each show on their own row under the header.
            appMenu.ToolAreaRight.Tools.AddTool("MRU");
            // Headers style draws label tools in this area as section headers, which is how
            // "Recently Used" titles the list below it.
            appMenu.ToolAreaRight.Settings.LabelDisplayStyle = LabelMenuDisplayStyle.Headers;	

            // Add Exit tool to the footer
            //
            string sharedCaption = Resources.Exit;
            // AddTool returns the new instance, so its shared caption can be set in one statement;
            // it applies to the root "Exit" tool too.
            appMenu.FooterToolbar.Tools.AddTool("Exit").SharedProps.Caption = sharedCaption;

            // Show text along with its image, in each tool in the footer toolbar.
            //
            appMenu.FooterToolbar.Settings.ToolDisplayStyle = ToolDisplayStyle.ImageAndText;
        }

        #endregion InitializeApplicationMenu

        #region InitializeQuickAccessToolbar

        /// <summary>
        /// Places the quick access toolbar above the ribbon with Save, Undo and Redo, lists five
        /// commands in its customize menu and adds the Home tab's Clipboard group.
        /// </summary>
        private void InitializeQuickAccessToolbar()
        {
            // a shorter name to used for the qat
            QuickAccessToolbar qat = this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar;
            // This location is what Form1_Load later reads into cboQatPosition.
            qat.Location = QuickAccessToolbarLocation.AboveRibbon;

            ToolBase toolSave = qat.Tools.AddTool("Save");
            // Shared caption, so every "Save" instance shows the resource text.
            toolSave.SharedProps.Caption = Resources.Save;

            ToolBase toolUndo = qat.Tools.AddTool("Undo");
            toolUndo.SharedProps.Caption = Resources.Undo;

            ToolBase toolRedo = qat.Tools.AddTool("Redo");
            // Undo and Redo carry no ButtonGroup, so IsFirstInGroup below is what separates them
            // from Save.
            toolRedo.SharedProps.Caption = Resources.Redo;

            // this adds a separator between the "Save" and "Undo" tools on the qat
            toolUndo.InstanceProps.IsFirstInGroup = true;

            // add tools to the context menu
            qat.ContextMenuTools.AddTool("New");
            // These keys name root tools from CreateTools; the context menu lists them as commands
            // the user can toggle onto the toolbar.
            qat.ContextMenuTools.AddTool("Open");
            // "Save" is listed even though it is already on the toolbar.
            qat.ContextMenuTools.AddTool("Save");
            qat.ContextMenuTools.AddTool("Undo");
            // Last of the five context menu commands.
            qat.ContextMenuTools.AddTool("Redo");
            
            // add the clipboard group to the qat
            this.ultraToolbarsManager1.Ribbon.Tabs["Home"].Groups["Clipboard"].AddToQuickAccessToolbar();
        }

        #endregion InitializeQuickAccessToolbar

        #region CreateTools

        /// <summary>
        /// Registers every root tool in the manager's Tools collection; tabs, groups and menus
        /// placed later only reference these by key.
        /// </summary>
        private void CreateTools()
        {
            // Array position doubles as the small image index: "Bold" uses ilSmall image 0 and
            // "Exit" (position 17, the last of 18) uses image 17, matching the 18 images in
            // ilSmall.
            string[] buttonTools = new string[] {
                        "Bold",
                        "Italic",
                        "Underline",
                        "StrikeThrough",
                        "DoubleUnderline",
                        "LeftAlign",
                        "CenterAlign",
                        "RightAlign",
                        "Justify",
                        "Cut",
                        "Copy",
                        "Paste",
                        "Undo",
                        "Redo",
                        "Save",
                        "New",
                        "Open",
                        "Exit"};

            // Each button's caption starts as its key; CreateHomeTab, CreateResizableGroupTab and
            // the menu setup later replace several with resource strings. Passing -1 leaves the
            // large image unset.
            for (int i = 0; i < buttonTools.Length; i++)
                this.CreateButtonTool(
                    buttonTools[i],
                    buttonTools[i],
                    i, -1);

            // Only these four buttons also get large images, so only they can show as large
            // buttons with their own icons.
            this.ultraToolbarsManager1.Tools["Save"].SharedProps.AppearancesLarge.Appearance.Image 
                = LargeImageIndexSave;
            
            // Large image slot 1 for New.
            this.ultraToolbarsManager1.Tools["New"].SharedProps.AppearancesLarge.Appearance.Image 
                = LargeImageIndexNew;
            // Large image slot 0 for Open.
            this.ultraToolbarsManager1.Tools["Open"].SharedProps.AppearancesLarge.Appearance.Image 
                = LargeImageIndexOpen;

            // Large image slot 5 for Paste, used when the tool is shown large.
            this.ultraToolbarsManager1.Tools["Paste"].SharedProps.AppearancesLarge.Appearance.Image 
                = LargeImageIndexPaste;

            // this button is large only.
            this.CreateButtonTool("SaveAs", Resources.SaveAs, -1, LargeImageIndexSaveAs);
            // No small image, only large slot 2; Close is created with a resource caption instead
            // of its key.
            this.CreateButtonTool("Close", Resources.Close, -1, LargeImageIndexClose);

            // create a gallery tool (used for chart selection)
            this.CreateChartGalleryTool();

            // this is just a font list tool
            FontListTool fontName = new FontListTool("FontName");
            // Registered by key "FontName" so CreateHomeTab can add it to the Font group.
            this.ultraToolbarsManager1.Tools.Add(fontName);

            // and this one is just a combo of drop-down values
            ComboBoxTool fontSize = new ComboBoxTool("FontSize");
            // Sixteen preset sizes from 8 to 72; the combo's value after a pick raises
            // ToolValueChanged, which is logged.
            fontSize.ValueList.ValueListItems.AddRange(new ValueListItem[] {
                new ValueListItem(8),
                new ValueListItem(9),
                new ValueListItem(10),
                new ValueListItem(11),
                new ValueListItem(12),
                new ValueListItem(14),
                new ValueListItem(16),
                new ValueListItem(18),
                new ValueListItem(20),
                new ValueListItem(22),
                new ValueListItem(24),
                new ValueListItem(26),
                new ValueListItem(28),
                new ValueListItem(36),
                new ValueListItem(48),
                new ValueListItem(72) });

            // add it to the tools collection, then we'll add it from there
            this.ultraToolbarsManager1.Tools.Add(fontSize);

            // these buttons have a tooltip which is formatted differently
            // tht announces the various "Dialog Launcher" info

            ButtonTool clipBoard = this.CreateButtonTool(
                "ClipboardDialogLauncher",
                Resources.Clipboard, -1, -1);

            // Both launchers get captions but no images; they appear only as the launcher buttons
            // of the Clipboard and Font groups.
            ButtonTool font = this.CreateButtonTool(
                "FontDialogLauncher",
                Resources.Font, -1, -1);

            // ToolTipTextFormatted takes formatted-text markup, so the same resource string
            // renders with formatting on both launchers.
            string dropDownTooltipText = Resources.DialogLauncherTooltip;

            // Shared props, so the tooltip follows the launcher wherever it appears.
            clipBoard.SharedProps.ToolTipTextFormatted = dropDownTooltipText;
            font.SharedProps.ToolTipTextFormatted = dropDownTooltipText;
            
            // create a list of MRU items. Do this as a list tool so that it 
            // will display each item on its own row.
            ListTool mruList = new ListTool("MRU");
            // Item keys are doc1 to doc3; captions join the resource word with a number, as
            // "Document 1".
            mruList.ListToolItems.Add("doc1", Resources.Document + " 1");
            mruList.ListToolItems.Add("doc2", Resources.Document + " 2");
            mruList.ListToolItems.Add("doc3", Resources.Document + " 3");
            // Registered so InitializeApplicationMenu can add it by key "MRU".
            this.ultraToolbarsManager1.Tools.Add(mruList);

            // create a tool to display a label

            LabelTool recentlyUsed = new LabelTool("Recently Used");
            
            // set the caption - wont see this unless it is moved into a toolbar
            recentlyUsed.SharedProps.Caption = Resources.RecentlyUsed;
            
            // Registered under "Recently Used", the key InitializeApplicationMenu adds to the
            // menu's right area.
            this.ultraToolbarsManager1.Tools.Add(recentlyUsed);

        }

        #endregion CreateTools

        #region CreateButtonTool

        /// <summary>
        /// Creates, captions and registers one root button. A negative index means no image for
        /// that size, so ("SaveAs", caption, -1, 4) gets only large image 4. Returns the tool so
        /// callers can set more shared properties.
        /// </summary>
        private ButtonTool CreateButtonTool(
            string key,
            string caption,
            int smallImageIndex,
            int largeImageIndex)
        {
            ButtonTool newButtonTool = new ButtonTool(key);

            // use the same caption for both
            newButtonTool.SharedProps.Caption = caption;

            // Any index of 0 or more is stored as an image index resolved later against
            // ImageListSmall.
            if (smallImageIndex >= 0)
            {
                newButtonTool.SharedProps.AppearancesSmall.Appearance.Image
                    = smallImageIndex;
            }

            // Same rule for the large image, resolved against ImageListLarge.
            if (largeImageIndex >= 0)
                newButtonTool.SharedProps.AppearancesLarge.Appearance.Image
                    = largeImageIndex;

            // Registering here is what makes the key usable by later Tools.AddTool(key) calls.
            this.ultraToolbarsManager1.Tools.Add(newButtonTool);

            // The returned tool is the root instance, so shared settings made on it reach every
            // placement.
            return newButtonTool;
        }

        #endregion CreateButtonTool

        #region CreateChartGalleryTool

        /// <summary>
        /// Builds the popup chart gallery: one item per ChartNames entry with its own large image,
        /// twelve headed groups that name those items, one filter per group plus an "All" filter
        /// selected at start, and then registers the tool.
        /// </summary>
        private PopupGalleryTool CreateChartGalleryTool()
        {
            PopupGalleryTool chartTypes = new PopupGalleryTool("Chart Types");
            // Shared caption shown on every placement of the gallery button.
            chartTypes.SharedProps.Caption = Resources.ChartTypes;
            // Both shows text along with the image on each item.
            chartTypes.ShowItemText = ShowGalleryItemText.Both;
            // Slot 6 is also the image of the first chart, "Area 3D".
            chartTypes.SharedProps.AppearancesLarge.Appearance.Image = LargeImageIndexFirstChart;
            
            // set min/max columns
            chartTypes.MinPreviewColumns = 3;
            // The in-ribbon preview shows between three and six columns as space allows.
            chartTypes.MaxPreviewColumns = 6;
            // The dropped-down gallery keeps at least three columns.
            chartTypes.MinDropDownColumns = 3;

            // add the items to the gallery
            for (int i = 0; i < ChartNames.Length; i++)
            {
                // The name is the item's key and text, and the groups below refer to items by the
                // same string.
                string itemText = ChartNames[i];

                // use the caption for the tooltip text
                GalleryToolItem newItem = chartTypes.Items.Add(itemText);
                // Tooltip repeats the chart name.
                newItem.ToolTipText = itemText;
                // Trace: i = 10 gives "Column Line" image 6 + 10 = 16.
                newItem.Settings.Appearance.Image = LargeImageIndexFirstChart + i;
            }

            // create an arrys that contains arrays of strings for each of the groups

            string[][] chartGroups = new string[][] {   ChartGroupsArea,
                                                        ChartGroupsBar,
                                                        ChartGroupsBubble,
                                                        ChartGroupsCandle,
                                                        ChartGroupsColumn,
                                                        ChartGroupsDoughnut,
                                                        ChartGroupsHeat,
                                                        ChartGroupsLine,
                                                        ChartGroupsMisc,
                                                        ChartGroupsPie,
                                                        ChartGroupsPyramid,
                                                        ChartGroupsRadar};

            // create an array for the chart group types
            string[] chartGroupTypes = 
                new string[] {  Resources.Area,
                                Resources.Bar,
                                Resources.Bubble,
                                Resources.Candle,
                                Resources.Column,
                                Resources.Doughnut,
                                Resources.Heat,
                                Resources.Line,
                                Resources.Misc,
                                Resources.Pie,
                                Resources.Pyramid,
                                Resources.Radar};

            // loop both collections
            for (int i = 0; i < chartGroups.Length; i++)
            {
                // chartGroups and chartGroupTypes are parallel: position i pairs a name list with
                // its caption, so both must keep the same length (12) and order.
                string[] groupCollection = chartGroups[i];
                
                // The localized caption is used as the group key, the group text and the filter
                // key all at once.
                string groupType = chartGroupTypes[i];

                // Group key is the resource string, so the "All" filter below must refer to groups
                // by the same strings.
                GalleryToolItemGroup group = chartTypes.Groups.Add( groupType );
                // The text shown as the group's heading in the dropdown.
                group.Text = groupType;

                // add each item within the group
                for (int j = 0; j < groupCollection.Length; j++)
                {
                    string item = groupCollection[j];
                    // Adds by name the item created from ChartNames earlier; the string must match
                    // that item's key exactly.
                    group.Items.Add(item);
                }

                // simply assgin the same key used for the gallery group
                chartTypes.GroupFilters.Add(groupType).Groups.Add(groupType);
            }

            // add an item for "All"
            GalleryToolItemGroupFilter all = chartTypes.GroupFilters.Add("All");
            // Caption of the "All" filter; its key stays the literal "All".
            all.Text = Resources.All;
            // Includes all twelve groups by the same resource-string keys used when the groups
            // were created.
            all.Groups.AddRange(chartGroupTypes);

            // select the 'all' filter
            chartTypes.SelectedGroupFilterKey = "All";

            // lastly add it to the collection
            this.ultraToolbarsManager1.Tools.Add(chartTypes);

            // Returns the registered gallery tool.
            return chartTypes;
        }
        
        #endregion CreateChartGalleryTool

        #region CreateHorizontalGroupTab

        /// <summary>
        /// Builds a tab with three groups, Near, Center and Far, that are filled identically and
        /// differ only in how their tools are aligned, to show button groups wrapping in a vertical
        /// layout.
        /// </summary>
        private void CreateHorizontalGroupTab()
        {
            // a shorter way to refer to the ribbon
            Ribbon ribbon = this.ultraToolbarsManager1.Ribbon;

            // Key "Horizontal Groups" matches the explanation tab of the same key.
            RibbonTab tabHorizontal = new RibbonTab("Horizontal Groups", Resources.HorizontalGroups);
            ribbon.Tabs.Add(tabHorizontal);

            RibbonGroup groupNear = new RibbonGroup("Near", Resources.Near);
            // Near, Center and Far keys are reused on the Vertical Groups tab, which is allowed
            // because group keys belong to their own tab.
            tabHorizontal.Groups.Add(groupNear);

            RibbonGroup groupCenter= new RibbonGroup("Center", Resources.Center);
            // Second of the three groups; the loop below fills it the same way as the others.
            tabHorizontal.Groups.Add(groupCenter);

            RibbonGroup groupFar = new RibbonGroup("Far", Resources.Far);
            // Third group, filled by the loop's last pass.
            tabHorizontal.Groups.Add(groupFar);

            // do not allow the fairly wide comboTool to push out 
            // the group in certain conditions.
            groupNear.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical;
            // Same vertical direction for all three groups, so only alignment differs between
            // them.
            groupCenter.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical;
            groupFar.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical;

            // each tool has a normal size...
            groupNear.PreferredToolSize = RibbonToolSize.Normal;
            // Normal preferred size lets each button show image and caption when space permits.
            groupCenter.PreferredToolSize = RibbonToolSize.Normal;
            groupFar.PreferredToolSize = RibbonToolSize.Normal;

            // set how the tools of each group are aligned
            groupNear.LayoutAlignment = RibbonGroupLayoutAlignment.Near;
            // Alignment is the only setting that differs between the three groups: Near, Center,
            // Far.
            groupCenter.LayoutAlignment = RibbonGroupLayoutAlignment.Center;
            // Far pushes this group's tools to the far edge.
            groupFar.LayoutAlignment = RibbonGroupLayoutAlignment.Far;

            // add a combo box for this group
            ComboBoxTool comboHorizontal = new ComboBoxTool("horizontalGroupCombo");
            // One shared root combo; each group gets its own instance of it.
            comboHorizontal.SharedProps.Caption = Resources.Combo;

            // create three buttons which we'll add to each group.
            // we'll adjust the button groups to split the grid of controls
            ButtonTool button1 = new ButtonTool("horizontalGroupButton1");
            // Captions "1", "2", "3" make the placement of each instance easy to see.
            button1.SharedProps.Caption = "1";
            ButtonTool button2 = new ButtonTool("horizontalGroupButton2");
            button2.SharedProps.Caption = "2";
            ButtonTool button3 = new ButtonTool("horizontalGroupButton3");
            // Last of the three root buttons shared by all three groups.
            button3.SharedProps.Caption = "3";

            // Registers the four roots once; the loop then adds several instances of each to every
            // group.
            this.ultraToolbarsManager1.Tools.AddRange(new ToolBase[] {
                comboHorizontal,
                button1, button2, button3 });

            // Three passes, one per group: i = 0 fills Near, 1 fills Center, 2 fills Far.
            for (int i = 0; i < 3; i++)
            {
                RibbonGroup newGroup;

                // Picks the group for this pass; the contents added below are the same for all
                // three.
                if (i == 0)
                    newGroup = groupNear;
                else if (i == 1)
                    newGroup = groupCenter;
                else
                    newGroup = groupFar;

                // only ONE combo in the entire group...
                newGroup.Tools.AddTool("horizontalGroupCombo");

                // three buttons per button group will fit horizontally
                ToolBase horizontalButton1 = 
                    newGroup.Tools.AddTool("horizontalGroupButton1");

                // another button in this group
                ToolBase horizontalButton2 = 
                    newGroup.Tools.AddTool("horizontalGroupButton2");

                // prevent the buttons from shrinking below their normal size
                horizontalButton1.InstanceProps.MinimumSizeOnRibbon 
                    = RibbonToolSize.Normal;

                // With MinimumSizeOnRibbon Normal, these instances will not shrink to image-only
                // when the ribbon narrows.
                horizontalButton2.InstanceProps.MinimumSizeOnRibbon 
                    = RibbonToolSize.Normal;

                // identify this button group
                horizontalButton1.InstanceProps.ButtonGroup = "Group 1";
                // Buttons 1 and 2 share "Group 1", so they are drawn as one joined unit.
                horizontalButton2.InstanceProps.ButtonGroup = "Group 1";

                // add another button for the next button group
                ToolBase horizontalButton3 = 
                    newGroup.Tools.AddTool("horizontalGroupButton3");

                // keep the normal size should this button become crowded
                horizontalButton3.InstanceProps.MinimumSizeOnRibbon 
                    = RibbonToolSize.Normal;

                // and put this button into the second button group
                horizontalButton3.InstanceProps.ButtonGroup = "Group 2";

                // add buttons for a third row
                newGroup.Tools.AddTool("horizontalGroupButton1");
                // These three instances have no ButtonGroup or minimum size, so they lay out as
                // separate tools that may shrink.
                newGroup.Tools.AddTool("horizontalGroupButton2");
                // Third of the ungrouped instances that form the middle row.
                newGroup.Tools.AddTool("horizontalGroupButton3");

                // add another mix of 1,2,3
                ToolBase horizontalButton4 =
                    newGroup.Tools.AddTool("horizontalGroupButton1");

                // The same root key can be added to one group more than once; each call returns a
                // separate instance with its own InstanceProps.
                ToolBase horizontalButton5 =
                    newGroup.Tools.AddTool("horizontalGroupButton2");

                // Third instance of the last row, joined to the previous two below.
                ToolBase horizontalButton6 =
                    newGroup.Tools.AddTool("horizontalGroupButton3");


                // All three last-row instances keep at least normal size.
                horizontalButton4.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;
                // Same minimum size for button 2 of the last row.
                horizontalButton5.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;
                // Same minimum size for button 3 of the last row.
                horizontalButton6.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;

                // Tagging all three with "Group 3" joins them into one unit, so they stay together
                // on one row.
                horizontalButton4.InstanceProps.ButtonGroup =
                    "Group 3";
                // Second member of "Group 3".
                horizontalButton5.InstanceProps.ButtonGroup =
                    "Group 3";
                // Third member of "Group 3"; adding a fourth would enlarge the unit.
                horizontalButton6.InstanceProps.ButtonGroup =
                    "Group 3";
            }
        }

        #endregion CreateHorizontalGroupTab
        
        #region CreateVerticalGroupTab

        /// <summary>
        /// Builds a tab with three groups, Near, Center and Far, that use horizontal layout and are
        /// filled identically, showing separators and button groups in that direction.
        /// </summary>
        private void CreateVerticalGroupTab()
        {
            // a shorter way to refer to the ribbon
            Ribbon ribbon = this.ultraToolbarsManager1.Ribbon;

            // Key "Vertical Groups" matches the explanation tab of the same key.
            RibbonTab tabVertical = new RibbonTab("Vertical Groups", Resources.VerticalGroups);
            ribbon.Tabs.Add(tabVertical);

            RibbonGroup groupNear = new RibbonGroup("Near", Resources.Near);
            // Same group keys as on the Horizontal Groups tab, scoped to this tab.
            tabVertical.Groups.Add(groupNear);

            RibbonGroup groupCenter = new RibbonGroup("Center", Resources.Center);
            // Second group, filled by the loop's middle pass.
            tabVertical.Groups.Add(groupCenter);

            RibbonGroup groupFar = new RibbonGroup("Far", Resources.Far);
            // Third group, filled by the loop's last pass.
            tabVertical.Groups.Add(groupFar);

            // the tools are laid out horizontally
            groupNear.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal;
            // Horizontal direction for all three, the opposite of the Horizontal Groups tab.
            groupCenter.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal;
            groupFar.LayoutDirection = RibbonGroupToolLayoutDirection.Horizontal;

            // set how the tools of each group are aligned
            groupNear.LayoutAlignment = RibbonGroupLayoutAlignment.Near;
            // Only the alignment differs between the groups: Near, Center, Far.
            groupCenter.LayoutAlignment = RibbonGroupLayoutAlignment.Center;
            // Far pushes this group's tools to the far edge.
            groupFar.LayoutAlignment = RibbonGroupLayoutAlignment.Far;

            // each tool is a normal size initially
            groupNear.PreferredToolSize = RibbonToolSize.Normal;
            // Normal preferred size for all three groups at the start; tools may still shrink.
            groupCenter.PreferredToolSize = RibbonToolSize.Normal;
            // Same preferred size for the Far group.
            groupFar.PreferredToolSize = RibbonToolSize.Normal;

            // create three buttons which we'll add to each group.
            // we'll adjust the button groups to split the grid of controls
            ButtonTool button1 = new ButtonTool("verticalGroupButton1");
            // Captions "1", "2", "3" mark each instance's position.
            button1.SharedProps.Caption = "1";
            ButtonTool button2 = new ButtonTool("verticalGroupButton2");
            // Root button 2, added several times per group below.
            button2.SharedProps.Caption = "2";
            ButtonTool button3 = new ButtonTool("verticalGroupButton3");
            // Root button 3, added twice per group below.
            button3.SharedProps.Caption = "3";

            // Roots registered once; the loop places instances of them in each group.
            this.ultraToolbarsManager1.Tools.AddRange(new ToolBase[] {
                button1, button2, button3 });

            // i = 0, 1, 2 selects Near, Center and Far in turn.
            for (int i = 0; i < 3; i++)
            {
                RibbonGroup newGroup;

                // Picks the group for this pass; the contents are the same for all three.
                if (i == 0)
                    newGroup = groupNear;
                else if (i == 1)
                    newGroup = groupCenter;
                else
                    newGroup = groupFar;

                // add two tools to start making it tall
                newGroup.Tools.AddTool("verticalGroupButton1");
                // AddTool returns the new instance, so IsFirstInGroup applies only to it and
                // starts a new section, with a separator, before this second copy of button 1.
                newGroup.Tools.AddTool("verticalGroupButton1").InstanceProps.IsFirstInGroup = true;

                // add another button
                newGroup.Tools.AddTool("verticalGroupButton2");
                // Another section break before the next copy of button 1.
                newGroup.Tools.AddTool("verticalGroupButton1").InstanceProps.IsFirstInGroup = true;
                // Follows in the same section as the button 1 instance above.
                newGroup.Tools.AddTool("verticalGroupButton2");
                
                // add another one to push it out a bit
                newGroup.Tools.AddTool("verticalGroupButton3");

                // add another accross
                ToolBase toolButton1 =
                    newGroup.Tools.AddTool("verticalGroupButton1");

                // Together with the button 1 instance above, forms "Group 1" below.
                ToolBase toolButton2 =
                    newGroup.Tools.AddTool("verticalGroupButton2");

                // prevent the buttons from shrinking below their normal size
                toolButton1.InstanceProps.MinimumSizeOnRibbon
                    = RibbonToolSize.Normal;

                // Normal minimum keeps this instance from shrinking below image-and-text.
                toolButton2.InstanceProps.MinimumSizeOnRibbon
                    = RibbonToolSize.Normal;

                // this is the first button group (assigned to the buttons)
                toolButton1.InstanceProps.ButtonGroup = "Group 1";
                // Buttons 1 and 2 join as "Group 1".
                toolButton2.InstanceProps.ButtonGroup = "Group 1";

                // Last instance in each group, placed alone in "Group 2".
                ToolBase myButton3 =
                    newGroup.Tools.AddTool("verticalGroupButton3");

                // Also held at normal size.
                myButton3.InstanceProps.MinimumSizeOnRibbon
                    = RibbonToolSize.Normal;

                // this is the second button group (assigned to the buttons)
                myButton3.InstanceProps.ButtonGroup = "Group 2";
            }
        }

        #endregion CreateVerticalGroupTab

        #region CreateResizableGroupTab

        /// <summary>
        /// Builds the Resizing Demo tab, whose four groups react differently as the window narrows:
        /// large tools that may shrink except Save As, a wide group of four button groups that
        /// never collapses, a non-collapsing gallery group, and a small group that can shrink
        /// freely.
        /// </summary>
        private void CreateResizableGroupTab()
        {
            // a shorter way to refer to the ribbon
            Ribbon ribbon = this.ultraToolbarsManager1.Ribbon;

            // Key "Resizing Demo" matches the explanation tab of the same key.
            RibbonTab tabResizable = new RibbonTab("Resizing Demo", Resources.ResizingDemo);
            ribbon.Tabs.Add(tabResizable);

            // create a group of large tools
            RibbonGroup groupLargeTools = tabResizable.Groups.Add("Large Tools");
            // Groups.Add(key) creates the group from a key, and the visible caption is set
            // separately from resources.
            groupLargeTools.Caption = Resources.LargeTools;

            // add the new, open and save tools
            ToolBase toolNew = groupLargeTools.Tools.AddTool("New");
            // Shared caption, so every placement of "New" shows this text.
            toolNew.SharedProps.Caption = Resources.New;

            ToolBase toolOpen = groupLargeTools.Tools.AddTool("Open");
            // Shared caption for Open.
            toolOpen.SharedProps.Caption = Resources.Open;

            ToolBase toolSave = groupLargeTools.Tools.AddTool("Save");
            // Shared caption for Save, as also set on the quick access toolbar.
            toolSave.SharedProps.Caption = Resources.Save;

            // show these tools as large buttons
            toolNew.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            // Preferred Large only; without a minimum these may still shrink when space runs out.
            toolOpen.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            // Save is the last of the three large tools that may shrink.
            toolSave.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            
            // this tool always stays large, even when the group is shrunk...
            ToolBase toolSaveAs = groupLargeTools.Tools.AddTool("SaveAs");
            // SaveAs keeps the resource caption given in CreateTools.
            toolSaveAs.InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            // Minimum Large keeps this one instance large at every width, unlike New, Open and
            // Save.
            toolSaveAs.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Large;

            // create a font group
            RibbonGroup groupFont = tabResizable.Groups.Add("Horizontal");
            // Key "Horizontal" with a resource caption; the local variable name does not reach the
            // ribbon.
            groupFont.Caption = Resources.Horizontal;
            groupFont.LayoutDirection = RibbonGroupToolLayoutDirection.Vertical;
            // Vertical direction plus ImageOnly packs the small buttons into rows of image-only
            // button groups.
            groupFont.PreferredToolSize = RibbonToolSize.ImageOnly;

            // "B" button for bold
            ToolBase toolBold = groupFont.Tools.AddTool("Bold");
            // ButtonGroup names are local to this group: "Font", "Align", "Clipboard" and "Undo"
            // make four joined units.
            toolBold.InstanceProps.ButtonGroup = "Font";

            // "I" button for italic
            ToolBase toolItalic = groupFont.Tools.AddTool("Italic");
            // Second member of "Font".
            toolItalic.InstanceProps.ButtonGroup = "Font";

            // etc.
            ToolBase toolUnderline = groupFont.Tools.AddTool("Underline");
            // Third member of "Font".
            toolUnderline.InstanceProps.ButtonGroup = "Font";

            ToolBase toolStrike = groupFont.Tools.AddTool("StrikeThrough");
            // Fourth member of "Font".
            toolStrike.InstanceProps.ButtonGroup = "Font";

            ToolBase toolDoubleUnderline = groupFont.Tools.AddTool("DoubleUnderline");
            // Last of the five "Font" buttons.
            toolDoubleUnderline.InstanceProps.ButtonGroup = "Font";
            
            ToolBase toolLeftAlign = groupFont.Tools.AddTool("LeftAlign");
            // "Align" is the second unit in this group.
            toolLeftAlign.InstanceProps.ButtonGroup = "Align";
            // The shared caption replaces the key-based caption "LeftAlign" from CreateTools.
            toolLeftAlign.SharedProps.Caption = Resources.LeftAlign;

            ToolBase toolCenterAlign = groupFont.Tools.AddTool("CenterAlign");
            // Second member of "Align".
            toolCenterAlign.InstanceProps.ButtonGroup = "Align";
            // Shared caption for CenterAlign.
            toolCenterAlign.SharedProps.Caption = Resources.CenterAlign;

            ToolBase toolRightAlign = groupFont.Tools.AddTool("RightAlign");
            // Third member of "Align".
            toolRightAlign.InstanceProps.ButtonGroup = "Align";
            // Shared caption for RightAlign.
            toolRightAlign.SharedProps.Caption = Resources.RightAlign;

            ToolBase toolJustify = groupFont.Tools.AddTool("Justify");
            // Last member of "Align".
            toolJustify.InstanceProps.ButtonGroup = "Align";
            // Shared caption for Justify.
            toolJustify.SharedProps.Caption = Resources.Justify;

            
            // clipboard stuff
            ToolBase toolCut = groupFont.Tools.AddTool("Cut");
            // "Clipboard" joins Cut, Copy and Paste into the third unit.
            toolCut.InstanceProps.ButtonGroup = "Clipboard";

            ToolBase toolCopy = groupFont.Tools.AddTool("Copy");
            // Second member of "Clipboard".
            toolCopy.InstanceProps.ButtonGroup = "Clipboard";

            ToolBase toolPaste = groupFont.Tools.AddTool("Paste");
            // Last member of "Clipboard".
            toolPaste.InstanceProps.ButtonGroup = "Clipboard";
            
            // undo stuff
            ToolBase toolUndo = groupFont.Tools.AddTool("Undo");
            // Undo and Redo form the fourth unit.
            toolUndo.InstanceProps.ButtonGroup = "Undo";

            ToolBase toolRedo = groupFont.Tools.AddTool("Redo");
            // Last member of "Undo".
            toolRedo.InstanceProps.ButtonGroup = "Undo";

            // prevent this group from collapsing in the middle of tools
            // while the tabs are being added...
            groupFont.Settings.CanCollapse = DefaultableBoolean.False;

            // create a chart group
            RibbonGroup groupChart = tabResizable.Groups.Add("Gallery");
            // Key "Gallery" with a resource caption.
            groupChart.Caption = Resources.Gallery;

            // this tool displays "large" on the Ribbon and allows us to pick a chart to use
            ToolBase toolGallery = groupChart.Tools.AddTool("Chart Types");

            // The same New and Open roots already placed in Large Tools; these are separate
            // instances with their own size settings.
            groupChart.Tools.AddTool("New").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;
            // Open's instance in the gallery group, also preferring large.
            groupChart.Tools.AddTool("Open").InstanceProps.PreferredSizeOnRibbon = RibbonToolSize.Large;

            // prevent the chart tool from shrinking below its normal size
            // if the window shrinks

            toolGallery.InstanceProps.MinimumSizeOnRibbon = RibbonToolSize.Normal;

            // prevent this group from collapsing in the middle of tools
            // while the tabs are being added...
            groupChart.Settings.CanCollapse = DefaultableBoolean.False;

            // create a group with one or two tools
            RibbonGroup groupNormal = tabResizable.Groups.Add("Normal Tools");
            // Key "Normal Tools"; its four instances are the first candidates to shrink.
            groupNormal.Caption = Resources.NormalTools;

            // these two should easily shrink before causing the other two groups to drop display
            groupNormal.Tools.AddTool("Cut");
            // Cut and Copy share the first section.
            groupNormal.Tools.AddTool("Copy");
            // IsFirstInGroup starts a second section, separated from Cut and Copy, for Undo and
            // Redo.
            groupNormal.Tools.AddTool("Undo").InstanceProps.IsFirstInGroup = true;
            // Redo follows Undo in the same section.
            groupNormal.Tools.AddTool("Redo");
        }

        #endregion CreateResizableGroupTab

        #region CreateContextualTab

        /// <summary>
        /// Adds the last ribbon tab and attaches it to a new contextual tab group, which is marked
        /// visible at once so the tab appears from startup under the group's caption.
        /// </summary>
        private void CreateContextualTab()
        {
            // Shorter name for the ribbon used below.
            Ribbon ribbon = this.ultraToolbarsManager1.Ribbon;

            // Key "Contextual Tab" matches the explanation tab of the same key.
            RibbonTab contextualTab = new RibbonTab("Contextual Tab", Resources.ContextualTab);
            ribbon.Tabs.Add(contextualTab);

            // create a new ContextualTabGroup
            ContextualTabGroup contextualGroup = new ContextualTabGroup("ContextualTabGroup1");
            // The group must be in the ribbon's ContextualTabGroups collection before a tab is
            // assigned to it.
            ribbon.ContextualTabGroups.Add(contextualGroup);

            // this represents the "ContextualTabGroup" shown on the Ribbon
            contextualGroup.Caption = Resources.ContextualTabs;

            // make the group visible
            contextualGroup.Visible = true;

            // assign it to a tab
            contextualTab.ContextualTabGroup = contextualGroup;
        }

        #endregion CreateContextualTab

        #endregion Ribbon Setup

        #region LogEvent

        /// <summary>
        /// All overloads funnel into LogEvent(string, string); this one logs the event name
        /// followed by a single space.
        /// </summary>
        private void LogEvent(string eventName)
        {
            // calls the other override after specifying an empty string for the params
            this.LogEvent(eventName, string.Empty);
        }

        /// <summary>
        /// Logs the tab's ToString text; the tab must not be null since ToString is called on it.
        /// </summary>
        private void LogEvent(string eventName, RibbonTab tab)
        {
            // The text shown is whatever the tab's ToString returns.
            this.LogEvent(eventName, tab.ToString());
        }

        /// <summary>
        /// Same pattern for ribbon groups.
        /// </summary>
        private void LogEvent(string eventName, RibbonGroup group)
        {
            // Logs the group's ToString text.
            this.LogEvent(eventName, group.ToString());
        }

        /// <summary>
        /// Same pattern for tools; e.Tool from the event args is passed straight in.
        /// </summary>
        private void LogEvent(string eventName, ToolBase tool)
        {
            // Logs the tool's ToString text.
            this.LogEvent(eventName, tool.ToString());
        }

        /// <summary>
        /// Produces "Tool: X Item:Y" from the localized Tool and Item words; string.Format writes a
        /// null argument as empty text.
        /// </summary>
        private void LogEvent(string eventName, PopupGalleryTool tool, GalleryToolItem item)
        {
            // Builds the tool-and-item text and passes it to the base overload.
            this.LogEvent(eventName,
                string.Format(Resources.Tool+": {0} "+Resources.Item+":{1}", tool, item));
        }

        /// <summary>
        /// Appends one line as event name, a space, then parameters, and scrolls to it.
        /// </summary>
        private void LogEvent(string eventName, string parameters)
        {
            // Items.Add returns the new entry's index, always the last position.
            int nIndex = this.lstEvents.Items.Add(eventName + " " + parameters);

            // make it visible
            this.lstEvents.TopIndex = nIndex;
        }

        #endregion LogEvent

        #region Event Handlers

        #region chkRibbonMinimized_CheckedChanged

        /// <summary>
        /// Runs on every check change, including ones made in code.
        /// </summary>
        private void chkRibbonMinimized_CheckedChanged(object sender, System.EventArgs e)
        {
            // Keeps the ribbon's minimized state equal to the check box.
            this.ultraToolbarsManager1.Ribbon.IsMinimized = this.chkRibbonMinimized.Checked;
        }

        #endregion chkRibbonMinimized_CheckedChanged

        #region cboQatPosition_SelectionChanged

        private void cboQatPosition_SelectionChanged(object sender, System.EventArgs e)
        {
            // The combo's items are the QuickAccessToolbarLocation values added in Form1_Load, so
            // a selected item's Value casts back to that enum; typed text or null is skipped.
            if (this.cboQatPosition.Value is QuickAccessToolbarLocation)
                this.ultraToolbarsManager1.Ribbon.QuickAccessToolbar.Location =
                    (QuickAccessToolbarLocation)this.cboQatPosition.Value;
        }

        #endregion cboQatPosition_SelectionChanged

        #region ultraToolbarsManager1_AfterRibbonTabSelected

        /// <summary>
        /// Logs the selection and then shows the explanation page whose tab key equals the ribbon
        /// tab key.
        /// </summary>
        private void ultraToolbarsManager1_AfterRibbonTabSelected(object sender, RibbonTabEventArgs e)
        {
            // The next line indexes ultraTabControl1.Tabs by the ribbon tab's key, so every ribbon
            // tab key must also exist there.
            this.LogEvent("AfterRibbonTabSelected", e.Tab);

            // only to help to display corresponding explanation
            this.ultraTabControl1.Tabs[e.Tab.Key].Selected = true;
        }

        #endregion ultraToolbarsManager1_AfterRibbonTabSelected

        #region cboColorScheme_SelectionChanged

        private void cboColorScheme_SelectionChanged(object sender, System.EventArgs e)
        {
            // The combo's items are the Office2007ColorScheme values added in Form1_Load, so the
            // cast holds for a selected item; typed text or null is skipped.
            if (this.cboColorScheme.Value is Office2007ColorScheme)
                Office2007ColorTable.ColorScheme = (Office2007ColorScheme)this.cboColorScheme.Value;
        }

        #endregion cboColorScheme_SelectionChanged

        #region ultraToolbarsManager1_AfterApplicationMenuCloseUp

        /// <summary>
        /// Closing notification for the application menu; nothing is changed, only logged.
        /// </summary>
        private void ultraToolbarsManager1_AfterApplicationMenuCloseUp(object sender, EventArgs e)
        {
            this.LogEvent("AfterApplicationMenuCloseUp");
        }

        #endregion ultraToolbarsManager1_AfterApplicationMenuCloseUp

        #region ultraToolbarsManager1_AfterApplicationMenuDropDown

        /// <summary>
        /// Logged after the application menu has opened.
        /// </summary>
        private void ultraToolbarsManager1_AfterApplicationMenuDropDown(object sender, EventArgs e)
        {
            this.LogEvent("AfterApplicationMenuDropDown");
        }

        #endregion ultraToolbarsManager1_AfterApplicationMenuDropDown

        #region ultraToolbarsManager1_AfterRibbonGroupCloseUp

        /// <summary>
        /// Logs the collapsed group that closed.
        /// </summary>
        private void ultraToolbarsManager1_AfterRibbonGroupCloseUp(object sender, RibbonGroupEventArgs e)
        {
            this.LogEvent("AfterRibbonGroupCloseUp", e.Group);
        }

        #endregion ultraToolbarsManager1_AfterRibbonGroupCloseUp

        #region ultraToolbarsManager1_AfterRibbonGroupDropDown

        /// <summary>
        /// Logs the collapsed group that opened.
        /// </summary>
        private void ultraToolbarsManager1_AfterRibbonGroupDropDown(object sender, RibbonGroupEventArgs e)
        {
            this.LogEvent("AfterRibbonGroupDropDown", e.Group);
        }

        #endregion ultraToolbarsManager1_AfterRibbonGroupDropDown

        #region ultraToolbarsManager1_AfterRibbonTabCloseUp

        /// <summary>
        /// Logs the tab whose drop-down closed while the ribbon is minimized.
        /// </summary>
        private void ultraToolbarsManager1_AfterRibbonTabCloseUp(object sender, RibbonTabEventArgs e)
        {
            this.LogEvent("AfterRibbonTabCloseUp", e.Tab);
        }

        #endregion ultraToolbarsManager1_AfterRibbonTabCloseUp

        #region ultraToolbarsManager1_AfterRibbonTabDropDown

        /// <summary>
        /// Logs the tab that dropped down while the ribbon is minimized.
        /// </summary>
        private void ultraToolbarsManager1_AfterRibbonTabDropDown(object sender, RibbonTabEventArgs e)
        {
            this.LogEvent("AfterRibbonTabDropDown", e.Tab);
        }

        #endregion ultraToolbarsManager1_AfterRibbonTabDropDown

        #region ultraToolbarsManager1_BeforeApplicationMenuDropDown

        /// <summary>
        /// Cancel in the args is left unchanged, so the menu always opens after logging.
        /// </summary>
        private void ultraToolbarsManager1_BeforeApplicationMenuDropDown(object sender, System.ComponentModel.CancelEventArgs e)
        {
            this.LogEvent("BeforeApplicationMenuDropDown");
        }

        #endregion ultraToolbarsManager1_BeforeApplicationMenuDropDown

        #region ultraToolbarsManager1_BeforeRibbonGroupDropDown

        /// <summary>
        /// Before-event that only logs; Cancel is left unchanged, so the group drop-down proceeds.
        /// </summary>
        private void ultraToolbarsManager1_BeforeRibbonGroupDropDown(object sender, BeforeRibbonGroupDropDownEventArgs e)
        {
            this.LogEvent("BeforeRibbonGroupDropDown", e.Group);
        }

        #endregion ultraToolbarsManager1_BeforeRibbonGroupDropDown

        #region ultraToolbarsManager1_BeforeRibbonTabDropDown

        /// <summary>
        /// Also only logs; Cancel is left unchanged, so the tab drop-down proceeds.
        /// </summary>
        private void ultraToolbarsManager1_BeforeRibbonTabDropDown(object sender, BeforeRibbonTabDropDownEventArgs e)
        {
            this.LogEvent("BeforeRibbonTabDropDown", e.Tab);
        }

        #endregion ultraToolbarsManager1_BeforeRibbonTabDropDown

        #region ultraToolbarsManager1_BeforeRibbonTabSelected

        /// <summary>
        /// Logs before the selection; the tab control only follows in the After handler.
        /// </summary>
        private void ultraToolbarsManager1_BeforeRibbonTabSelected(object sender, BeforeRibbonTabSelectedEventArgs e)
        {
            this.LogEvent("BeforeRibbonTabSelected", e.Tab);
        }

        #endregion ultraToolbarsManager1_BeforeRibbonTabSelected

        #region ultraToolbarsManager1_BeforeToolbarListDropdown

        /// <summary>
        /// Logs the name alone; nothing from the args is recorded.
        /// </summary>
        private void ultraToolbarsManager1_BeforeToolbarListDropdown(object sender, BeforeToolbarListDropdownEventArgs e)
        {
            this.LogEvent("BeforeToolbarListDropdown");
        }

        #endregion ultraToolbarsManager1_BeforeToolbarListDropdown

        #region ultraToolbarsManager1_GalleryToolActiveItemChange

        /// <summary>
        /// Fires as the active gallery item changes, for example while hovering, so it may log many
        /// lines in a row.
        /// </summary>
        private void ultraToolbarsManager1_GalleryToolActiveItemChange(object sender, GalleryToolItemEventArgs e)
        {
            this.LogEvent("GalleryToolActiveItemChange", e.GalleryTool, e.Item);
        }

        #endregion ultraToolbarsManager1_GalleryToolActiveItemChange

        #region ultraToolbarsManager1_GalleryToolFilterChange

        /// <summary>
        /// Formats "Tool: X Filter:Y" with localized labels and logs it as one line.
        /// </summary>
        private void ultraToolbarsManager1_GalleryToolFilterChange(object sender, GalleryToolFilterChangeEventArgs e)
        {
            // The filter argument is whatever filter the args report as newly chosen.
            this.LogEvent("GalleryToolFilterChange", string.Format( Resources.Tool+": {0} "+Resources.Filter+":{1}", e.GalleryTool, e.Filter));
        }

        #endregion ultraToolbarsManager1_GalleryToolFilterChange

        #region ultraToolbarsManager1_GalleryToolItemClick

        /// <summary>
        /// A click on a gallery item; it is logged with the tool and item text.
        /// </summary>
        private void ultraToolbarsManager1_GalleryToolItemClick(object sender, GalleryToolItemEventArgs e)
        {
            this.LogEvent("GalleryToolItemClick", e.GalleryTool, e.Item);
        }

        #endregion ultraToolbarsManager1_GalleryToolItemClick

        #region ultraToolbarsManager1_QuickAccessToolbarModified

        /// <summary>
        /// The change type enum name records what kind of change was made to the quick access
        /// toolbar.
        /// </summary>
        private void ultraToolbarsManager1_QuickAccessToolbarModified(object sender, QuickAccessToolbarModifiedEventArgs e)
        {
            // ToString on the enum gives its member name.
            this.LogEvent("QuickAccessToolbarModified", e.QuickAccessToolbarChangeType.ToString());
        }

        #endregion ultraToolbarsManager1_QuickAccessToolbarModified

        #region ultraToolbarsManager1_ToolClick

        /// <summary>
        /// Every tool click reaches here, including Exit and the menu buttons, and each one is only
        /// logged.
        /// </summary>
        private void ultraToolbarsManager1_ToolClick(object sender, ToolClickEventArgs e)
        {
            // The logged text is the clicked tool's ToString result.
            this.LogEvent("ToolClick", e.Tool);
        }

        #endregion ultraToolbarsManager1_ToolClick

        #region ultraToolbarsManager1_ToolValueChanged

        /// <summary>
        /// Raised by value-bearing tools such as the font name and size combos.
        /// </summary>
        private void ultraToolbarsManager1_ToolValueChanged(object sender, ToolEventArgs e)
        {
            // Logs the tool whose value changed.
            this.LogEvent("ToolValueChanged", e.Tool);
        }

        #endregion ultraToolbarsManager1_ToolValueChanged

        #region ultraToolbarsManager1_BeforeToolDropdown

        /// <summary>
        /// Before-event for any tool drop-down; it only logs.
        /// </summary>
        private void ultraToolbarsManager1_BeforeToolDropdown(object sender, BeforeToolDropdownEventArgs e)
        {
            // Logs the tool about to drop down.
            this.LogEvent("BeforeToolDropdown", e.Tool);
        }

        #endregion ultraToolbarsManager1_BeforeToolDropdown

        #region ultraToolbarsManager1_AfterToolDropdown

        /// <summary>
        /// Logs after a tool's drop-down has opened.
        /// </summary>
        private void ultraToolbarsManager1_AfterToolDropdown(object sender, ToolDropdownEventArgs e)
        {
            // Logs the tool whose drop-down opened.
            this.LogEvent("AfterToolDropdown", e.Tool);
        }

        #endregion ultraToolbarsManager1_AfterToolDropdown

        #region ultraToolbarsManager1_AfterToolCloseup

        /// <summary>
        /// Logs after a tool's drop-down has closed, the counterpart of AfterToolDropdown.
        /// </summary>
        private void ultraToolbarsManager1_AfterToolCloseup(object sender, ToolDropdownEventArgs e)
        {
            // Logs the tool whose drop-down closed.
            this.LogEvent("AfterToolCloseup", e.Tool);
        }

        #endregion ultraToolbarsManager1_AfterToolCloseup

        #endregion Event Handlers

        #endregion Methods
    }

	#endregion MainDialog Class
}
