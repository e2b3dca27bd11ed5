/*
 * Demonstrates toolbar draw and creation filters on a form with two nested tab sets, each holding
 * its own toolbars manager sample control. Checkbox handlers install or remove a filter on that
 * control's single DrawFilter or CreationFilter slot. When visual cues are on, they also show
 * arrow forms pointing at what the filter changed, some at once and some after a short timer. Tab
 * changes run in two steps: tabControl_SelectedTabChanging clears filters and sets label text for
 * the incoming tab, then tabControl_SelectedTabChanged hides the popup menu sample and shows cues
 * for the resolved inner tab. One timer field is shared by every delayed cue, so a pending timer
 * stops a new one from starting, and tab events are ignored until Load sets formLoaded.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTabs;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Samples.Utilities;
using Infragistics.Win;

namespace FilterSamples
{
    /// <summary>
    /// Main window of the sample; Main at the bottom runs it, and its handlers coordinate the two
    /// sample controls, their checkboxes and the label text.
    /// </summary>
    public class FormToolBarFilterSamples : Form
    {
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlMain;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageCreationBasic;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageDraw;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlDraw;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage tabSharedControlsDraw;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageCreation;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl tabControlCreation;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage tabSharedControlsCreation;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage tabSharedControlsMain;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageDrawBasic;
        private CheckBox checkBoxToolSeparatorDrawFilter;
        private Label lblDraw;
        private Label lblCreation;
        private CheckBox checkBoxWrapToolbarButtonsCreationFilter;
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPagecreationPopupMenu;
        private UCToolbarsManagerSample ucToolbarsManagerCreation;
        private UCToolbarsManagerSample ucToolbarsManagerDraw;
        private CheckBox checkBoxShowVisualCuesDraw;
        private CheckBox checkBoxShowVisualCuesCreation;
        private Label labelPopupMenuCreation;
        private CheckBox checkBoxLogoDrawFilter;
        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl tabPageDrawLogo;
        /// <summary>
        /// Backs ShowVisualCues; starts true to match both cue checkboxes, which begin checked.
        /// </summary>
        private bool showVisualCues = true;
        /// <summary>
        /// Set first thing in Load; both tab handlers return at once while it is false, so tab
        /// events raised while the form is still being built do nothing.
        /// </summary>
        private bool formLoaded = false;
        /// <summary>
        /// Single timer shared by the startup cue, the tool separator cue and the logo cue; each
        /// tick handler stops, disposes and nulls it, so a non-null enabled timer means a cue is
        /// still pending.
        /// </summary>
        private Timer timer;
        /// <summary>
        /// Loaded on first use by ApplyLogoDrawFilter and reused by every LogoDrawFilter after
        /// that; it is not in components, so Dispose frees it by hand.
        /// </summary>
        private Bitmap logo = null;

        public FormToolBarFilterSamples()
        {
            InitializeComponent();
        }

        #region Designer Generated Code

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            // The logo bitmap and the component container are freed only on an explicit dispose,
            // not during finalization.
            if (disposing)
            {
                if (logo != null)
                    logo.Dispose();
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds a main tab control with "drawFilters" and "creationFilters" tabs, each hosting an
        /// inner tab control whose cue checkbox, sample control and label are shared across its
        /// tabs, except that the "creationPopupMenu" tab excludes the creation cue checkbox. All
        /// three tab controls feed the same two selection handlers, which tell them apart by Name.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormToolBarFilterSamples));
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab6 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            tabPageDrawBasic = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            checkBoxToolSeparatorDrawFilter = new System.Windows.Forms.CheckBox();
            checkBoxShowVisualCuesDraw = new System.Windows.Forms.CheckBox();
            ucToolbarsManagerDraw = new UCToolbarsManagerSample();
            lblDraw = new System.Windows.Forms.Label();
            tabPageDrawLogo = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            checkBoxLogoDrawFilter = new System.Windows.Forms.CheckBox();
            tabPageCreationBasic = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            checkBoxWrapToolbarButtonsCreationFilter = new System.Windows.Forms.CheckBox();
            checkBoxShowVisualCuesCreation = new System.Windows.Forms.CheckBox();
            ucToolbarsManagerCreation = new UCToolbarsManagerSample();
            lblCreation = new System.Windows.Forms.Label();
            tabPagecreationPopupMenu = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            labelPopupMenuCreation = new System.Windows.Forms.Label();
            tabPageDraw = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            tabControlDraw = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            tabSharedControlsDraw = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            tabPageCreation = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            tabControlCreation = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            tabSharedControlsCreation = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            tabControlMain = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            tabSharedControlsMain = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.tabPageDrawBasic.SuspendLayout();
            this.tabPageDrawLogo.SuspendLayout();
            this.tabPageCreationBasic.SuspendLayout();
            this.tabPagecreationPopupMenu.SuspendLayout();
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
            this.tabPageDrawBasic.Controls.Add(this.checkBoxToolSeparatorDrawFilter);
            this.tabPageDrawBasic.Controls.Add(this.checkBoxShowVisualCuesDraw);
            this.tabPageDrawBasic.Controls.Add(this.ucToolbarsManagerDraw);
            this.tabPageDrawBasic.Controls.Add(this.lblDraw);
            resources.ApplyResources(this.tabPageDrawBasic, "tabPageDrawBasic");
            this.tabPageDrawBasic.Name = "tabPageDrawBasic";
            // 
            // checkBoxToolSeparatorDrawFilter
            // 
            this.checkBoxToolSeparatorDrawFilter.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.checkBoxToolSeparatorDrawFilter, "checkBoxToolSeparatorDrawFilter");
            this.checkBoxToolSeparatorDrawFilter.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxToolSeparatorDrawFilter.Name = "checkBoxToolSeparatorDrawFilter";
            this.checkBoxToolSeparatorDrawFilter.UseVisualStyleBackColor = false;
            this.checkBoxToolSeparatorDrawFilter.CheckedChanged += new System.EventHandler(this.checkBoxToolSeparatorDrawFilter_CheckedChanged);
            // 
            // checkBoxShowVisualCuesDraw
            // 
            this.checkBoxShowVisualCuesDraw.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxShowVisualCuesDraw.Checked = true;
            this.checkBoxShowVisualCuesDraw.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.checkBoxShowVisualCuesDraw, "checkBoxShowVisualCuesDraw");
            this.checkBoxShowVisualCuesDraw.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxShowVisualCuesDraw.Name = "checkBoxShowVisualCuesDraw";
            this.checkBoxShowVisualCuesDraw.UseVisualStyleBackColor = false;
            this.checkBoxShowVisualCuesDraw.CheckedChanged += new System.EventHandler(this.ShowVisualCues_CheckedChanged);
            // 
            // ucToolbarsManagerDraw
            // 
            this.ucToolbarsManagerDraw.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ucToolbarsManagerDraw, "ucToolbarsManagerDraw");
            this.ucToolbarsManagerDraw.Name = "ucToolbarsManagerDraw";
            // 
            // lblDraw
            // 
            this.lblDraw.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblDraw, "lblDraw");
            this.lblDraw.ForeColor = System.Drawing.Color.Blue;
            this.lblDraw.Name = "lblDraw";
            // 
            // tabPageDrawLogo
            // 
            this.tabPageDrawLogo.Controls.Add(this.checkBoxLogoDrawFilter);
            resources.ApplyResources(this.tabPageDrawLogo, "tabPageDrawLogo");
            this.tabPageDrawLogo.Name = "tabPageDrawLogo";
            // 
            // checkBoxLogoDrawFilter
            // 
            this.checkBoxLogoDrawFilter.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.checkBoxLogoDrawFilter, "checkBoxLogoDrawFilter");
            this.checkBoxLogoDrawFilter.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxLogoDrawFilter.Name = "checkBoxLogoDrawFilter";
            this.checkBoxLogoDrawFilter.UseVisualStyleBackColor = false;
            this.checkBoxLogoDrawFilter.CheckedChanged += new System.EventHandler(this.checkBoxLogoDrawFilter_CheckedChanged);
            // 
            // tabPageCreationBasic
            // 
            this.tabPageCreationBasic.Controls.Add(this.checkBoxWrapToolbarButtonsCreationFilter);
            this.tabPageCreationBasic.Controls.Add(this.checkBoxShowVisualCuesCreation);
            this.tabPageCreationBasic.Controls.Add(this.ucToolbarsManagerCreation);
            this.tabPageCreationBasic.Controls.Add(this.lblCreation);
            resources.ApplyResources(this.tabPageCreationBasic, "tabPageCreationBasic");
            this.tabPageCreationBasic.Name = "tabPageCreationBasic";
            // 
            // checkBoxWrapToolbarButtonsCreationFilter
            // 
            this.checkBoxWrapToolbarButtonsCreationFilter.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.checkBoxWrapToolbarButtonsCreationFilter, "checkBoxWrapToolbarButtonsCreationFilter");
            this.checkBoxWrapToolbarButtonsCreationFilter.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxWrapToolbarButtonsCreationFilter.Name = "checkBoxWrapToolbarButtonsCreationFilter";
            this.checkBoxWrapToolbarButtonsCreationFilter.UseVisualStyleBackColor = false;
            this.checkBoxWrapToolbarButtonsCreationFilter.CheckedChanged += new System.EventHandler(this.checkBoxWrapToolbarButtonsCreationFilter_CheckedChanged);
            // 
            // checkBoxShowVisualCuesCreation
            // 
            this.checkBoxShowVisualCuesCreation.BackColor = System.Drawing.Color.Transparent;
            this.checkBoxShowVisualCuesCreation.Checked = true;
            this.checkBoxShowVisualCuesCreation.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.checkBoxShowVisualCuesCreation, "checkBoxShowVisualCuesCreation");
            this.checkBoxShowVisualCuesCreation.ForeColor = System.Drawing.Color.Blue;
            this.checkBoxShowVisualCuesCreation.Name = "checkBoxShowVisualCuesCreation";
            this.checkBoxShowVisualCuesCreation.UseVisualStyleBackColor = false;
            this.checkBoxShowVisualCuesCreation.CheckedChanged += new System.EventHandler(this.ShowVisualCues_CheckedChanged);
            // 
            // ucToolbarsManagerCreation
            // 
            this.ucToolbarsManagerCreation.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ucToolbarsManagerCreation, "ucToolbarsManagerCreation");
            this.ucToolbarsManagerCreation.Name = "ucToolbarsManagerCreation";
            // 
            // lblCreation
            // 
            this.lblCreation.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.lblCreation, "lblCreation");
            this.lblCreation.ForeColor = System.Drawing.Color.Blue;
            this.lblCreation.Name = "lblCreation";
            // 
            // tabPagecreationPopupMenu
            // 
            this.tabPagecreationPopupMenu.Controls.Add(this.labelPopupMenuCreation);
            resources.ApplyResources(this.tabPagecreationPopupMenu, "tabPagecreationPopupMenu");
            this.tabPagecreationPopupMenu.Name = "tabPagecreationPopupMenu";
            // 
            // labelPopupMenuCreation
            // 
            this.labelPopupMenuCreation.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.labelPopupMenuCreation, "labelPopupMenuCreation");
            this.labelPopupMenuCreation.ForeColor = System.Drawing.Color.Blue;
            this.labelPopupMenuCreation.Name = "labelPopupMenuCreation";
            // 
            // tabPageDraw
            // 
            this.tabPageDraw.Controls.Add(this.tabControlDraw);
            resources.ApplyResources(this.tabPageDraw, "tabPageDraw");
            this.tabPageDraw.Name = "tabPageDraw";
            // 
            // tabControlDraw
            // 
            this.tabControlDraw.Controls.Add(this.tabSharedControlsDraw);
            this.tabControlDraw.Controls.Add(this.tabPageDrawBasic);
            this.tabControlDraw.Controls.Add(this.tabPageDrawLogo);
            resources.ApplyResources(this.tabControlDraw, "tabControlDraw");
            this.tabControlDraw.Name = "tabControlDraw";
            this.tabControlDraw.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.checkBoxShowVisualCuesDraw,
            this.ucToolbarsManagerDraw,
            this.lblDraw});
            this.tabControlDraw.SharedControlsPage = this.tabSharedControlsDraw;
            this.tabControlDraw.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
            ultraTab1.Key = "drawBasic";
            ultraTab1.TabPage = this.tabPageDrawBasic;
            resources.ApplyResources(ultraTab1, "ultraTab1");
            ultraTab1.ForceApplyResources = "";
            ultraTab2.Key = "drawLogo";
            ultraTab2.TabPage = this.tabPageDrawLogo;
            resources.ApplyResources(ultraTab2, "ultraTab2");
            ultraTab2.ForceApplyResources = "";
            this.tabControlDraw.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.tabControlDraw.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007;
            this.tabControlDraw.SelectedTabChanging += new Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventHandler(this.tabControl_SelectedTabChanging);
            this.tabControlDraw.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.tabControl_SelectedTabChanged);
            // 
            // tabSharedControlsDraw
            // 
            this.tabSharedControlsDraw.Controls.Add(this.checkBoxShowVisualCuesDraw);
            this.tabSharedControlsDraw.Controls.Add(this.ucToolbarsManagerDraw);
            this.tabSharedControlsDraw.Controls.Add(this.lblDraw);
            resources.ApplyResources(this.tabSharedControlsDraw, "tabSharedControlsDraw");
            this.tabSharedControlsDraw.Name = "tabSharedControlsDraw";
            // 
            // tabPageCreation
            // 
            this.tabPageCreation.Controls.Add(this.tabControlCreation);
            resources.ApplyResources(this.tabPageCreation, "tabPageCreation");
            this.tabPageCreation.Name = "tabPageCreation";
            // 
            // tabControlCreation
            // 
            this.tabControlCreation.Controls.Add(this.tabSharedControlsCreation);
            this.tabControlCreation.Controls.Add(this.tabPageCreationBasic);
            this.tabControlCreation.Controls.Add(this.tabPagecreationPopupMenu);
            resources.ApplyResources(this.tabControlCreation, "tabControlCreation");
            this.tabControlCreation.Name = "tabControlCreation";
            this.tabControlCreation.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.checkBoxShowVisualCuesCreation,
            this.ucToolbarsManagerCreation,
            this.lblCreation});
            this.tabControlCreation.SharedControlsPage = this.tabSharedControlsCreation;
            this.tabControlCreation.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop;
            ultraTab3.Key = "creationBasic";
            ultraTab3.TabPage = this.tabPageCreationBasic;
            resources.ApplyResources(ultraTab3, "ultraTab3");
            ultraTab3.ForceApplyResources = "";
            ultraTab4.ExcludedSharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.checkBoxShowVisualCuesCreation});
            ultraTab4.Key = "creationPopupMenu";
            ultraTab4.TabPage = this.tabPagecreationPopupMenu;
            resources.ApplyResources(ultraTab4, "ultraTab4");
            ultraTab4.ForceApplyResources = "";
            this.tabControlCreation.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4});
            this.tabControlCreation.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007;
            this.tabControlCreation.SelectedTabChanging += new Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventHandler(this.tabControl_SelectedTabChanging);
            this.tabControlCreation.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.tabControl_SelectedTabChanged);
            // 
            // tabSharedControlsCreation
            // 
            this.tabSharedControlsCreation.Controls.Add(this.checkBoxShowVisualCuesCreation);
            this.tabSharedControlsCreation.Controls.Add(this.ucToolbarsManagerCreation);
            this.tabSharedControlsCreation.Controls.Add(this.lblCreation);
            resources.ApplyResources(this.tabSharedControlsCreation, "tabSharedControlsCreation");
            this.tabSharedControlsCreation.Name = "tabSharedControlsCreation";
            // 
            // tabControlMain
            // 
            this.tabControlMain.Controls.Add(this.tabSharedControlsMain);
            this.tabControlMain.Controls.Add(this.tabPageDraw);
            this.tabControlMain.Controls.Add(this.tabPageCreation);
            resources.ApplyResources(this.tabControlMain, "tabControlMain");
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
            this.tabControlMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007;
            this.tabControlMain.SelectedTabChanging += new Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventHandler(this.tabControl_SelectedTabChanging);
            this.tabControlMain.SelectedTabChanged += new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(this.tabControl_SelectedTabChanged);
            // 
            // tabSharedControlsMain
            // 
            resources.ApplyResources(this.tabSharedControlsMain, "tabSharedControlsMain");
            this.tabSharedControlsMain.Name = "tabSharedControlsMain";
            // 
            // FormToolBarFilterSamples
            // 
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.tabControlMain);
            this.Name = "FormToolBarFilterSamples";
            this.Load += new System.EventHandler(this.FormToolBarFilterSamples_Load);
            this.tabPageDrawBasic.ResumeLayout(false);
            this.tabPageDrawLogo.ResumeLayout(false);
            this.tabPageCreationBasic.ResumeLayout(false);
            this.tabPagecreationPopupMenu.ResumeLayout(false);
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
        #endregion Designer Generated Code

        /// <summary>
        /// Windows Forms needs a single-threaded apartment on the UI thread.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.Run(new FormToolBarFilterSamples());
        }

        /// <summary>
        /// Runs before the switch, with e.Tab as the incoming tab, so filters are cleared and
        /// labels set before the new page shows.
        /// </summary>
        private void tabControl_SelectedTabChanging(object sender,
            Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs e)
        {
            if (!formLoaded)
                return;
            Infragistics.Win.UltraWinTabControl.UltraTabControl tabControl =
                sender as Infragistics.Win.UltraWinTabControl.UltraTabControl;
            if (tabControl == null)
                return;
            // Matches the Name strings set during initialization; a control whose name matches no
            // case skips the reset but still reaches InitSample.
            switch (tabControl.Name)
            {
                case "tabControlMain":
                    ResetToolBarsManagerDrawFilter();
                    ResetToolBarsManagerCreationFilter();
                    break;
                case "tabControlDraw":
                    // Unchecking raises each box's CheckedChanged, whose Apply method already
                    // nulls the draw filter; no cue timer starts because the box is unchecked.
                    checkBoxToolSeparatorDrawFilter.Checked = false;
                    checkBoxLogoDrawFilter.Checked = false;
                    ResetToolBarsManagerDrawFilter();
                    break;
                case "tabControlCreation":
                    ResetToolBarsManagerCreationFilter();
                    break;
                default:
                    break;
            }

            // An outer key resolves to its inner control's current tab, e.g. "creationFilters"
            // with "creationPopupMenu" selected sets the popup menu labels and installs its
            // filter.
            InitSample(e.Tab.Key);
        }

        /// <summary>
        /// Runs after the switch; it hides the popup menu sample when leaving it and then shows the
        /// cue that belongs to the newly visible inner tab.
        /// </summary>
        private void tabControl_SelectedTabChanged(object sender,
            Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs e)
        {
            if (!formLoaded)
                return;

            // Only fires when the control raising the event had the popup menu tab as its own
            // previous tab.
            if (e.PreviousSelectedTab.Key == "creationPopupMenu")
                ResetPopupMenuSample();

            // When cues are off, this returns after the popup menu sample is reset.
            if (!this.ShowVisualCues)
                return;

            // For example, choosing "drawFilters" while the inner draw tab is "drawLogo" resolves
            // to "drawLogo" and points at the logo checkbox; "creationPopupMenu" has no case and
            // shows nothing.
            string tabKey = ResolveSelectedTabKey(e.Tab.Key);
            switch (tabKey)
            {
                case "drawBasic":
                    ShowSelectionCue(checkBoxToolSeparatorDrawFilter);
                    break;
                case "drawLogo":
                    ShowSelectionCue(checkBoxLogoDrawFilter);
                    break;
                case "creationBasic":
                    ShowSelectionCue(checkBoxWrapToolbarButtonsCreationFilter);
                    ShowPopupMenuCue();
                    break;
                default:
                    break;
            }
        }

        /// <summary>
        /// Shared by both cue checkboxes. Writing the new state into both makes the other box raise
        /// this handler once more, and that call finds both boxes already equal, so nothing else
        /// changes.
        /// </summary>
        private void ShowVisualCues_CheckedChanged(object sender, EventArgs e)
        {
            CheckBox checkBox = sender as CheckBox;
            this.ShowVisualCues = checkBox.Checked ? true : false;

            // keep the two "Show Visual Cues" checkboxes in-sync
            checkBoxShowVisualCuesCreation.Checked = checkBoxShowVisualCuesDraw.Checked = this.ShowVisualCues;
        }

        /// <summary>
        /// Both draw samples use this one DrawFilter slot, so clearing it removes either the
        /// separator or the logo filter.
        /// </summary>
        private void ResetToolBarsManagerDrawFilter()
        {
            this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = null;
        }

        /// <summary>
        /// Also removes the popup menu filter, which lives in the same CreationFilter slot.
        /// </summary>
        private void ResetToolBarsManagerCreationFilter()
        {
            this.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = null;
        }

        /// <summary>
        /// Outer tab keys map to the key of the inner control's selected tab, and that key comes
        /// back through the default case, so recursion goes at most two levels. Inner and unknown
        /// keys are returned unchanged.
        /// </summary>
        private string ResolveSelectedTabKey(string tabKey)
        {
            string key = string.Empty;
            switch (tabKey)
            {
                case "drawFilters":
                    key = ResolveSelectedTabKey(this.tabControlDraw.SelectedTab.Key);
                    break;
                case "creationFilters":
                    key = ResolveSelectedTabKey(this.tabControlCreation.SelectedTab.Key);
                    break;
                default:
                    key = tabKey;
                    break;
            }
            return key;
        }

        private void ShowSelectionCue(CheckBox checkBox)
        {
            // Targets the checkbox's right edge at mid-height in parent client coordinates before
            // converting to screen; a box at Left 10, Top 20, 150 wide and 17 high gives (160,
            // 28).
            Point location = checkBox.Parent.PointToScreen(new Point(checkBox.Left + checkBox.Width, checkBox.Top + (checkBox.Height / 2)));
            VisualCueForm visualCue = new VisualCueForm(ArrowOrientation.Left, location, Color.Red, 2000);
            visualCue.Show();
        }

        /// <summary>
        /// Sets only the label on the affected side from resources; the popup menu tab also fills
        /// its instruction label, and an unrecognised key sets both labels to placeholder text.
        /// </summary>
        private void InitLabel(string tabKey)
        {
            switch (tabKey)
            {
                case "drawBasic":
                    this.lblDraw.Text = Properties.Resources.DrawLabelText;
                    break;
                case "drawLogo":
                    this.lblDraw.Text = Properties.Resources.DrawLogoText;
                    break;
                case "creationBasic":
                    this.lblCreation.Text = Properties.Resources.CreationLabelText;
                    break;
                case "creationPopupMenu":
                    this.lblCreation.Text = Properties.Resources.CreationPopupMenuLabelText;
                    this.labelPopupMenuCreation.Text = Properties.Resources.CreationPopupMenuInstructions;
                    break;
                default:
                    this.lblDraw.Text = "Descriptive Text Goes Here";
                    this.lblCreation.Text = "Descriptive Text Goes Here";
                    break;
            }
        }

        /// <summary>
        /// Called with the incoming tab from the changing handler and directly from Load.
        /// </summary>
        private void InitSample(string tabKey)
        {
            string selectedTabKey = ResolveSelectedTabKey(tabKey);
            InitLabel(selectedTabKey);
            if (selectedTabKey == "creationPopupMenu")
                InitPopupMenuSample();
        }

        /// <summary>
        /// Startup cue: after 2000 it points at the tool separator checkbox, then the tick handler
        /// discards the timer.
        /// </summary>
        private void InitToolSeparatorSample()
        {
            timer = new Timer();
            timer.Interval = 2000;
            timer.Tick += new EventHandler(ShowInitialSelectionCue);
            timer.Start();
        }

        /// <summary>
        /// Stopping and nulling first makes the tick one-shot and frees the field for the checkbox
        /// handlers.
        /// </summary>
        private void ShowInitialSelectionCue(object sender, EventArgs e)
        {
            timer.Stop();
            timer.Dispose();
            timer = null;

            ShowSelectionCue(checkBoxToolSeparatorDrawFilter);
        }

        /// <summary>
        /// Fires 500 after the box is checked. If the draw filter was replaced or removed
        /// meanwhile, the cast yields null and no cue is shown.
        /// </summary>
        private void ShowToolSeparatorCues(object sender, EventArgs e)
        {
            timer.Stop();
            timer.Dispose();
            timer = null;

            // plot visual cues for each toolseparator in the Filter
            ToolSeparatorDrawFilter toolDrawFilter =
                this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter as ToolSeparatorDrawFilter;
            if (toolDrawFilter == null)
                return;
            List<Rectangle> rectangles = toolDrawFilter.ToolSeparatorRectangles;
            foreach (Rectangle rectangle in rectangles)
            {
                bool isVertical;
                // A square rectangle counts as vertical.
                if (rectangle.Height >= rectangle.Width)
                    isVertical = true;
                else
                    isVertical = false;
                // Form Left and Top are screen coordinates, so each separator rectangle is
                // compared with the form's center on screen.
                Point formCenter =
                    new Point(this.Left + (this.Width / 2), this.Top + (this.Height / 2));
                bool top = rectangle.Y <= formCenter.Y;
                bool left = rectangle.X <= formCenter.X;
                Point rectangleMidpoint; ArrowOrientation direction;
                // Vertical separators get a cue below or above them, and horizontal ones to their
                // right or left. For example, a rectangle at (100, 50) sized 2 by 20 above a
                // center at Y 300 gives point (101, 70) with an upward arrow.
                if (isVertical && top)
                {
                    rectangleMidpoint =
                        new Point(rectangle.Left + (rectangle.Width / 2), rectangle.Bottom);
                    direction = ArrowOrientation.Up;
                }
                else if (isVertical && !top)
                {
                    rectangleMidpoint =
                        new Point(rectangle.Left + (rectangle.Width / 2), rectangle.Top);
                    direction = ArrowOrientation.Down;
                }
                else if (left)
                {
                    rectangleMidpoint =
                        new Point(rectangle.Right, rectangle.Top + (rectangle.Height / 2));
                    direction = ArrowOrientation.Left;
                }
                else
                {
                    rectangleMidpoint =
                        new Point(rectangle.Left, rectangle.Top + (rectangle.Height / 2));
                    direction = ArrowOrientation.Right;
                }
                VisualCueForm visualCue = new VisualCueForm(direction, rectangleMidpoint, Color.Red, 2500);
                visualCue.Show();
            }
        }

        /// <summary>
        /// Fires 500 after the logo box is checked and does nothing if the draw filter is no longer
        /// a LogoDrawFilter.
        /// </summary>
        private void ShowLogoCue(object sender, EventArgs e)
        {
            timer.Stop();
            timer.Dispose();
            timer = null;

            // measure the location of the LogoDrawFilter's logo
            LogoDrawFilter logoDrawFilter =
                this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter as LogoDrawFilter;
            if (logoDrawFilter == null)
                return;
            Rectangle logoRect = logoDrawFilter.LogoScreenRectangle;
            // Places the cue 4 pixels left of the logo at mid-height, pointing right; a logo at
            // (500, 40) sized 64 by 32 gives (496, 56).
            Point rightMidpoint =
                new Point(logoRect.Left - 4, logoRect.Top + (logoRect.Height / 2));
            VisualCueForm visualCue = new VisualCueForm(ArrowOrientation.Right, rightMidpoint, Color.Blue, 2500);
            visualCue.Show();

        }

        /// <summary>
        /// Shown with no timer, both when the creationBasic tab becomes visible and when the wrap
        /// checkbox changes.
        /// </summary>
        private void ShowPopupMenuCue()
        {
            // get the bounding rectangle for the menuitem with the sample instructions
            PopupMenuTool popupMenuTool =
                this.ucToolbarsManagerCreation.ToolBarsManager.
                Toolbars["MainMenuBar"].Tools["wrapTextMenu"] as PopupMenuTool;
            // Returns quietly when the named tool is not a popup menu tool.
            if (popupMenuTool == null)
                return;
            UIElement popupMenuToolUIElement = popupMenuTool.UIElement;
            Rectangle rect = popupMenuToolUIElement.Rect;
            // The element's rectangle is relative to its owning control, so it is converted to
            // screen coordinates before the cue is placed at its bottom center.
            Point pt = popupMenuToolUIElement.Control.PointToScreen(rect.Location);
            Rectangle rectangle = new Rectangle(pt, rect.Size);
            Point midPoint = new Point(rectangle.Left + (rectangle.Width / 2), rectangle.Bottom);

            // determine whether to draw an upwards-pointing or a downwards-pointing visual cue
            Point mainFormCenter = new Point(this.Left + (this.Width / 2), this.Top + (this.Height / 2));
            ArrowOrientation direction;
            // Uses the element's top edge: at or above the form's center gives an upward arrow.
            if (pt.Y <= mainFormCenter.Y)
                direction = ArrowOrientation.Up;
            else
                direction = ArrowOrientation.Down;
            VisualCueForm viusalCue = new VisualCueForm(direction, midPoint, Color.Blue, 2500);
            viusalCue.Show();
        }

        // Sample Properties
        public bool ShowVisualCues
        {
            get
            {
                return this.showVisualCues;
            }
            set
            {
                this.showVisualCues = value;
            }
        }

        public UCToolbarsManagerSample UserControlToolBarManagerCreation
        {
            get
            {
                return this.ucToolbarsManagerCreation;
            }
        }

        /// <summary>
        /// formLoaded is set before selecting drawBasic so any tab events from that selection are
        /// handled. InitSample is then called directly, so the label is set even when drawBasic was
        /// already selected and no event fires.
        /// </summary>
        private void FormToolBarFilterSamples_Load(object sender, EventArgs e)
        {
            this.formLoaded = true;

            this.tabControlDraw.Tabs["drawBasic"].Selected = true;
            InitSample("drawBasic");
            InitToolSeparatorSample();
        }

        private void checkBoxToolSeparatorDrawFilter_CheckedChanged(object sender, EventArgs e)
        {
            // While a cue timer is pending, the hook is still applied or removed, but no new
            // cue timer is started.
            ApplyToolSeparatorDrawFilter();
            if (timer != null && timer.Enabled == true)
                return;
            if (this.ShowVisualCues == true && this.checkBoxToolSeparatorDrawFilter.Checked == true)
            {
                // The new timer takes over the shared field, and ShowToolSeparatorCues disposes it
                // on its first tick.
                timer = new Timer();
                timer.Interval = 500;
                timer.Tick += new EventHandler(ShowToolSeparatorCues);
                timer.Start();
            }
        }

        private void ApplyToolSeparatorDrawFilter()
        {
            if (checkBoxToolSeparatorDrawFilter.Checked)
            {
                this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = new ToolSeparatorDrawFilter(Color.Red);
            }
            else
            {
                this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = null;
            }
        }

        /// <summary>
        /// Gated like the tool separator handler: the filter always changes, but the logo cue timer
        /// starts only when none is pending, cues are on and the box is checked.
        /// </summary>
        private void checkBoxLogoDrawFilter_CheckedChanged(object sender, EventArgs e)
        {
            ApplyLogoDrawFilter();
            if (timer != null && timer.Enabled == true)
                return;
            if (this.ShowVisualCues == true && this.checkBoxLogoDrawFilter.Checked == true)
            {
                timer = new Timer();
                timer.Interval = 500;
                timer.Tick += new EventHandler(ShowLogoCue);
                timer.Start();
            }
        }

        /// <summary>
        /// Checking installs a new filter in the shared DrawFilter slot, and unchecking clears that
        /// slot whichever filter it holds.
        /// </summary>
        private void ApplyLogoDrawFilter()
        {
            if (checkBoxLogoDrawFilter.Checked)
            {
                if (logo == null)
                    logo = new Bitmap(typeof(FormToolBarFilterSamples), "Logo.bmp");
                this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = new LogoDrawFilter(logo);
            }
            else
            {
                this.ucToolbarsManagerDraw.ToolBarsManager.DrawFilter = null;
            }
        }

        /// <summary>
        /// Unlike the draw handlers, the cue is shown immediately, whether the box was checked or
        /// unchecked.
        /// </summary>
        private void checkBoxWrapToolbarButtonsCreationFilter_CheckedChanged(object sender, EventArgs e)
        {
            ApplyWrapToolbarButtonsCreationFilter();

            if (this.ShowVisualCues == true)
                ShowPopupMenuCue();
        }

        /// <summary>
        /// A fresh WrapToolbarButtonsCreationFilter is installed on each check, replacing anything
        /// in the CreationFilter slot.
        /// </summary>
        private void ApplyWrapToolbarButtonsCreationFilter()
        {
            if (checkBoxWrapToolbarButtonsCreationFilter.Checked)
            {
                this.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter =
                    new Infragistics.Samples.CreationFilters.WrapToolbarButtonsCreationFilter();
            }
            else
            {
                this.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = null;
            }
        }

        /// <summary>
        /// Each call makes a new PopupMenuCreationFilter built with this form and subscribes to
        /// that instance only.
        /// </summary>
        private void InitPopupMenuSample()
        {
            this.ucToolbarsManagerCreation.ListBoxVisible = true;
            this.ucToolbarsManagerCreation.ButtonClearListBoxVisible = true;
            this.ucToolbarsManagerCreation.PopupMenuPanelVisible = true;
            PopupMenuCreationFilter pmcFilter = new Infragistics.Samples.CreationFilters.PopupMenuCreationFilter(this);
            this.ucToolbarsManagerCreation.ToolBarsManager.CreationFilter = pmcFilter;
            pmcFilter.PopupMenuDisplay += new PopupMenuCreationFilter.PopupMenuDisplayCallBack(PopupMenuDisplayEventHandler);
        }

        private void PopupMenuDisplayEventHandler(object sender, PopupMenuEventArgs e)
        {
            // Inserting at index 0 keeps the newest client-area rectangle at the top of the list.
            this.ucToolbarsManagerCreation.ListBoxDisplay.Items.Insert(0, e.ClientAreaRect.ToString());
        }

        /// <summary>
        /// Hides the list box, its clear button and the popup panel but leaves the listed items and
        /// the creation filter alone; the changing handler's reset clears the filter.
        /// </summary>
        private void ResetPopupMenuSample()
        {
            this.ucToolbarsManagerCreation.ListBoxVisible = false;
            this.ucToolbarsManagerCreation.ButtonClearListBoxVisible = false;
            this.ucToolbarsManagerCreation.PopupMenuPanelVisible = false;
        }
    }
}
