/*
 * Shows an UltraGrid bound to TestData, with a right-hand panel of check boxes and combo editors
 * that each change one grid layout setting. InitializeComponent builds the controls and attaches
 * every handler. The Load event then runs InitializeForm, which binds the data, fills the combos
 * from enum values and picks their starting items. Each check-box handler flips the grid's current
 * setting without reading its own Checked state, so a box and its setting agree only while that
 * setting changes through that box alone. The touch button turns the touch provider on or off and
 * relabels itself.
 */
#region Using directives

using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Extension;
using Infragistics.Extension.Models;


#endregion // Using directives

namespace TouchEnabledGridElements
{
    /// <summary>
    /// The main form for the Touch Enabled Grid Elements sample.
    /// </summary>
	public class Form1 : System.Windows.Forms.Form
    {
        #region Properties

        private System.ComponentModel.IContainer components;		
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
		private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
		private Infragistics.Win.Misc.UltraPanel MainPanel;
		private Infragistics.Win.Misc.UltraSplitter SplitterTop;
		private Infragistics.Win.Misc.UltraPanel PanelTop;
		private Infragistics.Win.Misc.UltraSplitter SplitterRight;
		private Infragistics.Win.Misc.UltraPanel PanelRight;
		private Infragistics.Win.Misc.UltraPanel PanelCenter;
        /// <summary>
        /// Every handler in this form reads or writes this grid's DisplayLayout, either layout-wide
        /// through Override or on band 0 only.
        /// </summary>
        private UltraGrid ultraGrid1;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbEnableSummary;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbSelectCardViewStyle;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbFixedRowIndicator;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkRowFiltering;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkSwitchToCardView;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkRowSelectorEditTemplate;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkEnableColumnSwapping;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkExpansionIndicator;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkEnableFixedHeader;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkEnableRowSelectors;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkEnableHeaderCheckBox;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkEnableFilterOperator;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkEnableColumnChooser;
        /// <summary>
        /// Constructed with the components container and scoped to this form through
        /// ContainingControl; btnEasyTouch_Click flips its Enabled flag.
        /// </summary>
        private UltraTouchProvider ultraTouchProvider1;
        private Infragistics.Win.Misc.UltraButton btnEasyTouch;
		private Infragistics.Win.Misc.UltraLabel ultraLabel3;
		private Infragistics.Win.Misc.UltraLabel ultraLabel2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
		#endregion

        #region Constructor and Initialization

        /// <summary>
        /// Only builds and wires the controls; data binding and combo contents wait for the Load
        /// event.
        /// </summary>
        public Form1()
		{

			// Required for Windows Form Designer support
			//
			this.InitializeComponent();
		}

		/// <summary>
		/// Attached to Load at the end of InitializeComponent, so InitializeForm runs once the
		/// controls exist.
		/// </summary>
		private void Form1Load(object sender, System.EventArgs e)
		{
			InitializeForm();
		}
		#endregion Constructor and Initialization

        #region Event Handling

        private void chkRowFiltering_CheckedChanged(object sender, System.EventArgs e)
        {
            // The new value comes from the grid's present value: True becomes False, and anything
            // else, including Default, becomes True.
            this.ultraGrid1.DisplayLayout.Override.AllowRowFiltering =
                this.ultraGrid1.DisplayLayout.Override.AllowRowFiltering != DefaultableBoolean.True ?
                DefaultableBoolean.True : DefaultableBoolean.False;
        }

        private void chkEnableFixedHeader_CheckedChanged(object sender, System.EventArgs e)
        {
            this.ultraGrid1.DisplayLayout.UseFixedHeaders =
                !this.ultraGrid1.DisplayLayout.UseFixedHeaders;
        }

        /// <summary>
        /// This toggles between Default and False on band 0 only. With Default, band 0 inherits the
        /// layout-level Override.RowSelectors, which is left at Default, so the row selectors show.
        /// </summary>
        private void chkEnableRowSelectors_CheckedChanged(object sender, System.EventArgs e)
        {
            // The box starts checked in InitializeComponent before this handler is attached, so no
            // toggle runs at startup and the first uncheck sets False.
            this.ultraGrid1.DisplayLayout.Bands[0].Override.RowSelectors =
                this.ultraGrid1.DisplayLayout.Bands[0].Override.RowSelectors != DefaultableBoolean.Default ?
                DefaultableBoolean.Default : DefaultableBoolean.False;
        }

