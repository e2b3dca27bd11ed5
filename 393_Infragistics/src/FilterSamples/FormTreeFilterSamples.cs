/*
 * A Windows Forms sample window that demonstrates draw filters and creation filters on UltraTree
 * controls. The filter pages sit inside two nested tab controls, one for draw filters and one for
 * creation filters, both held by a main tab control. Each checkbox tagged "assignFilter" attaches
 * or removes a filter on the tree of its own page. When the selected tab changes at any level, the
 * previous innermost page has its filters cleared and its checkboxes unchecked. The newly selected
 * innermost page then gets its label text, an expanded tree and, if enabled, arrow cues. Tab
 * handling is held back until the Load handler runs, and that handler also fills the draw-basic
 * tree and starts a one-shot timer for the first cue.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Data;
using System.Threading;

using Infragistics.Win.UltraWinTree;
using Infragistics.Win;

namespace FilterSamples
{
	public class FormTreeFilterSamples : Form
	{
		private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlMain;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage tabSharedControlsMain;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageDraw;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlDraw;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage tabSharedControlsDraw;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageDrawBasic;
		private CheckBox checkBoxShowVisualCuesDraw;
		private Label lblDraw;
		/// <summary>
		/// These keys must equal the Key values given to the tabs in InitializeComponent, or
		/// ResolveTabKey, ResolveTab and the switches in InitSample and InitLabel will not match
		/// them. The "Filters" keys name the main tabs, and the others name the nested tabs.
		/// </summary>
		private const string drawFiltersKey = "drawFilters";
		private const string drawBasicKey = "drawBasic";
		private const string drawRemoveFocusRectKey = "drawRemoveFocusRect";
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageCreation;
		private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlCreation;
		private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage tabSharedControlsCreation;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageCreationBasic;
		private UltraTree treeDrawBasic;
		private UltraTree treeCreationBasic;
		private CheckBox checkBoxNoVerticalScrollbarCreationFilter;
		private CheckBox checkBoxShowVisualCuesCreation;
		private Label lblCreation;
		/// <summary>
		/// Keys for the main creation tab and its nested tabs, matched the same way as the draw
		/// keys above.
		/// </summary>
		private const string creationFiltersKey = "creationFilters";
		private const string creationBasicKey = "creationBasic";
		private const string creationSmallIndentKey = "creationSmallIndent";
		private UltraTree treeCreationSmallIndent;
		private CheckBox checkBoxSmallIndentCreationFilter;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPagecreationSmallIndent;
		private UltraTree treeRemoveFocusRect;
		private CheckBox checkBoxCustomColorNodeTextDrawFilter;
		private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPagedrawRemoveFocusRect;
		private CheckBox checkBoxRemoveFocusRect;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;
		/// <summary>
		/// Stays false until the Load handler runs, so tab changes before that point skip the reset
		/// and initialisation steps.
		/// </summary>
		private bool formLoaded = false;
		/// <summary>
		/// Created by InitInitialSample and disposed by its own first tick.
		/// </summary>
		private System.Windows.Forms.Timer timer;
		/// <summary>
		/// Shared by both "show visual cues" checkboxes. It starts true, which matches their
		/// designer-checked state.
		/// </summary>
		private bool showVisualCues = true;

		public FormTreeFilterSamples()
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
			if( disposing && components != null )
				components.Dispose();
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormTreeFilterSamples));
            Infragistics.Win.UltraWinTree.Override treeOverride = new Infragistics.Win.UltraWinTree.Override();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode1 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode2 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode3 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode4 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode5 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode6 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode7 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode8 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode9 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode10 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode11 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode12 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.Override override1 = new Infragistics.Win.UltraWinTree.Override();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode13 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode14 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode15 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode16 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode17 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode18 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode19 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode20 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode21 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode22 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode23 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode24 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode25 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode26 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode27 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode28 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode29 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode30 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode31 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode32 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode33 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode34 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode35 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode36 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode37 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode38 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode39 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode40 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode41 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode42 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode43 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode44 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode45 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode46 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode47 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode48 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode49 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode50 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode51 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode52 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode53 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode54 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode55 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode56 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode57 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode58 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode59 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode60 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode61 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode62 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode63 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.Override treeOverride2 = new Infragistics.Win.UltraWinTree.Override();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode64 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode65 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode66 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode67 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode68 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode69 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode70 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode71 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode72 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode73 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode74 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode75 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode76 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.UltraTreeNode ultraTreeNode77 = new Infragistics.Win.UltraWinTree.UltraTreeNode();
            Infragistics.Win.UltraWinTree.Override override2 = new Infragistics.Win.UltraWinTree.Override();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab6 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            this.tabPageDrawBasic = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.treeDrawBasic = new Infragistics.Win.UltraWinTree.UltraTree();
            this.checkBoxCustomColorNodeTextDrawFilter = new System.Windows.Forms.CheckBox();
            this.checkBoxShowVisualCuesDraw = new System.Windows.Forms.CheckBox();
            this.lblDraw = new System.Windows.Forms.Label();
            this.tabPagedrawRemoveFocusRect = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.treeRemoveFocusRect = new Infragistics.Win.UltraWinTree.UltraTree();
            this.checkBoxRemoveFocusRect = new System.Windows.Forms.CheckBox();
            this.tabPageCreationBasic = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.checkBoxNoVerticalScrollbarCreationFilter = new System.Windows.Forms.CheckBox();
            this.treeCreationBasic = new Infragistics.Win.UltraWinTree.UltraTree();
            this.lblCreation = new System.Windows.Forms.Label();
            this.checkBoxShowVisualCuesCreation = new System.Windows.Forms.CheckBox();
            this.tabPagecreationSmallIndent = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.checkBoxSmallIndentCreationFilter = new System.Windows.Forms.CheckBox();
            this.treeCreationSmallIndent = new Infragistics.Win.UltraWinTree.UltraTree();
            this.tabPageDraw = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.tabControlDraw = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.tabSharedControlsDraw = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.tabPageCreation = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.tabControlCreation = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.tabSharedControlsCreation = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.tabControlMain = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.tabSharedControlsMain = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.tabPageDrawBasic.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.treeDrawBasic)).BeginInit();
            this.tabPagedrawRemoveFocusRect.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.treeRemoveFocusRect)).BeginInit();
            this.tabPageCreationBasic.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.treeCreationBasic)).BeginInit();
            this.tabPagecreationSmallIndent.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.treeCreationSmallIndent)).BeginInit();
            this.tabPageDraw.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tabControlDraw)).BeginInit();
            this.tabControlDraw.SuspendLayout();
            this.tabSharedControlsDraw.SuspendLayout();
            this.tabPageCreation.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tabControlCreation)).BeginInit();
            this.tabControlCreation.SuspendLayout();
            this.tabSharedControlsCreation.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tabControlMain)).BeginInit();
            this.tabControlMain.SuspendLayout();
            this.SuspendLayout();
            // 
            // tabPageDrawBasic
            // 
            resources.ApplyResources(this.tabPageDrawBasic, "tabPageDrawBasic");
            this.tabPageDrawBasic.Controls.Add(this.treeDrawBasic);
            this.tabPageDrawBasic.Controls.Add(this.checkBoxCustomColorNodeTextDrawFilter);
            this.tabPageDrawBasic.Controls.Add(this.checkBoxShowVisualCuesDraw);
            this.tabPageDrawBasic.Controls.Add(this.lblDraw);
            this.tabPageDrawBasic.Name = "tabPageDrawBasic";
            // 
            // treeDrawBasic
            // 
            resources.ApplyResources(this.treeDrawBasic, "treeDrawBasic");
            this.treeDrawBasic.HideSelection = false;
            this.treeDrawBasic.Name = "treeDrawBasic";
            treeOverride.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None;
            this.treeDrawBasic.Override = treeOverride;
            // 
            // checkBoxCustomColorNodeTextDrawFilter
            // 
            resources.ApplyResources(this.checkBoxCustomColorNodeTextDrawFilter, "checkBoxCustomColorNodeTextDrawFilter");
            this.checkBoxCustomColorNodeTextDrawFilter.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxCustomColorNodeTextDrawFilter.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxCustomColorNodeTextDrawFilter.Name = "checkBoxCustomColorNodeTextDrawFilter";
            this.checkBoxCustomColorNodeTextDrawFilter.Tag = "assignFilter";
            this.checkBoxCustomColorNodeTextDrawFilter.UseVisualStyleBackColor = false;
            this.checkBoxCustomColorNodeTextDrawFilter.CheckedChanged += new System.EventHandler(this.checkBoxCustomColorNodeTextDrawFilter_CheckedChanged);
            // 
            // checkBoxShowVisualCuesDraw
            // 
            resources.ApplyResources(this.checkBoxShowVisualCuesDraw, "checkBoxShowVisualCuesDraw");
            this.checkBoxShowVisualCuesDraw.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxShowVisualCuesDraw.Checked = true;
            this.checkBoxShowVisualCuesDraw.CheckState = System.Windows.Forms.CheckState.Checked;
            this.checkBoxShowVisualCuesDraw.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxShowVisualCuesDraw.Name = "checkBoxShowVisualCuesDraw";
            this.checkBoxShowVisualCuesDraw.UseVisualStyleBackColor = false;
            this.checkBoxShowVisualCuesDraw.CheckedChanged += new System.EventHandler(this.ShowVisualCues_CheckedChanged);
            // 
            // lblDraw
            // 
            resources.ApplyResources(this.lblDraw, "lblDraw");
            this.lblDraw.BackColor = System.Drawing.Color.Transparent;
            this.lblDraw.ForeColor = System.Drawing.Color.Blue;
            this.lblDraw.Name = "lblDraw";
            // 
            // tabPagedrawRemoveFocusRect
            // 
            resources.ApplyResources(this.tabPagedrawRemoveFocusRect, "tabPagedrawRemoveFocusRect");
            this.tabPagedrawRemoveFocusRect.Controls.Add(this.treeRemoveFocusRect);
            this.tabPagedrawRemoveFocusRect.Controls.Add(this.checkBoxRemoveFocusRect);
            this.tabPagedrawRemoveFocusRect.Name = "tabPagedrawRemoveFocusRect";
            // 
            // treeRemoveFocusRect
            // 
            resources.ApplyResources(this.treeRemoveFocusRect, "treeRemoveFocusRect");
            this.treeRemoveFocusRect.HideSelection = false;
            this.treeRemoveFocusRect.Name = "treeRemoveFocusRect";
            resources.ApplyResources(ultraTreeNode2, "ultraTreeNode2");
            ultraTreeNode2.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode3, "ultraTreeNode3");
            ultraTreeNode3.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode4, "ultraTreeNode4");
            ultraTreeNode4.ForceApplyResources = "";
            ultraTreeNode1.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode2,
            ultraTreeNode3,
            ultraTreeNode4});
            resources.ApplyResources(ultraTreeNode1, "ultraTreeNode1");
            ultraTreeNode1.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode6, "ultraTreeNode6");
            ultraTreeNode6.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode7, "ultraTreeNode7");
            ultraTreeNode7.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode8, "ultraTreeNode8");
            ultraTreeNode8.ForceApplyResources = "";
            ultraTreeNode5.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode6,
            ultraTreeNode7,
            ultraTreeNode8});
            resources.ApplyResources(ultraTreeNode5, "ultraTreeNode5");
            ultraTreeNode5.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode10, "ultraTreeNode10");
            ultraTreeNode10.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode11, "ultraTreeNode11");
            ultraTreeNode11.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode12, "ultraTreeNode12");
            ultraTreeNode12.ForceApplyResources = "";
            ultraTreeNode9.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode10,
            ultraTreeNode11,
            ultraTreeNode12});
            resources.ApplyResources(ultraTreeNode9, "ultraTreeNode9");
            ultraTreeNode9.ForceApplyResources = "";
            this.treeRemoveFocusRect.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode1,
            ultraTreeNode5,
            ultraTreeNode9});
            appearance2.BackColor = System.Drawing.Color.PowderBlue;
            appearance2.ForeColor = System.Drawing.SystemColors.WindowText;
            resources.ApplyResources(appearance2, "appearance1");
            override1.SelectedNodeAppearance = appearance2;
            override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None;
            this.treeRemoveFocusRect.Override = override1;
            // 
            // checkBoxRemoveFocusRect
            // 
            resources.ApplyResources(this.checkBoxRemoveFocusRect, "checkBoxRemoveFocusRect");
            this.checkBoxRemoveFocusRect.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxRemoveFocusRect.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxRemoveFocusRect.Name = "checkBoxRemoveFocusRect";
            this.checkBoxRemoveFocusRect.Tag = "assignFilter";
            this.checkBoxRemoveFocusRect.UseVisualStyleBackColor = false;
            this.checkBoxRemoveFocusRect.CheckedChanged += new System.EventHandler(this.checkBoxRemoveFocusRect_CheckedChanged);
            // 
            // tabPageCreationBasic
            // 
            resources.ApplyResources(this.tabPageCreationBasic, "tabPageCreationBasic");
            this.tabPageCreationBasic.Controls.Add(this.checkBoxNoVerticalScrollbarCreationFilter);
            this.tabPageCreationBasic.Controls.Add(this.treeCreationBasic);
            this.tabPageCreationBasic.Controls.Add(this.lblCreation);
            this.tabPageCreationBasic.Controls.Add(this.checkBoxShowVisualCuesCreation);
            this.tabPageCreationBasic.Name = "tabPageCreationBasic";
            // 
            // checkBoxNoVerticalScrollbarCreationFilter
            // 
            resources.ApplyResources(this.checkBoxNoVerticalScrollbarCreationFilter, "checkBoxNoVerticalScrollbarCreationFilter");
            this.checkBoxNoVerticalScrollbarCreationFilter.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxNoVerticalScrollbarCreationFilter.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxNoVerticalScrollbarCreationFilter.Name = "checkBoxNoVerticalScrollbarCreationFilter";
            this.checkBoxNoVerticalScrollbarCreationFilter.Tag = "assignFilter";
            this.checkBoxNoVerticalScrollbarCreationFilter.UseVisualStyleBackColor = false;
            this.checkBoxNoVerticalScrollbarCreationFilter.CheckedChanged += new System.EventHandler(this.checkBoxNoVerticalScrollbarCreationFilter_CheckedChanged);
            // 
            // treeCreationBasic
            // 
            resources.ApplyResources(this.treeCreationBasic, "treeCreationBasic");
            this.treeCreationBasic.HideSelection = false;
            this.treeCreationBasic.Name = "treeCreationBasic";
            resources.ApplyResources(ultraTreeNode32, "ultraTreeNode32");
            ultraTreeNode32.ForceApplyResources = "";
            ultraTreeNode31.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode32});
            resources.ApplyResources(ultraTreeNode31, "ultraTreeNode31");
            ultraTreeNode31.ForceApplyResources = "";
            ultraTreeNode30.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode31});
            resources.ApplyResources(ultraTreeNode30, "ultraTreeNode30");
            ultraTreeNode30.ForceApplyResources = "";
            ultraTreeNode29.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode30});
            resources.ApplyResources(ultraTreeNode29, "ultraTreeNode29");
            ultraTreeNode29.ForceApplyResources = "";
            ultraTreeNode28.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode29});
            resources.ApplyResources(ultraTreeNode28, "ultraTreeNode28");
            ultraTreeNode28.ForceApplyResources = "";
            ultraTreeNode27.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode28});
            resources.ApplyResources(ultraTreeNode27, "ultraTreeNode27");
            ultraTreeNode27.ForceApplyResources = "";
            ultraTreeNode26.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode27});
            resources.ApplyResources(ultraTreeNode26, "ultraTreeNode26");
            ultraTreeNode26.ForceApplyResources = "";
            ultraTreeNode25.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode26});
            resources.ApplyResources(ultraTreeNode25, "ultraTreeNode25");
            ultraTreeNode25.ForceApplyResources = "";
            ultraTreeNode24.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode25});
            resources.ApplyResources(ultraTreeNode24, "ultraTreeNode24");
            ultraTreeNode24.ForceApplyResources = "";
            ultraTreeNode23.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode24});
            resources.ApplyResources(ultraTreeNode23, "ultraTreeNode23");
            ultraTreeNode23.ForceApplyResources = "";
            ultraTreeNode22.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode23});
            resources.ApplyResources(ultraTreeNode22, "ultraTreeNode22");
            ultraTreeNode22.ForceApplyResources = "";
            ultraTreeNode21.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode22});
            resources.ApplyResources(ultraTreeNode21, "ultraTreeNode21");
            ultraTreeNode21.ForceApplyResources = "";
            ultraTreeNode20.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode21});
            resources.ApplyResources(ultraTreeNode20, "ultraTreeNode20");
            ultraTreeNode20.ForceApplyResources = "";
            ultraTreeNode19.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode20});
            resources.ApplyResources(ultraTreeNode19, "ultraTreeNode19");
            ultraTreeNode19.ForceApplyResources = "";
            ultraTreeNode18.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode19});
            resources.ApplyResources(ultraTreeNode18, "ultraTreeNode18");
            ultraTreeNode18.ForceApplyResources = "";
            ultraTreeNode17.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode18});
            resources.ApplyResources(ultraTreeNode17, "ultraTreeNode17");
            ultraTreeNode17.ForceApplyResources = "";
            ultraTreeNode16.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode17});
            resources.ApplyResources(ultraTreeNode16, "ultraTreeNode16");
            ultraTreeNode16.ForceApplyResources = "";
            ultraTreeNode15.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode16});
            resources.ApplyResources(ultraTreeNode15, "ultraTreeNode15");
            ultraTreeNode15.ForceApplyResources = "";
            ultraTreeNode14.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode15});
            resources.ApplyResources(ultraTreeNode14, "ultraTreeNode14");
            ultraTreeNode14.ForceApplyResources = "";
            ultraTreeNode13.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode14});
            resources.ApplyResources(ultraTreeNode13, "ultraTreeNode13");
            ultraTreeNode13.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode33, "ultraTreeNode33");
            ultraTreeNode33.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode34, "ultraTreeNode34");
            ultraTreeNode34.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode35, "ultraTreeNode35");
            ultraTreeNode35.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode36, "ultraTreeNode36");
            ultraTreeNode36.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode37, "ultraTreeNode37");
            ultraTreeNode37.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode38, "ultraTreeNode38");
            ultraTreeNode38.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode39, "ultraTreeNode39");
            ultraTreeNode39.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode40, "ultraTreeNode40");
            ultraTreeNode40.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode41, "ultraTreeNode41");
            ultraTreeNode41.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode42, "ultraTreeNode42");
            ultraTreeNode42.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode43, "ultraTreeNode43");
            ultraTreeNode43.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode44, "ultraTreeNode44");
            ultraTreeNode44.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode45, "ultraTreeNode45");
            ultraTreeNode45.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode46, "ultraTreeNode46");
            ultraTreeNode46.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode47, "ultraTreeNode47");
            ultraTreeNode47.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode48, "ultraTreeNode48");
            ultraTreeNode48.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode49, "ultraTreeNode49");
            ultraTreeNode49.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode50, "ultraTreeNode50");
            ultraTreeNode50.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode51, "ultraTreeNode51");
            ultraTreeNode51.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode52, "ultraTreeNode52");
            ultraTreeNode52.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode53, "ultraTreeNode53");
            ultraTreeNode53.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode54, "ultraTreeNode54");
            ultraTreeNode54.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode55, "ultraTreeNode55");
            ultraTreeNode55.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode56, "ultraTreeNode56");
            ultraTreeNode56.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode57, "ultraTreeNode57");
            ultraTreeNode57.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode58, "ultraTreeNode58");
            ultraTreeNode58.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode59, "ultraTreeNode59");
            ultraTreeNode59.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode60, "ultraTreeNode60");
            ultraTreeNode60.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode61, "ultraTreeNode61");
            ultraTreeNode61.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode62, "ultraTreeNode62");
            ultraTreeNode62.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode63, "ultraTreeNode63");
            ultraTreeNode63.ForceApplyResources = "";
            this.treeCreationBasic.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode13,
            ultraTreeNode33,
            ultraTreeNode34,
            ultraTreeNode35,
            ultraTreeNode36,
            ultraTreeNode37,
            ultraTreeNode38,
            ultraTreeNode39,
            ultraTreeNode40,
            ultraTreeNode41,
            ultraTreeNode42,
            ultraTreeNode43,
            ultraTreeNode44,
            ultraTreeNode45,
            ultraTreeNode46,
            ultraTreeNode47,
            ultraTreeNode48,
            ultraTreeNode49,
            ultraTreeNode50,
            ultraTreeNode51,
            ultraTreeNode52,
            ultraTreeNode53,
            ultraTreeNode54,
            ultraTreeNode55,
            ultraTreeNode56,
            ultraTreeNode57,
            ultraTreeNode58,
            ultraTreeNode59,
            ultraTreeNode60,
            ultraTreeNode61,
            ultraTreeNode62,
            ultraTreeNode63});
            treeOverride2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None;
            this.treeCreationBasic.Override = treeOverride2;
            // 
            // lblCreation
            // 
            resources.ApplyResources(this.lblCreation, "lblCreation");
            this.lblCreation.BackColor = System.Drawing.Color.Transparent;
            this.lblCreation.ForeColor = System.Drawing.Color.Blue;
            this.lblCreation.Name = "lblCreation";
            // 
            // checkBoxShowVisualCuesCreation
            // 
            resources.ApplyResources(this.checkBoxShowVisualCuesCreation, "checkBoxShowVisualCuesCreation");
            this.checkBoxShowVisualCuesCreation.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxShowVisualCuesCreation.Checked = true;
            this.checkBoxShowVisualCuesCreation.CheckState = System.Windows.Forms.CheckState.Checked;
            this.checkBoxShowVisualCuesCreation.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxShowVisualCuesCreation.Name = "checkBoxShowVisualCuesCreation";
            this.checkBoxShowVisualCuesCreation.UseVisualStyleBackColor = false;
            this.checkBoxShowVisualCuesCreation.CheckedChanged += new System.EventHandler(this.ShowVisualCues_CheckedChanged);
            // 
            // tabPagecreationSmallIndent
            // 
            resources.ApplyResources(this.tabPagecreationSmallIndent, "tabPagecreationSmallIndent");
            this.tabPagecreationSmallIndent.Controls.Add(this.checkBoxSmallIndentCreationFilter);
            this.tabPagecreationSmallIndent.Controls.Add(this.treeCreationSmallIndent);
            this.tabPagecreationSmallIndent.Name = "tabPagecreationSmallIndent";
            // 
            // checkBoxSmallIndentCreationFilter
            // 
            resources.ApplyResources(this.checkBoxSmallIndentCreationFilter, "checkBoxSmallIndentCreationFilter");
            this.checkBoxSmallIndentCreationFilter.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxSmallIndentCreationFilter.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxSmallIndentCreationFilter.Name = "checkBoxSmallIndentCreationFilter";
            this.checkBoxSmallIndentCreationFilter.Tag = "assignFilter";
            this.checkBoxSmallIndentCreationFilter.UseVisualStyleBackColor = false;
            this.checkBoxSmallIndentCreationFilter.CheckedChanged += new System.EventHandler(this.checkBoxSmallIndentCreationFilter_CheckedChanged);
            // 
            // treeCreationSmallIndent
            // 
            resources.ApplyResources(this.treeCreationSmallIndent, "treeCreationSmallIndent");
            this.treeCreationSmallIndent.HideSelection = false;
            this.treeCreationSmallIndent.Indent = 15;
            this.treeCreationSmallIndent.Name = "treeCreationSmallIndent";
            resources.ApplyResources(ultraTreeNode67, "ultraTreeNode67");
            ultraTreeNode67.ForceApplyResources = "";
            ultraTreeNode66.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode67});
            resources.ApplyResources(ultraTreeNode66, "ultraTreeNode66");
            ultraTreeNode66.ForceApplyResources = "";
            ultraTreeNode65.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode66});
            resources.ApplyResources(ultraTreeNode65, "ultraTreeNode65");
            ultraTreeNode65.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode68, "ultraTreeNode68");
            ultraTreeNode68.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode69, "ultraTreeNode69");
            ultraTreeNode69.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode70, "ultraTreeNode70");
            ultraTreeNode70.ForceApplyResources = "";
            ultraTreeNode64.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode65,
            ultraTreeNode68,
            ultraTreeNode69,
            ultraTreeNode70});
            resources.ApplyResources(ultraTreeNode64, "ultraTreeNode64");
            ultraTreeNode64.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode74, "ultraTreeNode74");
            ultraTreeNode74.ForceApplyResources = "";
            ultraTreeNode73.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode74});
            resources.ApplyResources(ultraTreeNode73, "ultraTreeNode73");
            ultraTreeNode73.ForceApplyResources = "";
            ultraTreeNode72.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode73});
            resources.ApplyResources(ultraTreeNode72, "ultraTreeNode72");
            ultraTreeNode72.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode75, "ultraTreeNode75");
            ultraTreeNode75.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode76, "ultraTreeNode76");
            ultraTreeNode76.ForceApplyResources = "";
            resources.ApplyResources(ultraTreeNode77, "ultraTreeNode77");
            ultraTreeNode77.ForceApplyResources = "";
            ultraTreeNode71.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode72,
            ultraTreeNode75,
            ultraTreeNode76,
            ultraTreeNode77});
            resources.ApplyResources(ultraTreeNode71, "ultraTreeNode71");
            ultraTreeNode71.ForceApplyResources = "";
            this.treeCreationSmallIndent.Nodes.AddRange(new Infragistics.Win.UltraWinTree.UltraTreeNode[] {
            ultraTreeNode64,
            ultraTreeNode71});
            override2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None;
            this.treeCreationSmallIndent.Override = override2;
            // 
            // tabPageDraw
            // 
            resources.ApplyResources(this.tabPageDraw, "tabPageDraw");
            this.tabPageDraw.Controls.Add(this.tabControlDraw);
            this.tabPageDraw.Name = "tabPageDraw";
            // 
            // tabControlDraw
            // 
            resources.ApplyResources(this.tabControlDraw, "tabControlDraw");
            this.tabControlDraw.Controls.Add(this.tabSharedControlsDraw);
            this.tabControlDraw.Controls.Add(this.tabPageDrawBasic);
            this.tabControlDraw.Controls.Add(this.tabPagedrawRemoveFocusRect);
            this.tabControlDraw.Name = "tabControlDraw";
            this.tabControlDraw.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.checkBoxShowVisualCuesDraw,
            this.lblDraw});
            this.tabControlDraw.SharedControlsPage = this.tabSharedControlsDraw;
            this.tabControlDraw.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            ultraTab1.Key = "drawBasic";
            ultraTab1.TabPage = this.tabPageDrawBasic;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "drawRemoveFocusRect";
            ultraTab2.TabPage = this.tabPagedrawRemoveFocusRect;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.tabControlDraw.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.tabControlDraw.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
            this.tabControlDraw.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.tabControl_SelectedTabChanged);
            // 
            // tabSharedControlsDraw
            // 
            resources.ApplyResources(this.tabSharedControlsDraw, "tabSharedControlsDraw");
            this.tabSharedControlsDraw.Controls.Add(this.checkBoxShowVisualCuesDraw);
            this.tabSharedControlsDraw.Controls.Add(this.lblDraw);
            this.tabSharedControlsDraw.Name = "tabSharedControlsDraw";
            // 
            // tabPageCreation
            // 
            resources.ApplyResources(this.tabPageCreation, "tabPageCreation");
            this.tabPageCreation.Controls.Add(this.tabControlCreation);
            this.tabPageCreation.Name = "tabPageCreation";
            // 
            // tabControlCreation
            // 
            resources.ApplyResources(this.tabControlCreation, "tabControlCreation");
            this.tabControlCreation.Controls.Add(this.tabSharedControlsCreation);
            this.tabControlCreation.Controls.Add(this.tabPageCreationBasic);
            this.tabControlCreation.Controls.Add(this.tabPagecreationSmallIndent);
            this.tabControlCreation.Name = "tabControlCreation";
            this.tabControlCreation.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.lblCreation,
            this.checkBoxShowVisualCuesCreation});
            this.tabControlCreation.SharedControlsPage = this.tabSharedControlsCreation;
            this.tabControlCreation.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            ultraTab3.Key = "creationBasic";
            ultraTab3.TabPage = this.tabPageCreationBasic;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            ultraTab4.Key = "creationSmallIndent";
            ultraTab4.TabPage = this.tabPagecreationSmallIndent;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            this.tabControlCreation.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4});
            this.tabControlCreation.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
            this.tabControlCreation.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.tabControl_SelectedTabChanged);
            // 
            // tabSharedControlsCreation
            // 
            resources.ApplyResources(this.tabSharedControlsCreation, "tabSharedControlsCreation");
            this.tabSharedControlsCreation.Controls.Add(this.lblCreation);
            this.tabSharedControlsCreation.Controls.Add(this.checkBoxShowVisualCuesCreation);
            this.tabSharedControlsCreation.Name = "tabSharedControlsCreation";
            // 
            // tabControlMain
            // 
            resources.ApplyResources(this.tabControlMain, "tabControlMain");
            this.tabControlMain.Controls.Add(this.tabSharedControlsMain);
            this.tabControlMain.Controls.Add(this.tabPageDraw);
            this.tabControlMain.Controls.Add(this.tabPageCreation);
            this.tabControlMain.Name = "tabControlMain";
            this.tabControlMain.SharedControlsPage = this.tabSharedControlsMain;
            this.tabControlMain.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft;
            ultraTab5.Key = "drawFilters";
            ultraTab5.TabPage = this.tabPageDraw;
            resources.ApplyResources(ultraTab5, "ultraTab5");
            ultraTab5.ForceApplyResources = "";
            ultraTab6.Key = "creationFilters";
            ultraTab6.TabPage = this.tabPageCreation;
            resources.ApplyResources(ultraTab6, "ultraTab6");
            ultraTab6.ForceApplyResources = "";
            this.tabControlMain.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab5,
            ultraTab6});
            this.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003;
            this.tabControlMain.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.tabControl_SelectedTabChanged);
            // 
            // tabSharedControlsMain
            // 
            resources.ApplyResources(this.tabSharedControlsMain, "tabSharedControlsMain");
            this.tabSharedControlsMain.Name = "tabSharedControlsMain";
            // 
            // FormTreeFilterSamples
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.tabControlMain);
            this.Name = "FormTreeFilterSamples";
            this.Load += new System.EventHandler(this.FormTreeFilterSamples_Load);
            this.tabPageDrawBasic.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.treeDrawBasic)).EndInit();
            this.tabPagedrawRemoveFocusRect.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.treeRemoveFocusRect)).EndInit();
            this.tabPageCreationBasic.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.treeCreationBasic)).EndInit();
            this.tabPagecreationSmallIndent.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.treeCreationSmallIndent)).EndInit();
            this.tabPageDraw.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tabControlDraw)).EndInit();
            this.tabControlDraw.ResumeLayout(false);
            this.tabSharedControlsDraw.ResumeLayout(false);
            this.tabPageCreation.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tabControlCreation)).EndInit();
            this.tabControlCreation.ResumeLayout(false);
            this.tabSharedControlsCreation.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tabControlMain)).EndInit();
            this.tabControlMain.ResumeLayout(false);
            this.ResumeLayout(false);

		}
		#endregion

		#region main method

		[STAThread]
		static void Main() 
		{
			// The style is loaded into StyleManager before Application.Run constructs and shows
			// the form.
			var styleLibrary = new Infragistics.StyleLibrary.GetStyleLibrary();
			Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl());
            Application.Run(new FormTreeFilterSamples());
		}

		#endregion

		#region SelectedTabChanged event handler

		/// <summary>
		/// Handles SelectedTabChanged for all three tab controls. Both keys are resolved down to a
		/// nested tab. For example, moving the main control from "drawFilters" to "creationFilters"
		/// while "drawBasic" and "creationSmallIndent" are the nested selections resets drawBasic
		/// and then initialises creationSmallIndent.
		/// </summary>
		private void tabControl_SelectedTabChanged(object sender, Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs e)
		{
			if(!formLoaded)
				return;
			ResetSample(e.PreviousSelectedTab.Key);
            InitSample(e.Tab.Key);
		}
		#endregion

		#region ShowVisualCues_CheckedChanged event handler

		private void ShowVisualCues_CheckedChanged(object sender, EventArgs e)
		{
			// Update the property showVisualCues
			CheckBox checkBox = sender as CheckBox;
			// Stores the choice that InitSample checks before it shows cues.
			ShowVisualCues = checkBox.Checked ? true : false;

			// Keeps the draw and creation checkboxes in agreement. Assigning the value the sender
			// already has raises no further CheckedChanged, so the handler does not recurse
			// endlessly.
			checkBoxShowVisualCuesCreation.Checked = checkBoxShowVisualCuesDraw.Checked = ShowVisualCues;
		}
		#endregion

        #region ResolveTabKey
        /// <summary>
        /// Recursively maps a main-tab key to the key of the tab currently selected inside it, and
        /// returns any other key unchanged. For example, "creationFilters" with "creationBasic"
        /// selected in tabControlCreation yields "creationBasic".
        /// </summary>
        private string ResolveTabKey(string tabKey)
        {
            string resolvedTabKey = string.Empty;

            if (tabKey == drawFiltersKey)
                resolvedTabKey = ResolveTabKey(tabControlDraw.SelectedTab.Key);
            else if (tabKey == creationFiltersKey)
                resolvedTabKey = ResolveTabKey(tabControlCreation.SelectedTab.Key);
            else
                resolvedTabKey = tabKey;

            return resolvedTabKey;
        }
        #endregion

        #region ResolveTab
        /// <summary>
        /// Searches the draw tabs first and then the creation tabs. It returns null for an unknown
        /// key, including the main-tab keys, so callers pass keys already resolved by
        /// ResolveTabKey.
        /// </summary>
        private Infragistics.Win.UltraWinTabControl.UltraTab ResolveTab(string resolvedTabKey)
        {
            foreach (Infragistics.Win.UltraWinTabControl.UltraTab tab in tabControlDraw.Tabs)
                if (tab.Key == resolvedTabKey)
                    return tabControlDraw.Tabs[tab.Key];

            foreach (Infragistics.Win.UltraWinTabControl.UltraTab tab in tabControlCreation.Tabs)
                if (tab.Key == resolvedTabKey)
                    return tabControlCreation.Tabs[tab.Key];

            return null;
        }
        #endregion

        #region Sample related methods

		private void ResetSample(string previousTabKey)
		{
            string resolvedTabKey = ResolveTabKey(previousTabKey);

            // Only controls placed directly on the tab page are visited.
            foreach(Control control in ResolveTab(resolvedTabKey).TabPage.Controls)
            {
                UltraTree ultraTree = control as UltraTree;
                if (ultraTree != null)
                {
                    // Both filter types are cleared on every tree, whichever kind that page
                    // demonstrates.
                    ultraTree.DrawFilter = null;
                    ultraTree.CreationFilter = null;
                }

                CheckBox checkBox = control as System.Windows.Forms.CheckBox;
                // Unchecking also raises the box's CheckedChanged handler, which sets the filter
                // to null as well.
                if (checkBox != null && checkBox.Tag != null && checkBox.Tag.ToString() == "assignFilter")
                    checkBox.Checked = false;
            }
		}

		private void InitSample(string selectedTabKey)
		{
            string resolvedTabKey = ResolveTabKey(selectedTabKey);

            InitLabel(resolvedTabKey);

            // Only these three trees are expanded here. The draw-basic tree holds flat nodes that
            // are added at load.
            switch (resolvedTabKey)
            {
                case drawRemoveFocusRectKey:
                    treeRemoveFocusRect.ExpandAll();
                    break;
                case creationBasicKey:
                    treeCreationBasic.ExpandAll();
                    break;
                case creationSmallIndentKey:
                    treeCreationSmallIndent.ExpandAll();
                    break;
            }

            // Skips the cues but not the label or expansion above.
            if (!ShowVisualCues)
                return;

            // Each "assignFilter" control on the page gets its own arrow cue.
            foreach (Control control in ResolveTab(resolvedTabKey).TabPage.Controls)
                if (control.Tag != null && control.Tag.ToString() == "assignFilter")
                    ShowSelectionCue(control);
		}

        private void InitLabel(string tabKey)
        {
            switch (tabKey)
            {
                case drawBasicKey:
                    lblDraw.Text = Properties.Resources.DrawBasicLabel;
                    break;
                case drawRemoveFocusRectKey:
                    lblDraw.Text = Properties.Resources.DrawRemoveFocusRectLabel;
                    break;
                case creationBasicKey:
                    lblCreation.Text = Properties.Resources.CreationBasicLabel;
                    break;
                case creationSmallIndentKey:
                    lblCreation.Text = Properties.Resources.CreationSmallIndentLabel;
                    break;
                // Unknown keys reset both labels to placeholder text.
                default:
                    lblDraw.Text = @"Descriptive Text Goes Here";
                    lblCreation.Text = @"Descriptive Text Goes Here";
                    break;

            }
        }
        #endregion

		#region Show Selection Cues

        private void ShowSelectionCue(Control control)
        {
            // The anchor is just past the control's right edge at its vertical middle, converted
            // to screen coordinates. For example, Left 10, Width 200, Top 40 and Height 20 give
            // the parent point (210, 50).
            Point location = control.Parent.PointToScreen(new Point(control.Left + control.Width, control.Top + control.Height / 2));
            Infragistics.Samples.Utilities.VisualCueForm visualCueForm = new Infragistics.Samples.Utilities.VisualCueForm(Infragistics.Samples.Utilities.ArrowOrientation.Left, location, Color.Red, 2000);
            visualCueForm.Show();            
        }

		#endregion
		
		#region Initialize Initial Sample

		/// <summary>
		/// The first sample is set up here because showing the form on load raises no tab change.
		/// The timer waits 2000 ms before the first cue appears.
		/// </summary>
		private void InitInitialSample()
		{
			// Initialize initial sample
            InitLabel(drawBasicKey);
            InitCustomColorNodeTextDrawFilterSample();

			timer = new System.Windows.Forms.Timer();
			timer.Interval = 2000;
			timer.Tick += new EventHandler(ShowInitialSelectionCue);
			timer.Start();
		}

		/// <summary>
		/// Shows the visual cue for the initial sample (customColorNodeTextDrawFilter) once the 2 second timer has elapsed.
		/// </summary>
		private void ShowInitialSelectionCue(object sender, EventArgs e)
		{
			// Stopping and disposing the timer makes this tick run only once.
			timer.Stop();
			timer.Dispose();
			ShowSelectionCue(checkBoxCustomColorNodeTextDrawFilter);
		}
		#endregion

		#region Properties

        public bool ShowVisualCues
        {
            get { return showVisualCues; }
            set { showVisualCues = value; }
        }

		#endregion

		#region Form Events

		private void FormTreeFilterSamples_Load(object sender, EventArgs e)
		{
			// The flag is set before the initial sample so later tab changes are handled.
			formLoaded = true;
			InitInitialSample();
		}

		#endregion

		#region checkBoxCustomColorNodeTextDrawFilter_CheckedChanged event handler

		private void checkBoxCustomColorNodeTextDrawFilter_CheckedChanged(object sender, EventArgs e)
		{
			ApplyCustomColorNodeTextDrawFilter();
		}

		#endregion

		#region Apply CustomColorNodeTextDrawFilter

		private void ApplyCustomColorNodeTextDrawFilter()
		{
			// A new filter instance is built every time the box is checked, and null restores the
			// tree's default drawing.
			if (checkBoxCustomColorNodeTextDrawFilter.Checked)
			{
				char[] delimiters = {' '};
				Color[] colors = {Color.Blue, Color.Red, Color.Red};
				// The filter receives the space delimiter and a colour array that repeats red.
				treeDrawBasic.DrawFilter = new Infragistics.Samples.DrawFilters.CustomColorNodeTextDrawFilter(delimiters, colors);
			}
			else
				treeDrawBasic.DrawFilter = null;
		}

		#endregion

		#region Initialize CustomColorNodeTextDrawFilterSample

		private void InitCustomColorNodeTextDrawFilterSample()
		{
			DataTable dataTable = new DataTable("TestTable");

			dataTable.Columns.Add("ID", typeof(Guid));
			dataTable.Columns.Add("Category", typeof(string));
			dataTable.Columns.Add("Name", typeof(string));

			// Each row gets a fresh Guid, so node keys cannot collide when the nodes are added
			// below.
			dataTable.Rows.Add(new object[]{Guid.NewGuid(), "COOL", "B.B. king"});
			dataTable.Rows.Add(new object[]{Guid.NewGuid(), "COOL", "Roy Orbison"});
			dataTable.Rows.Add(new object[]{Guid.NewGuid(), "WAYCOOL", "Wilson Pickett"});
			dataTable.Rows.Add(new object[]{Guid.NewGuid(), "WAYCOOL", "Van Morrison"});

			// Each node's key is the row's Guid string, and its text is the category and the name
			// joined by one space, for example "COOL Roy Orbison". That space is the same
			// character passed as the delimiter in ApplyCustomColorNodeTextDrawFilter. This method
			// adds nodes on every call and is called only from InitInitialSample.
			foreach (DataRow dataRow in dataTable.Rows)
				treeDrawBasic.Nodes.Add(dataRow["ID"].ToString(), dataRow["Category"].ToString() + " " + dataRow["Name"].ToString());
		}

		#endregion

		#region CheckBoxRemoveFocusRect_CheckedChanged event handler

		private void checkBoxRemoveFocusRect_CheckedChanged(object sender, EventArgs e)
		{
			ApplyRemoveFocusRectangleDrawFilter();
		}

		#endregion

		#region Apply RemoveFocusRectangleDrawFilter

		private void ApplyRemoveFocusRectangleDrawFilter()
		{
			// Builds a fresh filter when checked and clears it when unchecked, so ResetSample's
			// unchecking also removes it.
			if (checkBoxRemoveFocusRect.Checked)
				treeRemoveFocusRect.DrawFilter = new Infragistics.Samples.DrawFilters.RemoveFocusRectangleDrawFilter();
			else
				treeRemoveFocusRect.DrawFilter = null;
		}

        #endregion

        #region checkBoxNoVerticalScrollbarCreationFilter_CheckedChanged event handler

        private void checkBoxNoVerticalScrollbarCreationFilter_CheckedChanged(object sender, EventArgs e)
        {
            ApplyNoVerticalScrollbarCreationFilter();
        }

        #endregion

        #region Apply NoVerticalScrollbarCreationFilter

        private void ApplyNoVerticalScrollbarCreationFilter()
        {
            // Affects only treeCreationBasic. A null value returns the tree to its default element
            // creation.
            if (checkBoxNoVerticalScrollbarCreationFilter.Checked)
                treeCreationBasic.CreationFilter = new Infragistics.Samples.CreationFilters.NoVerticalScrollbarCreationFilter();
            else
                treeCreationBasic.CreationFilter = null;
        }

        #endregion

        #region checkBoxSmallIndentCreationFilter_CheckedChanged event handler

        private void checkBoxSmallIndentCreationFilter_CheckedChanged(object sender, EventArgs e)
        {
            ApplySmallIndentCreationFilter();
        }
        #endregion

        #region Apply SmallIndentCreationFilter

        private void ApplySmallIndentCreationFilter()
        {
            // Affects only treeCreationSmallIndent, whose designer Indent is 15.
            if (checkBoxSmallIndentCreationFilter.Checked)
                treeCreationSmallIndent.CreationFilter = new Infragistics.Samples.CreationFilters.SmallIndentCreationFilter();
            else
                treeCreationSmallIndent.CreationFilter = null;
        }
        #endregion
    }
}
