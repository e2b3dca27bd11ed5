/*
 * Builds a demo form where controls in a right-hand panel change how one grid filters its rows.
 * The constructor builds the controls first and only then wires the handlers. Load binds
 * DataUtil.CategoriesAndProducts to the grid and sets the starting options. After that, each
 * handler writes its control's value straight into the grid's layout Override, or into band 1's
 * Override for the filter mode. The four appearance buttons share one picker field: each click
 * closes the old picker and opens a new one on one of the grid's four filtered-row and
 * filtered-cell appearance objects.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinEditors;
using Columnchooser.Data;
using Infragistics.Samples; // AppearancePicker (built in 055_InfragisticsSamples)
 
using ValueList = Infragistics.Win.ValueList;
using ValueListItem = Infragistics.Win.ValueListItem;


namespace RowFiltering
{
	/// <summary>
	/// Summary description for RowFiltering.
	/// </summary>
    public class RowFiltering : System.Windows.Forms.Form
    {
        #region Class Members

        /// <summary>
        /// Used to visualize row filter cell appearances.
        /// </summary>
        private AppearancePicker _appearancePickerForm;

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;
        #endregion //Class Members

        #region Infragistics Controls

        /// <summary>
        /// Draws the styled caption and border that InitializeForm later titles; it is created with
        /// the components container, so Dispose releases it.
        /// </summary>
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;

        /// <summary>
        /// These four dock areas form the frame edges of the form manager's styled window.
        /// </summary>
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
        /// The demo grid; every option handler below changes its DisplayLayout.
        /// </summary>
        private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor checkAllowRowFiltering;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbRowFilterAction;
        private Infragistics.Win.Misc.UltraGroupBox gbxFilterMode;
        private Infragistics.Win.UltraWinEditors.UltraOptionSet optionRowFilterMode;
        private Infragistics.Win.Misc.UltraGroupBox gbxFilterInCells;
        private Infragistics.Win.Misc.UltraButton btnFilteredOutRows;
        private Infragistics.Win.Misc.UltraButton btnFilteredInRows;
        private Infragistics.Win.Misc.UltraButton btnFilteredOutCells;
        private Infragistics.Win.Misc.UltraButton btnFilteredInCells;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        #endregion //Infragistics Controls

        #region Constructor
        /// <summary>
        /// The handlers are attached after InitializeComponent, so the designer's starting values
        /// (CheckedIndex 0, Checked true) do not run them before the grid has data or a child band.
        /// </summary>
        public RowFiltering()
        {
            //
            // Required for Windows Form Designer support
            //
            this.InitializeComponent();

            this.Load +=new EventHandler(Form1Load);

            this.checkAllowRowFiltering.CheckedChanged += new System.EventHandler(this.checkAllowRowFiltering_CheckedChanged);
            this.cmbRowFilterAction.ValueChanged += new System.EventHandler(this.cmbRowFilterAction_ValueChanged);
            this.optionRowFilterMode.ValueChanged += new System.EventHandler(this.optionRowFilterMode_ValueChanged);
            ((System.Windows.Forms.Control)this.btnFilteredInCells).Click += new System.EventHandler(this.btnFilteredInCells_Click);
            ((System.Windows.Forms.Control)this.btnFilteredOutCells).Click += new System.EventHandler(this.btnFilteredOutCells_Click);
            ((System.Windows.Forms.Control)this.btnFilteredInRows).Click += new System.EventHandler(this.btnFilteredInRows_Click);
            ((System.Windows.Forms.Control)this.btnFilteredOutRows).Click += new System.EventHandler(this.btnFilteredOutRows_Click);


        }
        #endregion //Constructor
        #region Methods

        /// <summary>
        /// Binding must happen on Load rather than in the constructor, because
        /// InitializeOptionControls reads Bands[1], which exists only once the data source is set.
        /// </summary>
        private void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();
            InitializeOptionControls();
        }

        void checkAllowRowFiltering_CheckedChanged(object sender, System.EventArgs e)
        {
            // Sets the grid-wide default, so the checkbox turns filtering on or off for every band
            // that does not override it.
            this.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = this.checkAllowRowFiltering.Checked
                                                                       ? DefaultableBoolean.True
                                                                       : DefaultableBoolean.False;
        }

        void cmbRowFilterAction_ValueChanged(object sender, System.EventArgs e)
        {
            // The index is cast straight to the enum, which relies on the items having been added
            // in Enum.GetValues order in InitializeOptionControls.
            this.ultraGrid1.DisplayLayout.Override.RowFilterAction = (RowFilterAction)this.cmbRowFilterAction.SelectedIndex;
            // The appearance buttons are usable only while the action is FilterCells, for example
            // disabled for the starting RowsAndCells choice.
            this.gbxFilterInCells.Enabled = this.ultraGrid1.DisplayLayout.Override.RowFilterAction ==
                                            RowFilterAction.FilterCells;
        }

        void optionRowFilterMode_ValueChanged(object sender, System.EventArgs e)
        {
            // Only band 1 is changed, because the mode decides whether a filter on child rows acts
            // across the whole band or only among rows under the same parent. If no option is
            // checked, the index is -1 and the mode is left as it was.
            switch (this.optionRowFilterMode.CheckedIndex)
            {
                case 0:
                    this.ultraGrid1.DisplayLayout.Bands[1].Override.RowFilterMode = RowFilterMode.AllRowsInBand;
                    break;
                case 1:
                    this.ultraGrid1.DisplayLayout.Bands[1].Override.RowFilterMode = RowFilterMode.SiblingRowsOnly;
                    break;
            }

            // Marks the grid's elements for repainting so the new mode shows at once.
            this.ultraGrid1.DisplayLayout.UIElement.DirtyChildElements();
        }

        private void btnFilteredInCells_Click(object sender, EventArgs e)
        {
            this.CreateAppearancePicker();
            // The picker gets the grid Override's own appearance object, with the button text as
            // its caption.
            this._appearancePickerForm.ShowMe(this.ultraGrid1.DisplayLayout.Override.FilteredInCellAppearance,
                (this.btnFilteredInCells).Text);
        }

        private void btnFilteredOutCells_Click(object sender, EventArgs e)
        {
            this.CreateAppearancePicker();
            this._appearancePickerForm.ShowMe(this.ultraGrid1.DisplayLayout.Override.FilteredOutCellAppearance,
                (this.btnFilteredOutCells).Text);
        }

        private void btnFilteredInRows_Click(object sender, EventArgs e)
        {
            this.CreateAppearancePicker();
            this._appearancePickerForm.ShowMe(this.ultraGrid1.DisplayLayout.Override.FilteredInRowAppearance,
                (this.btnFilteredInRows).Text);

        }

        private void btnFilteredOutRows_Click(object sender, EventArgs e)
        {
            this.CreateAppearancePicker();
            this._appearancePickerForm.ShowMe(this.ultraGrid1.DisplayLayout.Override.FilteredOutRowAppearance,
                (this.btnFilteredOutRows).Text);

        }

        /// <summary>
        /// Initializes Form and its settings.
        /// </summary>
        public void InitializeForm()
        {
            // Takes the caption and the sample viewer texts and paths from the project resources.
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            FormManager.LoadImagesFor(this, SplitterTop, SplitterRight, null);

            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;
        }

        private void InitializeOptionControls()
        {
            // The grid builds its bands from this source; band 1, the child band, is what the
            // filter mode handler needs.
            this.ultraGrid1.DataSource = DataUtil.CategoriesAndProducts;
            this.ultraGrid1.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns;
            // Matches the checkbox, whose designer state is already checked.
            this.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True;
            // Apply the filter mode that the option set shows, now that the child band exists.
            this.optionRowFilterMode_ValueChanged(this.optionRowFilterMode, EventArgs.Empty);
            // Adds the enum values themselves, so each item's position matches the cast in
            // cmbRowFilterAction_ValueChanged.
            foreach (RowFilterAction rowFilterAction in Enum.GetValues(typeof (RowFilterAction)))
            {
                this.cmbRowFilterAction.Items.Add(rowFilterAction);
            }
            // Preselects RowsAndCells by its enum value, which the items can be matched against
            // because they are enum values.
            this.cmbRowFilterAction.Value = RowFilterAction.RowsAndCells;
            // One font object is shared by both group boxes.
            System.Drawing.Font fontLabels = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            this.gbxFilterMode.Font = fontLabels;
            this.gbxFilterInCells.Font = fontLabels;
        }

        private void ultraGrid1_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
        }

        /// <summary>
        /// Gives each click a fresh picker, so only one picker form is open at a time.
        /// </summary>
        private void CreateAppearancePicker()
        {
            // On the first click the field is still null, so there is nothing to close.
            if (this._appearancePickerForm != null)
            {
                this._appearancePickerForm.Close();
                this._appearancePickerForm.Dispose();
            }

            this._appearancePickerForm = new AppearancePicker();
        }
        #endregion //Methods
        #region Generated code

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Managed components are disposed only when disposing is true, not during
			// finalization.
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
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RowFiltering));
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
            this.gbxFilterInCells = new Infragistics.Win.Misc.UltraGroupBox();
            this.btnFilteredOutRows = new Infragistics.Win.Misc.UltraButton();
            this.btnFilteredInRows = new Infragistics.Win.Misc.UltraButton();
            this.btnFilteredOutCells = new Infragistics.Win.Misc.UltraButton();
            this.btnFilteredInCells = new Infragistics.Win.Misc.UltraButton();
            this.gbxFilterMode = new Infragistics.Win.Misc.UltraGroupBox();
            this.optionRowFilterMode = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.cmbRowFilterAction = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.checkAllowRowFiltering = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gbxFilterInCells)).BeginInit();
            this.gbxFilterInCells.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gbxFilterMode)).BeginInit();
            this.gbxFilterMode.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.optionRowFilterMode)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbRowFilterAction)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkAllowRowFiltering)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTabsAlternate;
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
            appearance1.BackColor = System.Drawing.SystemColors.Window;
            appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.ultraGrid1.DisplayLayout.Appearance = appearance1;
            this.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance2.BorderColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.GroupByBox.Appearance = appearance2;
            appearance3.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = appearance3;
            this.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance4.BackColor2 = System.Drawing.SystemColors.Control;
            appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance4.ForeColor = System.Drawing.SystemColors.GrayText;
            this.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = appearance4;
            this.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1;
            this.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1;
            appearance5.BackColor = System.Drawing.SystemColors.Window;
            appearance5.ForeColor = System.Drawing.SystemColors.ControlText;
            this.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = appearance5;
            appearance6.BackColor = System.Drawing.SystemColors.Highlight;
            appearance6.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = appearance6;
            this.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance7.BackColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = appearance7;
            appearance8.BorderColor = System.Drawing.Color.Silver;
            appearance8.TextTrimming = Infragistics.Win.TextTrimming.Character;
            this.ultraGrid1.DisplayLayout.Override.CellAppearance = appearance8;
            this.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.ultraGrid1.DisplayLayout.Override.CellPadding = 0;
            appearance9.BackColor = System.Drawing.SystemColors.Control;
            appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance9.BorderColor = System.Drawing.SystemColors.Window;
            this.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = appearance9;
            resources.ApplyResources(appearance10, "appearance10");
            this.ultraGrid1.DisplayLayout.Override.HeaderAppearance = appearance10;
            this.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance11.BackColor = System.Drawing.SystemColors.Window;
            appearance11.BorderColor = System.Drawing.Color.Silver;
            this.ultraGrid1.DisplayLayout.Override.RowAppearance = appearance11;
            this.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance12.BackColor = System.Drawing.SystemColors.ControlLight;
            this.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = appearance12;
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
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.gbxFilterInCells);
            this.PanelRight.ClientArea.Controls.Add(this.gbxFilterMode);
            this.PanelRight.ClientArea.Controls.Add(this.cmbRowFilterAction);
            this.PanelRight.ClientArea.Controls.Add(this.checkAllowRowFiltering);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // gbxFilterInCells
            // 
            resources.ApplyResources(this.gbxFilterInCells, "gbxFilterInCells");
            this.gbxFilterInCells.Controls.Add(this.btnFilteredOutRows);
            this.gbxFilterInCells.Controls.Add(this.btnFilteredInRows);
            this.gbxFilterInCells.Controls.Add(this.btnFilteredOutCells);
            this.gbxFilterInCells.Controls.Add(this.btnFilteredInCells);
            this.gbxFilterInCells.Name = "gbxFilterInCells";
            // 
            // btnFilteredOutRows
            // 
            resources.ApplyResources(this.btnFilteredOutRows, "btnFilteredOutRows");
            this.btnFilteredOutRows.Name = "btnFilteredOutRows";
            this.btnFilteredOutRows.ShowFocusRect = false;
            // 
            // btnFilteredInRows
            // 
            resources.ApplyResources(this.btnFilteredInRows, "btnFilteredInRows");
            this.btnFilteredInRows.Name = "btnFilteredInRows";
            this.btnFilteredInRows.ShowFocusRect = false;
            // 
            // btnFilteredOutCells
            // 
            resources.ApplyResources(this.btnFilteredOutCells, "btnFilteredOutCells");
            this.btnFilteredOutCells.Name = "btnFilteredOutCells";
            this.btnFilteredOutCells.ShowFocusRect = false;
            // 
            // btnFilteredInCells
            // 
            resources.ApplyResources(this.btnFilteredInCells, "btnFilteredInCells");
            this.btnFilteredInCells.Name = "btnFilteredInCells";
            this.btnFilteredInCells.ShowFocusRect = false;
            // 
            // gbxFilterMode
            // 
            resources.ApplyResources(this.gbxFilterMode, "gbxFilterMode");
            this.gbxFilterMode.Controls.Add(this.optionRowFilterMode);
            this.gbxFilterMode.Name = "gbxFilterMode";
            // 
            // optionRowFilterMode
            // 
            this.optionRowFilterMode.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.optionRowFilterMode.CheckedIndex = 0;
            valueListItem1.CheckState = System.Windows.Forms.CheckState.Checked;
            valueListItem1.DataValue = "AllRows";
            resources.ApplyResources(valueListItem1, "valueListItem1");
            valueListItem1.ForceApplyResources = "";
            valueListItem2.DataValue = "SiblingRows";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            this.optionRowFilterMode.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2});
            this.optionRowFilterMode.ItemSpacingVertical = 10;
            resources.ApplyResources(this.optionRowFilterMode, "optionRowFilterMode");
            this.optionRowFilterMode.Name = "optionRowFilterMode";
            // 
            // cmbRowFilterAction
            // 
            resources.ApplyResources(this.cmbRowFilterAction, "cmbRowFilterAction");
            this.cmbRowFilterAction.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbRowFilterAction.Name = "cmbRowFilterAction";
            // 
            // checkAllowRowFiltering
            // 
            resources.ApplyResources(this.checkAllowRowFiltering, "checkAllowRowFiltering");
            this.checkAllowRowFiltering.Checked = true;
            this.checkAllowRowFiltering.CheckState = System.Windows.Forms.CheckState.Checked;
            this.checkAllowRowFiltering.Name = "checkAllowRowFiltering";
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
            // RowFiltering
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "RowFiltering";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gbxFilterInCells)).EndInit();
            this.gbxFilterInCells.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gbxFilterMode)).EndInit();
            this.gbxFilterMode.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.optionRowFilterMode)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbRowFilterAction)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkAllowRowFiltering)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
		#endregion
	    #endregion //Generated code
    }
}