        private void chkEnableHeaderCheckBox_CheckedChanged(object sender, System.EventArgs e)
        {
            // Checking gives Always and unchecking goes back to Default, not to an explicit hidden
            // value.
            this.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility =
                this.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility !=
                HeaderCheckBoxVisibility.Always ? 
                HeaderCheckBoxVisibility.Always : HeaderCheckBoxVisibility.Default;
        }

        private void chkEnableFilterOperator_CheckedChanged(object sender, System.EventArgs e)
        {
            // Toggles between the filter-row UI and the grid default.
            this.ultraGrid1.DisplayLayout.Override.FilterUIType =
                this.ultraGrid1.DisplayLayout.Override.FilterUIType != FilterUIType.FilterRow ?
                FilterUIType.FilterRow : FilterUIType.Default;
        }

        private void chkEnableColumnChooser_CheckedChanged(object sender, System.EventArgs e)
        {
            // Toggles the row-selector header between the column-chooser button and Default.
            this.ultraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle =
                this.ultraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle != 
                RowSelectorHeaderStyle.ColumnChooserButton ?
                RowSelectorHeaderStyle.ColumnChooserButton : RowSelectorHeaderStyle.Default;
        }

        private void chkEnableColumnSwapping_CheckedChanged(object sender, System.EventArgs e)
        {
            // Swapping is allowed only within a group while on, and falls back to Default when
            // off.
            this.ultraGrid1.DisplayLayout.Override.AllowColSwapping =
                this.ultraGrid1.DisplayLayout.Override.AllowColSwapping !=
                AllowColSwapping.WithinGroup ? 
                AllowColSwapping.WithinGroup : AllowColSwapping.Default;
        }

        private void chkExpansionIndicator_CheckedChanged(object sender, System.EventArgs e)
        {
            // Unlike most toggles here, the off state is Never rather than Default, so expansion
            // indicators are hidden outright.
            this.ultraGrid1.DisplayLayout.Override.ExpansionIndicator =
                this.ultraGrid1.DisplayLayout.Override.ExpansionIndicator !=
                Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always ?
                Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always :
                Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never;
        }

        private void chkRowSelectorEditTemplate_CheckedChanged(object sender, System.EventArgs e)
        {
            // Off is None, so the row-selector image for the edit template disappears.
            this.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType =
                this.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType != RowEditTemplateUIType.RowSelectorImage ?
                RowEditTemplateUIType.RowSelectorImage : RowEditTemplateUIType.None;
        }

        private void chkSwitchToCardView_CheckedChanged(object sender, System.EventArgs e)
        {
            // Affects band 0 only; the card layout it switches to uses the style chosen in
            // cmbSelectCardViewStyle.
            this.ultraGrid1.DisplayLayout.Bands[0].CardView = !this.ultraGrid1.DisplayLayout.Bands[0].CardView;
        }

        private void cmbFixedRowIndicatorr_ValueChanged(object sender, System.EventArgs e)
        {
            Infragistics.Win.UltraWinEditors.UltraComboEditor combo = this.cmbFixedRowIndicator;
            // Skips the update while no item is selected, for example before the list is bound.
            if (combo != null && combo.SelectedItem != null)
            {
                // The index is cast straight to the enum, which matches the selected item only
                // when the enum's values run 0, 1, 2, … in list order.
                this.ultraGrid1.DisplayLayout.Override.FixedRowIndicator =
                    (FixedRowIndicator)combo.SelectedIndex;
            }
        }


        private void cmbSelectCardViewStyle_ValueChanged(object sender, System.EventArgs e)
        {
            UltraComboEditor combo = this.cmbSelectCardViewStyle;
            if (combo != null)
            {
                // Sets the style even when card view is off; it takes visible effect once
                // chkSwitchToCardView turns CardView on.
                this.ultraGrid1.DisplayLayout.Bands[0].CardSettings.Style = (CardStyle)combo.SelectedIndex;
            }
        }

