/*
 * A Windows Forms demo window with two outer tabs: one page shows an explorer bar with a draw
 * filter, the other an explorer bar with a creation filter, and each filter is switched on or off
 * by a check box. On load, both filters are attached according to their check boxes, and a red
 * arrow cue is popped up next to the visible page's check box; changing tabs re-aims the arrow.
 * Arrow display is split in two steps. ShowArrow or ShowArrowForTab first fill the shared fields
 * ptArrow, orientation, arrowColor and ctrlContainingItemToPointAt. OnShowArrow then runs later
 * through BeginInvoke and reads whatever those fields hold at that moment.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using Infragistics.Samples.Utilities;
using Infragistics.Win.AppStyling;

namespace DrawFiltersAndCreationFilters_CSharp
{
	public class frmFilters : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Panel pnlMain;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlMain;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl1;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl2;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage2;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl3;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage3;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl ultraTabPageControl4;
		private System.Windows.Forms.Label lblBasicCreationFilter;
		private System.Windows.Forms.Panel pnlBasicCreationFilterControl;
		private System.Windows.Forms.Panel pnlBasicCreationFilterSettings;
		private System.Windows.Forms.Label lblBasicDrawFilters;
		private System.Windows.Forms.Panel pnlBasicDrawFilterControl;
		private System.Windows.Forms.Panel pnlBasicDrawFilterSettings;
		private System.Windows.Forms.CheckBox chkBasicDrawFilterUseFilter;
		private System.Windows.Forms.CheckBox chkBasicCreationFilterUseFilter;
        private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar expBarBasicCreationFilter;
		private Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar expBarBasicDrawFilter;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlDrawFilters;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlCreationFilters;
		internal System.Windows.Forms.Label Label1;
		internal System.Windows.Forms.Label lblBasicDrawFilterTitle;

		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Stays false during the first Init calls from Load, so the one-time group collapse runs
		/// and the creation filter's element refresh is skipped until the form is up.
		/// </summary>
		private bool formIsLoaded = false;

		#region visual cue members

		/// <summary>
		/// Arrow tip in client coordinates of ctrlContainingItemToPointAt; Point.Empty means there
		/// is no arrow to show.
		/// </summary>
		private Point ptArrow;
		private VisualCueForm visualCue;
		private Control ctrlContainingItemToPointAt;
		private ArrowOrientation orientation;
		/// <summary>
		/// Set back to red by ShowArrowForTab; only the creation-filter check box handler passes
		/// another colour.
		/// </summary>
		private Color arrowColor = Color.Red;

		#endregion // visual cue members

		public frmFilters()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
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
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmFilters));
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup1 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem1 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem2 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem3 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem4 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem5 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem6 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup2 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem7 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem8 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem9 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem10 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem11 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup3 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem12 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem13 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem14 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem15 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem16 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem17 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup4 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem18 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem19 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem20 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem21 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem22 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem23 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup5 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem24 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem25 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem26 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem27 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem28 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup ultraExplorerBarGroup6 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem29 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem30 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem31 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem32 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem33 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem ultraExplorerBarItem34 = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem();
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab(true);
			Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
			this.ultraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.pnlBasicDrawFilterSettings = new System.Windows.Forms.Panel();
			this.chkBasicDrawFilterUseFilter = new System.Windows.Forms.CheckBox();
			this.pnlBasicDrawFilterControl = new System.Windows.Forms.Panel();
			this.lblBasicDrawFilterTitle = new System.Windows.Forms.Label();
			this.expBarBasicDrawFilter = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar();
			this.lblBasicDrawFilters = new System.Windows.Forms.Label();
			this.ultraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.pnlBasicCreationFilterSettings = new System.Windows.Forms.Panel();
			this.chkBasicCreationFilterUseFilter = new System.Windows.Forms.CheckBox();
			this.pnlBasicCreationFilterControl = new System.Windows.Forms.Panel();
			this.Label1 = new System.Windows.Forms.Label();
			this.expBarBasicCreationFilter = new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar();
			this.lblBasicCreationFilter = new System.Windows.Forms.Label();
			this.ultraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.tabControlDrawFilters = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
			this.ultraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
			this.ultraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
			this.tabControlCreationFilters = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
			this.ultraTabSharedControlsPage3 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
			this.pnlMain = new System.Windows.Forms.Panel();
			this.tabControlMain = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
			this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
			this.ultraTabPageControl3.SuspendLayout();
			this.pnlBasicDrawFilterSettings.SuspendLayout();
			this.pnlBasicDrawFilterControl.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.expBarBasicDrawFilter)).BeginInit();
			this.ultraTabPageControl4.SuspendLayout();
			this.pnlBasicCreationFilterSettings.SuspendLayout();
			this.pnlBasicCreationFilterControl.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.expBarBasicCreationFilter)).BeginInit();
			this.ultraTabPageControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.tabControlDrawFilters)).BeginInit();
			this.tabControlDrawFilters.SuspendLayout();
			this.ultraTabPageControl2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.tabControlCreationFilters)).BeginInit();
			this.tabControlCreationFilters.SuspendLayout();
			this.pnlMain.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.tabControlMain)).BeginInit();
			this.tabControlMain.SuspendLayout();
			this.SuspendLayout();
			// 
			// ultraTabPageControl3
			// 
			this.ultraTabPageControl3.Controls.Add(this.pnlBasicDrawFilterSettings);
			this.ultraTabPageControl3.Controls.Add(this.pnlBasicDrawFilterControl);
			this.ultraTabPageControl3.Controls.Add(this.lblBasicDrawFilters);
			resources.ApplyResources(this.ultraTabPageControl3, "ultraTabPageControl3");
			this.ultraTabPageControl3.Name = "ultraTabPageControl3";
			// 
			// pnlBasicDrawFilterSettings
			// 
			this.pnlBasicDrawFilterSettings.BackColor = Color.Transparent;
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
			this.pnlBasicDrawFilterControl.BackColor = System.Drawing.SystemColors.ControlDark;
			this.pnlBasicDrawFilterControl.Controls.Add(this.lblBasicDrawFilterTitle);
			this.pnlBasicDrawFilterControl.Controls.Add(this.expBarBasicDrawFilter);
			resources.ApplyResources(this.pnlBasicDrawFilterControl, "pnlBasicDrawFilterControl");
			this.pnlBasicDrawFilterControl.Name = "pnlBasicDrawFilterControl";
			// 
			// lblBasicDrawFilterTitle
			// 
			resources.ApplyResources(this.lblBasicDrawFilterTitle, "lblBasicDrawFilterTitle");
			this.lblBasicDrawFilterTitle.Name = "lblBasicDrawFilterTitle";
			// 
			// expBarBasicDrawFilter
			// 
			this.expBarBasicDrawFilter.AcceptsFocus = Infragistics.Win.DefaultableBoolean.True;
			resources.ApplyResources(this.expBarBasicDrawFilter, "expBarBasicDrawFilter");
			ultraExplorerBarItem1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hyperlink;
			resources.ApplyResources(ultraExplorerBarItem1, "ultraExplorerBarItem1");
			ultraExplorerBarItem1.ForceApplyResources = "";
			ultraExplorerBarItem2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hyperlink;
			resources.ApplyResources(ultraExplorerBarItem2, "ultraExplorerBarItem2");
			ultraExplorerBarItem2.ForceApplyResources = "";
			ultraExplorerBarItem3.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hyperlink;
			resources.ApplyResources(ultraExplorerBarItem3, "ultraExplorerBarItem3");
			ultraExplorerBarItem3.ForceApplyResources = "";
			ultraExplorerBarItem4.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hyperlink;
			resources.ApplyResources(ultraExplorerBarItem4, "ultraExplorerBarItem4");
			ultraExplorerBarItem4.ForceApplyResources = "";
			ultraExplorerBarItem5.Checked = true;
			ultraExplorerBarItem5.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hyperlink;
			resources.ApplyResources(ultraExplorerBarItem5, "ultraExplorerBarItem5");
			ultraExplorerBarItem5.ForceApplyResources = "";
			ultraExplorerBarItem6.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hyperlink;
			resources.ApplyResources(ultraExplorerBarItem6, "ultraExplorerBarItem6");
			ultraExplorerBarItem6.ForceApplyResources = "";
			ultraExplorerBarGroup1.Items.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem[] {
            ultraExplorerBarItem1,
            ultraExplorerBarItem2,
            ultraExplorerBarItem3,
            ultraExplorerBarItem4,
            ultraExplorerBarItem5,
            ultraExplorerBarItem6});
			appearance1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
			ultraExplorerBarGroup1.ItemSettings.AppearancesSmall.ActiveAppearance = appearance1;
			resources.ApplyResources(ultraExplorerBarGroup1, "ultraExplorerBarGroup1");
			ultraExplorerBarGroup1.ForceApplyResources = "";
			ultraExplorerBarGroup2.Expanded = false;
			resources.ApplyResources(ultraExplorerBarItem7, "ultraExplorerBarItem7");
			ultraExplorerBarItem7.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem8, "ultraExplorerBarItem8");
			ultraExplorerBarItem8.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem9, "ultraExplorerBarItem9");
			ultraExplorerBarItem9.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem10, "ultraExplorerBarItem10");
			ultraExplorerBarItem10.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem11, "ultraExplorerBarItem11");
			ultraExplorerBarItem11.ForceApplyResources = "";
			ultraExplorerBarGroup2.Items.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem[] {
            ultraExplorerBarItem7,
            ultraExplorerBarItem8,
            ultraExplorerBarItem9,
            ultraExplorerBarItem10,
            ultraExplorerBarItem11});
			resources.ApplyResources(ultraExplorerBarGroup2, "ultraExplorerBarGroup2");
			ultraExplorerBarGroup2.ForceApplyResources = "";
			ultraExplorerBarGroup3.Expanded = false;
			resources.ApplyResources(ultraExplorerBarItem12, "ultraExplorerBarItem12");
			ultraExplorerBarItem12.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem13, "ultraExplorerBarItem13");
			ultraExplorerBarItem13.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem14, "ultraExplorerBarItem14");
			ultraExplorerBarItem14.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem15, "ultraExplorerBarItem15");
			ultraExplorerBarItem15.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem16, "ultraExplorerBarItem16");
			ultraExplorerBarItem16.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem17, "ultraExplorerBarItem17");
			ultraExplorerBarItem17.ForceApplyResources = "";
			ultraExplorerBarGroup3.Items.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem[] {
            ultraExplorerBarItem12,
            ultraExplorerBarItem13,
            ultraExplorerBarItem14,
            ultraExplorerBarItem15,
            ultraExplorerBarItem16,
            ultraExplorerBarItem17});
			resources.ApplyResources(ultraExplorerBarGroup3, "ultraExplorerBarGroup3");
			ultraExplorerBarGroup3.ForceApplyResources = "";
			this.expBarBasicDrawFilter.Groups.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup[] {
            ultraExplorerBarGroup1,
            ultraExplorerBarGroup2,
            ultraExplorerBarGroup3});
			this.expBarBasicDrawFilter.Name = "expBarBasicDrawFilter";
			this.expBarBasicDrawFilter.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Toolbox;
			// 
			// lblBasicDrawFilters
			// 
			this.lblBasicDrawFilters.BackColor = Color.Transparent;
			resources.ApplyResources(this.lblBasicDrawFilters, "lblBasicDrawFilters");
			this.lblBasicDrawFilters.Name = "lblBasicDrawFilters";
			// 
			// ultraTabPageControl4
			// 
			this.ultraTabPageControl4.Controls.Add(this.pnlBasicCreationFilterSettings);
			this.ultraTabPageControl4.Controls.Add(this.pnlBasicCreationFilterControl);
			this.ultraTabPageControl4.Controls.Add(this.lblBasicCreationFilter);
			resources.ApplyResources(this.ultraTabPageControl4, "ultraTabPageControl4");
			this.ultraTabPageControl4.Name = "ultraTabPageControl4";
			// 
			// pnlBasicCreationFilterSettings
			// 
			this.pnlBasicCreationFilterSettings.BackColor = Color.Transparent;
			this.pnlBasicCreationFilterSettings.Controls.Add(this.chkBasicCreationFilterUseFilter);
			resources.ApplyResources(this.pnlBasicCreationFilterSettings, "pnlBasicCreationFilterSettings");
			this.pnlBasicCreationFilterSettings.Name = "pnlBasicCreationFilterSettings";
			// 
			// chkBasicCreationFilterUseFilter
			// 
			this.chkBasicCreationFilterUseFilter.Checked = true;
			this.chkBasicCreationFilterUseFilter.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.chkBasicCreationFilterUseFilter, "chkBasicCreationFilterUseFilter");
			this.chkBasicCreationFilterUseFilter.Name = "chkBasicCreationFilterUseFilter";
			this.chkBasicCreationFilterUseFilter.CheckedChanged += new System.EventHandler(this.chkBasicCreationFilterUseFilter_CheckedChanged);
			// 
			// pnlBasicCreationFilterControl
			// 
			this.pnlBasicCreationFilterControl.BackColor = System.Drawing.SystemColors.ControlDark;
			this.pnlBasicCreationFilterControl.Controls.Add(this.Label1);
			this.pnlBasicCreationFilterControl.Controls.Add(this.expBarBasicCreationFilter);
			resources.ApplyResources(this.pnlBasicCreationFilterControl, "pnlBasicCreationFilterControl");
			this.pnlBasicCreationFilterControl.Name = "pnlBasicCreationFilterControl";
			// 
			// Label1
			// 
			resources.ApplyResources(this.Label1, "Label1");
			this.Label1.Name = "Label1";
			// 
			// expBarBasicCreationFilter
			// 
			resources.ApplyResources(this.expBarBasicCreationFilter, "expBarBasicCreationFilter");
			resources.ApplyResources(ultraExplorerBarItem18, "ultraExplorerBarItem18");
			ultraExplorerBarItem18.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem19, "ultraExplorerBarItem19");
			ultraExplorerBarItem19.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem20, "ultraExplorerBarItem20");
			ultraExplorerBarItem20.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem21, "ultraExplorerBarItem21");
			ultraExplorerBarItem21.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem22, "ultraExplorerBarItem22");
			ultraExplorerBarItem22.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem23, "ultraExplorerBarItem23");
			ultraExplorerBarItem23.ForceApplyResources = "";
			ultraExplorerBarGroup4.Items.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem[] {
            ultraExplorerBarItem18,
            ultraExplorerBarItem19,
            ultraExplorerBarItem20,
            ultraExplorerBarItem21,
            ultraExplorerBarItem22,
            ultraExplorerBarItem23});
			resources.ApplyResources(ultraExplorerBarGroup4, "ultraExplorerBarGroup4");
			ultraExplorerBarGroup4.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem24, "ultraExplorerBarItem24");
			ultraExplorerBarItem24.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem25, "ultraExplorerBarItem25");
			ultraExplorerBarItem25.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem26, "ultraExplorerBarItem26");
			ultraExplorerBarItem26.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem27, "ultraExplorerBarItem27");
			ultraExplorerBarItem27.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem28, "ultraExplorerBarItem28");
			ultraExplorerBarItem28.ForceApplyResources = "";
			ultraExplorerBarGroup5.Items.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem[] {
            ultraExplorerBarItem24,
            ultraExplorerBarItem25,
            ultraExplorerBarItem26,
            ultraExplorerBarItem27,
            ultraExplorerBarItem28});
			resources.ApplyResources(ultraExplorerBarGroup5, "ultraExplorerBarGroup5");
			ultraExplorerBarGroup5.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem29, "ultraExplorerBarItem29");
			ultraExplorerBarItem29.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem30, "ultraExplorerBarItem30");
			ultraExplorerBarItem30.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem31, "ultraExplorerBarItem31");
			ultraExplorerBarItem31.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem32, "ultraExplorerBarItem32");
			ultraExplorerBarItem32.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem33, "ultraExplorerBarItem33");
			ultraExplorerBarItem33.ForceApplyResources = "";
			resources.ApplyResources(ultraExplorerBarItem34, "ultraExplorerBarItem34");
			ultraExplorerBarItem34.ForceApplyResources = "";
			ultraExplorerBarGroup6.Items.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem[] {
            ultraExplorerBarItem29,
            ultraExplorerBarItem30,
            ultraExplorerBarItem31,
            ultraExplorerBarItem32,
            ultraExplorerBarItem33,
            ultraExplorerBarItem34});
			resources.ApplyResources(ultraExplorerBarGroup6, "ultraExplorerBarGroup6");
			ultraExplorerBarGroup6.ForceApplyResources = "";
			this.expBarBasicCreationFilter.Groups.AddRange(new Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup[] {
            ultraExplorerBarGroup4,
            ultraExplorerBarGroup5,
            ultraExplorerBarGroup6});
			this.expBarBasicCreationFilter.Name = "expBarBasicCreationFilter";
			this.expBarBasicCreationFilter.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane;
			// 
			// lblBasicCreationFilter
			// 
			this.lblBasicCreationFilter.BackColor = Color.Transparent;
			resources.ApplyResources(this.lblBasicCreationFilter, "lblBasicCreationFilter");
			this.lblBasicCreationFilter.Name = "lblBasicCreationFilter";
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
			resources.ApplyResources(this.tabControlDrawFilters, "tabControlDrawFilters");
			this.tabControlDrawFilters.Name = "tabControlDrawFilters";
			this.tabControlDrawFilters.SharedControlsPage = this.ultraTabSharedControlsPage2;
			this.tabControlDrawFilters.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False;
			this.tabControlDrawFilters.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
			ultraTab1.Key = "basicDrawFilter";
			ultraTab1.TabPage = this.ultraTabPageControl3;
			resources.ApplyResources(ultraTab1, "ultraTab1");
			ultraTab1.ForceApplyResources = "";
			this.tabControlDrawFilters.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1});
			this.tabControlDrawFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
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
			ultraTab2.Key = "basicCreationFilter";
			ultraTab2.TabPage = this.ultraTabPageControl4;
			resources.ApplyResources(ultraTab2, "ultraTab2");
			ultraTab2.ForceApplyResources = "";
			this.tabControlCreationFilters.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab2});
			this.tabControlCreationFilters.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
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
			ultraTab3.Key = "drawfilters";
			ultraTab3.TabPage = this.ultraTabPageControl1;
			resources.ApplyResources(ultraTab3, "ultraTab3");
			ultraTab3.ForceApplyResources = "";
			ultraTab4.Key = "creationfilters";
			ultraTab4.TabPage = this.ultraTabPageControl2;
			resources.ApplyResources(ultraTab4, "ultraTab4");
			ultraTab4.ForceApplyResources = "";
			this.tabControlMain.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4});
			this.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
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
			this.ultraTabPageControl3.ResumeLayout(false);
			this.pnlBasicDrawFilterSettings.ResumeLayout(false);
			this.pnlBasicDrawFilterControl.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.expBarBasicDrawFilter)).EndInit();
			this.ultraTabPageControl4.ResumeLayout(false);
			this.pnlBasicCreationFilterSettings.ResumeLayout(false);
			this.pnlBasicCreationFilterControl.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.expBarBasicCreationFilter)).EndInit();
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

		/// <summary>
		/// The style library is loaded into StyleManager before the form is created and run.
		/// </summary>
		[STAThread]
		static void Main()
		{
            Infragistics.StyleLibrary.GetStyleLibrary styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
            StyleManager.Load(styleLibrary.GetIsl());

            Application.Run(new frmFilters());
		}

		/// <summary>
		/// Switching the outer tab re-aims the arrow at the sample tab selected inside the newly
		/// shown page; any key other than "drawfilters" is treated as the creation-filter page.
		/// </summary>
		private void tabControlMain_ActiveTabChanged(object sender, Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs e)
		{
			if (e.Tab.Key == "drawfilters")
				ShowArrowForTab(this.tabControlDrawFilters.SelectedTab);
			else
				ShowArrowForTab(this.tabControlCreationFilters.SelectedTab);
		}

		/// <summary>
		/// Shared by both inner tab controls, whose tabs carry the keys handled in ShowArrowForTab.
		/// </summary>
		private void OnActiveSampleTabChanged(object sender, Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs e)
		{
			ShowArrowForTab(e.Tab);
		}

		#region visual cue methods

		/// <summary>
		/// Returns without changing any state if the tip is empty, the control is null or the
		/// colour is empty, so a tip at exactly (0,0) is ignored. Otherwise it stores the values
		/// and posts OnShowArrow on the target control's message queue.
		/// </summary>
		private void ShowArrow(Point arrowTip, Control ctrlContainingItem, ArrowOrientation orientation, Color arrowColor)
		{
			if (arrowTip.IsEmpty)
				return;

			if (ctrlContainingItem == null)
				return;

			if (arrowColor.IsEmpty)
				return;

			// save the point at which we'll show the visual cue.
			this.ptArrow = arrowTip;

			// save the orientation of the arrow
			this.orientation = orientation;

			// save the arrow color
			this.arrowColor = arrowColor;

			// save the control against which we're pointing
			this.ctrlContainingItemToPointAt = ctrlContainingItem;

			// call the OnShowArrow method on the idle loop, so the screen is updated before we pop-up
			// the arrow
			ctrlContainingItemToPointAt.BeginInvoke(
				new System.EventHandler(this.OnShowArrow));
		}

		private void ShowArrowForTab(UltraTab tab)
		{
			if (tab == null)
				return;

			// reset arrow-relative info
			this.ptArrow = Point.Empty;
			
			switch (tab.Key)
			{
				// The check box Location is relative to its settings panel, so that panel becomes
				// the control whose coordinates the tip is converted from.
				case "basicDrawFilter":
					SetArrowTipPointOnCheckBox(this.chkBasicDrawFilterUseFilter);
					this.ctrlContainingItemToPointAt = this.pnlBasicDrawFilterSettings;
					break;
				case "basicCreationFilter":
					SetArrowTipPointOnCheckBox(this.chkBasicCreationFilterUseFilter);
					this.ctrlContainingItemToPointAt = this.pnlBasicCreationFilterSettings;
					break;
				default:
					return;
			}

			this.arrowColor = Color.Red;
			this.orientation = ArrowOrientation.Left;

			// Posted rather than called directly, so the newly selected tab can lay out before the
			// cue appears.
			tab.TabControl.BeginInvoke(new System.EventHandler(this.OnShowArrow));
		}

		/// <summary>
		/// Tip sits at the right edge, vertically centred: a box at (8,10) sized 120x17 gives
		/// (128,18), since 17/2 truncates to 8.
		/// </summary>
		private void SetArrowTipPointOnCheckBox(CheckBox chk)
		{
			this.ptArrow = chk.Location;
			this.ptArrow.Offset(chk.Width, chk.Height / 2);
		}

		/// <summary>
		/// Checks the fields again because they may have changed between posting and running.
		/// </summary>
		private void OnShowArrow(object sender, System.EventArgs e)
		{
			if (this.ptArrow.IsEmpty || this.arrowColor.IsEmpty || this.ctrlContainingItemToPointAt == null)
				return;

			// convert the coordinates of the point to screen coordinates
			Point ptScreen = ctrlContainingItemToPointAt.PointToScreen(ptArrow);

			// pop up the visual cue
			this.visualCue = new VisualCueForm(this.orientation, ptScreen, this.arrowColor, 1500);

			this.visualCue.Show();
		}      
		#endregion // visual cue methods

		#region OptionsClick methods

		private void InitLabels()
		{
			this.lblBasicDrawFilters.Text = Strings.DrawFilterLabel;
			this.lblBasicCreationFilter.Text = Strings.CreationFilterLabel;
		}

		#endregion // OptionsClick methods

		/// <summary>
		/// Filters are attached before the flag is set, so the first InitBasicDrawFilterExplorerBar
		/// call still does its group collapse.
		/// </summary>
		private void frmFilters_Load(object sender, System.EventArgs e)
		{
			InitBasicDrawFilterExplorerBar();
			InitCreationFilterExplorerBar();

			InitLabels();

			// set the formIsLoaded flag so we know the InitY() methods are
			// being called again only after the user changes a setting
			this.formIsLoaded = true;

			// Tabs[0] is the only draw-filter sample tab, keyed "basicDrawFilter".
			this.ShowArrowForTab(this.tabControlDrawFilters.Tabs[0]);
		}

		/// <summary>
		/// Each call while checked assigns a fresh NoFocusRectDrawFilter; unchecking assigns null,
		/// which leaves the bar without a draw filter.
		/// </summary>
		private void InitBasicDrawFilterExplorerBar()
		{
			// set the draw filter based on whether the user has requested
			// that we use a draw filter
			if (this.chkBasicDrawFilterUseFilter.Checked)
                this.expBarBasicDrawFilter.DrawFilter = new Infragistics.Samples.DrawFilters.NoFocusRectDrawFilter();
			else
				this.expBarBasicDrawFilter.DrawFilter = null;

			// collapse the second and third groups so the first one is already expanded.
			if (!this.formIsLoaded && this.expBarBasicDrawFilter.Groups.Count >= 3)
			{
				this.expBarBasicDrawFilter.Groups[1].Expanded = false;
				this.expBarBasicDrawFilter.Groups[2].Expanded = false;
			}
		}

		private void chkBasicDrawFilterUseFilter_CheckedChanged(object sender, System.EventArgs e)
		{
			InitBasicDrawFilterExplorerBar();
		}

		/// <summary>
		/// Mirrors the draw-filter setup: a fresh creation filter when checked, null when
		/// unchecked.
		/// </summary>
		private void InitCreationFilterExplorerBar()
		{
			// set the creation filter based on whether the user has requested
			// that we use a creation filter
			if (this.chkBasicCreationFilterUseFilter.Checked)
                this.expBarBasicCreationFilter.CreationFilter = new Infragistics.Samples.CreationFilters.RemoveQuickCustomizeButtonCreationFilter();
			else
				this.expBarBasicCreationFilter.CreationFilter = null;
		}

		private void chkBasicCreationFilterUseFilter_CheckedChanged(object sender, System.EventArgs e)
		{
			InitCreationFilterExplorerBar();

			// Dirtying the child elements makes the bar rebuild its UI elements, so the change of
			// creation filter shows at once.
			if (this.formIsLoaded)
                this.expBarBasicCreationFilter.UIElement.DirtyChildElements(true);

			// The bar's Right and Bottom are in pnlBasicCreationFilterControl coordinates. For
			// Right 300 and Bottom 400 the tip is (290,403), just below the bar's bottom-right
			// corner.
			Point arrowTip = new Point(this.expBarBasicCreationFilter.Right - 10, this.expBarBasicCreationFilter.Bottom + 3);
			this.ShowArrow(arrowTip, this.pnlBasicCreationFilterControl, ArrowOrientation.Up, Color.Yellow);
		}
	}
}