        private void cmbEnableSummary_ValueChanged(object sender, System.EventArgs e)
        {
            UltraComboEditor combo = this.cmbEnableSummary;
            if (combo != null)
            {
                // Same index-to-enum cast as the fixed-row combo, applied to the layout-wide
                // Override.
                this.ultraGrid1.DisplayLayout.Override.AllowRowSummaries = (AllowRowSummaries)combo.SelectedIndex;
            }
        }
        #endregion // Event Handling

        #region Methods

        private void btnEasyTouch_Click(object sender, System.EventArgs e)
        {
            // The flag is flipped first, so the label below describes the action the next click
            // will take.
            ultraTouchProvider1.Enabled = !ultraTouchProvider1.Enabled;

            if (ultraTouchProvider1.Enabled)
            {
                this.btnEasyTouch.Text = Properties.Resources.Button_Disable_Touch;
            }
            else
            {
                this.btnEasyTouch.Text = Properties.Resources.Button_Enable_Touch;
            }
        }


        public void InitializeForm()
		{
            // Band 0, which several handlers reach through Bands[0], is the band this data source
            // produces.
            this.ultraGrid1.DataSource = new TestData();

            this.ultraFormManager1.FormStyleSettings.Caption = 
                Properties.Resources.SampleTitle;

            // Load images required for the splitters
            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, 
                this.SplitterRight, null);

            // assigns description and code sample links 
            // to a reusable sample info control at the top of the browser
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            // Replaces the placeholder title and description set in InitializeComponent.
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Each combo lists the values Enum.GetValues returns, and its handler maps the chosen
            // index back to the enum.
            this.cmbFixedRowIndicator.DataSource = Enum.GetValues(typeof(FixedRowIndicator));
            this.cmbFixedRowIndicator.SelectedIndex = 0;

            this.cmbSelectCardViewStyle.DataSource = Enum.GetValues(typeof(CardStyle));
            // Casting MergedLabels to int as an index picks that item only under the same 0, 1, 2
            // ordering assumption.
            this.cmbSelectCardViewStyle.SelectedIndex = (int)CardStyle.MergedLabels;

            this.cmbEnableSummary.DataSource = Enum.GetValues(typeof(AllowRowSummaries));
            // Selects the fourth entry of the value list.
            this.cmbEnableSummary.SelectedIndex = 3;


            // Places the button 12 pixels above the panel's bottom edge: with a 500-pixel panel
            // and a 23-pixel button, Top = 500 − 35 = 465.
            this.btnEasyTouch.Top = this.PanelRight.Height - (this.btnEasyTouch.Height + 12);
        }
        #endregion

        /// <summary>
        /// The components container holds ultraFormManager1 and ultraTouchProvider1, so they are
        /// released here; child controls are disposed by the base form.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && this.components != null)
                this.components.Dispose();

            base.Dispose(disposing);
        }

        /// <summary>
        /// Suspends layout and calls BeginInit on each control before setting properties, then
        /// calls EndInit and ResumeLayout at the end so the settings take effect together, with
        /// event handlers attached while each control is set up.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.btnEasyTouch = new Infragistics.Win.Misc.UltraButton();
            this.cmbEnableSummary = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbSelectCardViewStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbFixedRowIndicator = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.chkRowFiltering = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkSwitchToCardView = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkRowSelectorEditTemplate = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkEnableColumnSwapping = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkExpansionIndicator = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkEnableFixedHeader = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkEnableRowSelectors = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkEnableHeaderCheckBox = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkEnableFilterOperator = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkEnableColumnChooser = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.ultraTouchProvider1 = new Infragistics.Win.Touch.UltraTouchProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cmbEnableSummary)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbSelectCardViewStyle)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFixedRowIndicator)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRowFiltering)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSwitchToCardView)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRowSelectorEditTemplate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableColumnSwapping)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkExpansionIndicator)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableFixedHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableRowSelectors)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableHeaderCheckBox)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableFilterOperator)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableColumnChooser)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTop;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left");
            this._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left";
            // 
            // _CardView_UltraFormManager_Dock_Area_Right
            // 
            this._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
            this._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Right.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right");
            this._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right";
            // 
            // _CardView_UltraFormManager_Dock_Area_Top
            // 
            this._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
            this._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Top.FormManager = this.ultraFormManager1;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top");
            this._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top";
            // 
            // _CardView_UltraFormManager_Dock_Area_Bottom
            // 
            this._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
            this._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8;
            resources.ApplyResources(this._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom");
            this._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom";
            // 
            // MainPanel
            // 
            // 
            // MainPanel.ClientArea
            // 
            this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
            this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
            // 
            // PanelCenter
            // 
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.ultraGrid1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraGrid1
            // 
            resources.ApplyResources(this.ultraGrid1, "ultraGrid1");
            appearance2.BackColor = System.Drawing.SystemColors.Window;
            appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.ultraGrid1.DisplayLayout.Appearance = appearance2;
            this.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance3.BorderColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.GroupByBox.Appearance = appearance3;
            appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = appearance4;
            this.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance5.BackColor2 = System.Drawing.SystemColors.Control;
            appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance5.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = appearance5;
            this.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1;
            this.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1;
            appearance6.BackColor = System.Drawing.SystemColors.Window;
            appearance6.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = appearance6;
            appearance7.BackColor = System.Drawing.SystemColors.Highlight;
            appearance7.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = appearance7;
            this.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance9.BackColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = appearance9;
            appearance10.BorderColor = System.Drawing.Color.Silver;
            appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ultraGrid1.DisplayLayout.Override.CellAppearance = appearance10;
            this.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ultraGrid1.DisplayLayout.Override.CellPadding = 0;
            appearance11.BackColor = System.Drawing.SystemColors.Control;
            appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance11.BorderColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = appearance11;
            resources.ApplyResources(appearance12, "appearance10");
            this.ultraGrid1.DisplayLayout.Override.HeaderAppearance = appearance12;
            this.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance13.BackColor = System.Drawing.SystemColors.Window;
            appearance13.BorderColor = System.Drawing.Color.Silver;
            this.ultraGrid1.DisplayLayout.Override.RowAppearance = appearance13;
            appearance14.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = appearance14;
            this.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.ultraGrid1.Name = "ultraGrid1";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 250;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.AutoScrollMinSize = new System.Drawing.Size(0, 450);
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.ultraLabel3);
            this.PanelRight.ClientArea.Controls.Add(this.ultraLabel2);
            this.PanelRight.ClientArea.Controls.Add(this.ultraLabel1);
            this.PanelRight.ClientArea.Controls.Add(this.btnEasyTouch);
            this.PanelRight.ClientArea.Controls.Add(this.cmbEnableSummary);
            this.PanelRight.ClientArea.Controls.Add(this.cmbSelectCardViewStyle);
            this.PanelRight.ClientArea.Controls.Add(this.cmbFixedRowIndicator);
            this.PanelRight.ClientArea.Controls.Add(this.chkRowFiltering);
            this.PanelRight.ClientArea.Controls.Add(this.chkSwitchToCardView);
            this.PanelRight.ClientArea.Controls.Add(this.chkRowSelectorEditTemplate);
            this.PanelRight.ClientArea.Controls.Add(this.chkEnableColumnSwapping);
            this.PanelRight.ClientArea.Controls.Add(this.chkExpansionIndicator);
            this.PanelRight.ClientArea.Controls.Add(this.chkEnableFixedHeader);
            this.PanelRight.ClientArea.Controls.Add(this.chkEnableRowSelectors);
            this.PanelRight.ClientArea.Controls.Add(this.chkEnableHeaderCheckBox);
            this.PanelRight.ClientArea.Controls.Add(this.chkEnableFilterOperator);
            this.PanelRight.ClientArea.Controls.Add(this.chkEnableColumnChooser);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // ultraLabel3
            // 
            resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
            resources.ApplyResources(appearance15, "appearance13");
            this.ultraLabel3.Appearance = appearance15;
            this.ultraLabel3.Name = "ultraLabel3";
            // 
            // ultraLabel2
            // 
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            resources.ApplyResources(appearance18, "appearance14");
            this.ultraLabel2.Appearance = appearance18;
            this.ultraLabel2.Name = "ultraLabel2";
            // 
            // ultraLabel1
            // 
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            resources.ApplyResources(appearance19, "appearance15");
            this.ultraLabel1.Appearance = appearance19;
            this.ultraLabel1.Name = "ultraLabel1";
            // 
            // btnEasyTouch
            // 
            resources.ApplyResources(this.btnEasyTouch, "btnEasyTouch");
            this.btnEasyTouch.Name = "btnEasyTouch";
            this.btnEasyTouch.Click += new System.EventHandler(this.btnEasyTouch_Click);
            // 
            // cmbEnableSummary
            // 
            resources.ApplyResources(this.cmbEnableSummary, "cmbEnableSummary");
            this.cmbEnableSummary.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbEnableSummary.Name = "cmbEnableSummary";
            this.cmbEnableSummary.ValueChanged += new System.EventHandler(this.cmbEnableSummary_ValueChanged);
            // 
            // cmbSelectCardViewStyle
            // 
            resources.ApplyResources(this.cmbSelectCardViewStyle, "cmbSelectCardViewStyle");
            this.cmbSelectCardViewStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbSelectCardViewStyle.Name = "cmbSelectCardViewStyle";
            this.cmbSelectCardViewStyle.ValueChanged += new System.EventHandler(this.cmbSelectCardViewStyle_ValueChanged);
            // 
            // cmbFixedRowIndicator
            // 
            resources.ApplyResources(this.cmbFixedRowIndicator, "cmbFixedRowIndicator");
            this.cmbFixedRowIndicator.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbFixedRowIndicator.Name = "cmbFixedRowIndicator";
            this.cmbFixedRowIndicator.ValueChanged += new System.EventHandler(this.cmbFixedRowIndicatorr_ValueChanged);
            // 
            // chkRowFiltering
            // 
            resources.ApplyResources(this.chkRowFiltering, "chkRowFiltering");
            this.chkRowFiltering.BackColor = System.Drawing.Color.Transparent;
            this.chkRowFiltering.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkRowFiltering.Name = "chkRowFiltering";
            this.chkRowFiltering.CheckedChanged += new System.EventHandler(this.chkRowFiltering_CheckedChanged);
            // 
            // chkSwitchToCardView
            // 
            resources.ApplyResources(this.chkSwitchToCardView, "chkSwitchToCardView");
            this.chkSwitchToCardView.BackColor = System.Drawing.Color.Transparent;
            this.chkSwitchToCardView.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkSwitchToCardView.Name = "chkSwitchToCardView";
            this.chkSwitchToCardView.CheckedChanged += new System.EventHandler(this.chkSwitchToCardView_CheckedChanged);
            // 
            // chkRowSelectorEditTemplate
            // 
            resources.ApplyResources(this.chkRowSelectorEditTemplate, "chkRowSelectorEditTemplate");
            this.chkRowSelectorEditTemplate.BackColor = System.Drawing.Color.Transparent;
            this.chkRowSelectorEditTemplate.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkRowSelectorEditTemplate.Name = "chkRowSelectorEditTemplate";
            this.chkRowSelectorEditTemplate.CheckedChanged += new System.EventHandler(this.chkRowSelectorEditTemplate_CheckedChanged);
            // 
            // chkEnableColumnSwapping
            // 
            resources.ApplyResources(this.chkEnableColumnSwapping, "chkEnableColumnSwapping");
            this.chkEnableColumnSwapping.BackColor = System.Drawing.Color.Transparent;
            this.chkEnableColumnSwapping.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkEnableColumnSwapping.Name = "chkEnableColumnSwapping";
            this.chkEnableColumnSwapping.CheckedChanged += new System.EventHandler(this.chkEnableColumnSwapping_CheckedChanged);
            // 
            // chkExpansionIndicator
            // 
            resources.ApplyResources(this.chkExpansionIndicator, "chkExpansionIndicator");
            this.chkExpansionIndicator.BackColor = System.Drawing.Color.Transparent;
            this.chkExpansionIndicator.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkExpansionIndicator.Name = "chkExpansionIndicator";
            this.chkExpansionIndicator.CheckedChanged += new System.EventHandler(this.chkExpansionIndicator_CheckedChanged);
            // 
            // chkEnableFixedHeader
            // 
            resources.ApplyResources(this.chkEnableFixedHeader, "chkEnableFixedHeader");
            this.chkEnableFixedHeader.BackColor = System.Drawing.Color.Transparent;
            this.chkEnableFixedHeader.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkEnableFixedHeader.Name = "chkEnableFixedHeader";
            this.chkEnableFixedHeader.CheckedChanged += new System.EventHandler(this.chkEnableFixedHeader_CheckedChanged);
            // 
            // chkEnableRowSelectors
            // 
            resources.ApplyResources(this.chkEnableRowSelectors, "chkEnableRowSelectors");
            this.chkEnableRowSelectors.BackColor = System.Drawing.Color.Transparent;
            this.chkEnableRowSelectors.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkEnableRowSelectors.Checked = true;
            this.chkEnableRowSelectors.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkEnableRowSelectors.Name = "chkEnableRowSelectors";
            this.chkEnableRowSelectors.CheckedChanged += new System.EventHandler(this.chkEnableRowSelectors_CheckedChanged);
            // 
            // chkEnableHeaderCheckBox
            // 
            resources.ApplyResources(this.chkEnableHeaderCheckBox, "chkEnableHeaderCheckBox");
            this.chkEnableHeaderCheckBox.BackColor = System.Drawing.Color.Transparent;
            this.chkEnableHeaderCheckBox.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkEnableHeaderCheckBox.Name = "chkEnableHeaderCheckBox";
            this.chkEnableHeaderCheckBox.CheckedChanged += new System.EventHandler(this.chkEnableHeaderCheckBox_CheckedChanged);
            // 
            // chkEnableFilterOperator
            // 
            resources.ApplyResources(this.chkEnableFilterOperator, "chkEnableFilterOperator");
            this.chkEnableFilterOperator.BackColor = System.Drawing.Color.Transparent;
            this.chkEnableFilterOperator.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkEnableFilterOperator.Name = "chkEnableFilterOperator";
            this.chkEnableFilterOperator.CheckedChanged += new System.EventHandler(this.chkEnableFilterOperator_CheckedChanged);
            // 
            // chkEnableColumnChooser
            // 
            resources.ApplyResources(this.chkEnableColumnChooser, "chkEnableColumnChooser");
            this.chkEnableColumnChooser.BackColor = System.Drawing.Color.Transparent;
            this.chkEnableColumnChooser.BackColorInternal = System.Drawing.Color.Transparent;
            this.chkEnableColumnChooser.Name = "chkEnableColumnChooser";
            this.chkEnableColumnChooser.CheckedChanged += new System.EventHandler(this.chkEnableColumnChooser_CheckedChanged);
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            // 
            // PanelTop
            // 
            this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
            this.PanelTop.Tag = "Top";
            // 
            // sampleInfo
            // 
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = "TODO: set sample description in code-behind";
            this.sampleInfo.SampleTitle = "Code Sample Viewer";
            // 
            // ultraTouchProvider1
            // 
            this.ultraTouchProvider1.ContainingControl = this;
            // 
            // Form1
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "Form1";
            this.Load += new System.EventHandler(this.Form1Load);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.cmbEnableSummary)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbSelectCardViewStyle)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbFixedRowIndicator)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRowFiltering)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSwitchToCardView)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRowSelectorEditTemplate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableColumnSwapping)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkExpansionIndicator)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableFixedHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableRowSelectors)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableHeaderCheckBox)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableFilterOperator)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEnableColumnChooser)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTouchProvider1)).EndInit();
            this.ResumeLayout(false);

        }
    }
}
