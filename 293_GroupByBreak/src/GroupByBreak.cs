/*
 * Loads country records from an XML file into an Infragistics grid grouped by CountryName, and
 * lets the user change how that column is grouped and how far group-by rows and their expansion
 * indicators are indented. The constructor builds the controls and then hooks the load, combo,
 * layout and track bar events. On load, InitializeForm fills the combo with the GroupByMode names
 * before the table is bound, and binding it drives InitializeLayout. That handler adds the
 * group-by column, selects FirstCharacter, expands the rows and seeds both track bars. The
 * ValueChanged handlers push each choice onto band 0 and refresh the matching label.
 */
using Infragistics.Shared;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinGrid;
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace GroupByBreak
{
    public class GroupByBreak : Form
    {
        /// <summary>
        /// Container created in InitializeComponent and handed to the form manager, so Dispose
        /// releases it with the form.
        /// </summary>
        private IContainer components;

        public GroupByBreak()
        {
            // Controls exist only after this call, so the handlers below must be attached
            // afterwards; the designer's starting track bar values of 1 are set before attachment
            // and reach neither the grid nor the labels.
            InitializeComponent();
            this.Load += new EventHandler(Form1Load);
            this.cmbGroupByMode.ValueChanged += new EventHandler(cmbGroupByMode_ValueChanged);
            this.ultraGrid1.InitializeLayout += new InitializeLayoutEventHandler(ultraGrid1_InitializeLayout);
            this.IndentGroupByRow.ValueChanged += new EventHandler(IndentGroupByRow_ValueChanged);
            this.IndentGroupByRowExpansion.ValueChanged += new EventHandler(IndentGroupByRowExpansion_ValueChanged);
        }

        #region Event Handlers

        /// <summary>
        /// Event handler on form load to load the country data
        /// </summary>
        private void Form1Load(object sender, System.EventArgs e)
        {
            // Runs before binding so the combo already has rows when InitializeLayout selects one
            // from them.
            this.InitializeForm();

            // Load the data.
            DataSet dataSet1 = new DataSet();
            // The relative path resolves against the process working directory, so the file must
            // sit at that location at run time.
            dataSet1.ReadXml(@"..\Data\CountryData.xml");

            //Binds the Datasource to the Grid.
            this.ultraGrid1.DataSource = dataSet1.Tables[0];
        }

        private void cmbGroupByMode_ValueChanged(object sender, EventArgs e)
        {
            // The list stays empty until InitializeLayout adds CountryName, and that column is the
            // only entry placed at index 0 here. Enum.Parse matches because the combo text comes
            // from Enum.GetNames.
            if (this.ultraGrid1.DisplayLayout.Bands[0].SortedColumns.Count > 0)
            {
                this.ultraGrid1.DisplayLayout.Bands[0].SortedColumns[0].GroupByMode =
                (GroupByMode)Enum.Parse(typeof(GroupByMode), this.cmbGroupByMode.Text);
            }
        }

        void ultraGrid1_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            // Sorts CountryName ascending (false) and groups by it (true), which is what creates
            // the group-by rows.
            this.ultraGrid1.DisplayLayout.Bands[0].SortedColumns.Add("CountryName", false, true);

            // If no row reads "FirstCharacter", FirstOrDefault yields 0 and the first mode is
            // selected instead.
            int indexOfFirstCharacter = this.cmbGroupByMode.Rows.Where(row => row.Cells[0].Text == "FirstCharacter").Select(row => row.Index).FirstOrDefault();

            if (this.cmbGroupByMode.Rows.Count > 0)
            {
                this.cmbGroupByMode.SelectedRow = this.cmbGroupByMode.Rows[indexOfFirstCharacter];
            }

            this.ultraGrid1.DisplayLayout.Rows.ExpandAll(false);

            // Starts expansion indicators two units in from the default of 1.
            this.IndentGroupByRowExpansion.Value = 2;
            
            if (this.IndentGroupByRow != null)
            {
                // Copies the band's resolved default indentation into the slider so its starting
                // position matches what the grid draws.
                this.IndentGroupByRow.Value = this.ultraGrid1.DisplayLayout.Bands[0].IndentationGroupByRowResolved;
            }
        }

        private void IndentGroupByRowExpansion_ValueChanged(object sender, EventArgs e)
        {
            int value = this.IndentGroupByRowExpansion.Value;

            // The track bar's MaxValue of 40 caps the indentation set here.
            this.ultraGrid1.DisplayLayout.Bands[0].IndentationGroupByRowExpansionIndicator = value;

            // Label reads the resource text followed by the number, e.g. the prefix then "2".
            this.lblIndentExpansion.Text = string.Format("{0} {1}",Properties.Resources.IndentExpansionIndicators,value);
        }

        private void IndentGroupByRow_ValueChanged(object sender, EventArgs e)
        {
            int value = this.IndentGroupByRow.Value;

            this.ultraGrid1.DisplayLayout.Bands[0].IndentationGroupByRow = value;

            this.lblIndentGroupBy.Text = string.Format("{0} {1}", Properties.Resources.IndentGroupByRow, value);
        }
        #endregion //Event Handlers

        #region Utility Methods
        public void InitializeForm()
        {
            // Set the title
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;

            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            // Binds the enum names only once, so a repeated call keeps the existing list.
            if (this.cmbGroupByMode.DataSource == null)
            {
                this.cmbGroupByMode.DataSource = Enum.GetNames(typeof(GroupByMode));
            }
            
            if (this.cmbGroupByMode.Rows.Count > 0)
            {
                // Provisional choice; InitializeLayout replaces it with FirstCharacter once data
                // is bound.
                this.cmbGroupByMode.SelectedRow = this.cmbGroupByMode.Rows[0];
            }

            this.lblGroupByMode.Font = new Font(FontFamily.GenericSansSerif, 10f);
            this.lblIndentExpansion.Font= new Font(FontFamily.GenericSansSerif, 10f);
            this.lblIndentGroupBy.Font= new Font(FontFamily.GenericSansSerif, 10f);
        }
        #endregion //Utility Methods

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// BeginInit and SuspendLayout calls at the top are paired with EndInit and ResumeLayout at
        /// the end, so property setup happens without intermediate layout passes.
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
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GroupByBreak));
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
            this.lblGroupByMode = new Infragistics.Win.Misc.UltraLabel();
            this.lblIndentGroupBy = new Infragistics.Win.Misc.UltraLabel();
            this.lblIndentExpansion = new Infragistics.Win.Misc.UltraLabel();
            this.IndentGroupByRow = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.IndentGroupByRowExpansion = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.cmbGroupByMode = new Infragistics.Win.UltraWinGrid.UltraCombo();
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
            ((System.ComponentModel.ISupportInitialize)(this.IndentGroupByRow)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.IndentGroupByRowExpansion)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbGroupByMode)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle=Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedBorderThickCaptionText;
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
            appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.ultraGrid1.DisplayLayout.Override.CellAppearance = appearance8;
            this.ultraGrid1.DisplayLayout.Override.CellClickAction=Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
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
            this.ultraGrid1.DisplayLayout.Override.RowSelectors=Infragistics.Win.DefaultableBoolean.False;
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
            this.PanelRight.ClientArea.Controls.Add(this.lblGroupByMode);
            this.PanelRight.ClientArea.Controls.Add(this.lblIndentGroupBy);
            this.PanelRight.ClientArea.Controls.Add(this.lblIndentExpansion);
            this.PanelRight.ClientArea.Controls.Add(this.IndentGroupByRow);
            this.PanelRight.ClientArea.Controls.Add(this.IndentGroupByRowExpansion);
            this.PanelRight.ClientArea.Controls.Add(this.cmbGroupByMode);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // lblGroupByMode
            // 
            resources.ApplyResources(this.lblGroupByMode, "lblGroupByMode");
            this.lblGroupByMode.Name = "lblGroupByMode";
            // 
            // lblIndentGroupBy
            // 
            resources.ApplyResources(this.lblIndentGroupBy, "lblIndentGroupBy");
            resources.ApplyResources(appearance13, "appearance13");
            this.lblIndentGroupBy.Appearance = appearance13;
            this.lblIndentGroupBy.Name = "lblIndentGroupBy";
            // 
            // lblIndentExpansion
            // 
            resources.ApplyResources(this.lblIndentExpansion, "lblIndentExpansion");
            resources.ApplyResources(appearance14, "appearance14");
            this.lblIndentExpansion.Appearance = appearance14;
            this.lblIndentExpansion.Name = "lblIndentExpansion";
            // 
            // IndentGroupByRow
            // 
            resources.ApplyResources(this.IndentGroupByRow, "IndentGroupByRow");
            this.IndentGroupByRow.MaxValue = 40;
            this.IndentGroupByRow.Name = "IndentGroupByRow";
            this.IndentGroupByRow.Value = 1;
            this.IndentGroupByRow.ValueObject = ((object)(1));
            // 
            // IndentGroupByRowExpansion
            // 
            resources.ApplyResources(this.IndentGroupByRowExpansion, "IndentGroupByRowExpansion");
            this.IndentGroupByRowExpansion.MaxValue = 40;
            this.IndentGroupByRowExpansion.Name = "IndentGroupByRowExpansion";
            this.IndentGroupByRowExpansion.Value = 1;
            this.IndentGroupByRowExpansion.ValueObject = ((object)(1));
            // 
            // cmbGroupByMode
            // 
            resources.ApplyResources(this.cmbGroupByMode, "cmbGroupByMode");
            appearance15.BackColor = System.Drawing.SystemColors.Window;
            appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.cmbGroupByMode.DisplayLayout.Appearance = appearance15;
            this.cmbGroupByMode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.cmbGroupByMode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance16.BorderColor = System.Drawing.SystemColors.Window;
            this.cmbGroupByMode.DisplayLayout.GroupByBox.Appearance = appearance16;
            appearance17.ForeColor = System.Drawing.SystemColors.GrayText;
            this.cmbGroupByMode.DisplayLayout.GroupByBox.BandLabelAppearance = appearance17;
            this.cmbGroupByMode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance18.BackColor2 = System.Drawing.SystemColors.Control;
            appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance18.ForeColor = System.Drawing.SystemColors.GrayText;
            this.cmbGroupByMode.DisplayLayout.GroupByBox.PromptAppearance = appearance18;
            this.cmbGroupByMode.DisplayLayout.MaxColScrollRegions = 1;
            this.cmbGroupByMode.DisplayLayout.MaxRowScrollRegions = 1;
            appearance19.BackColor = System.Drawing.SystemColors.Window;
            appearance19.ForeColor = System.Drawing.SystemColors.ControlText;
            this.cmbGroupByMode.DisplayLayout.Override.ActiveCellAppearance = appearance19;
            appearance20.BackColor = System.Drawing.SystemColors.Highlight;
            appearance20.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.cmbGroupByMode.DisplayLayout.Override.ActiveRowAppearance = appearance20;
            this.cmbGroupByMode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.cmbGroupByMode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance21.BackColor = System.Drawing.SystemColors.Window;
            this.cmbGroupByMode.DisplayLayout.Override.CardAreaAppearance = appearance21;
            appearance22.BorderColor = System.Drawing.Color.Silver;
            appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.cmbGroupByMode.DisplayLayout.Override.CellAppearance = appearance22;
            this.cmbGroupByMode.DisplayLayout.Override.CellClickAction=Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.cmbGroupByMode.DisplayLayout.Override.CellPadding = 0;
            appearance23.BackColor = System.Drawing.SystemColors.Control;
            appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance23.BorderColor = System.Drawing.SystemColors.Window;
            this.cmbGroupByMode.DisplayLayout.Override.GroupByRowAppearance = appearance23;
            resources.ApplyResources(appearance24, "appearance24");
            this.cmbGroupByMode.DisplayLayout.Override.HeaderAppearance = appearance24;
            this.cmbGroupByMode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.cmbGroupByMode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand;
            appearance25.BackColor = System.Drawing.SystemColors.Window;
            appearance25.BorderColor = System.Drawing.Color.Silver;
            this.cmbGroupByMode.DisplayLayout.Override.RowAppearance = appearance25;
            this.cmbGroupByMode.DisplayLayout.Override.RowSelectors=Infragistics.Win.DefaultableBoolean.False;
            appearance26.BackColor = System.Drawing.SystemColors.ControlLight;
            this.cmbGroupByMode.DisplayLayout.Override.TemplateAddRowAppearance=appearance26;
            this.cmbGroupByMode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.cmbGroupByMode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.cmbGroupByMode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy;
            this.cmbGroupByMode.DropDownStyle=Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList;
            this.cmbGroupByMode.Name = "cmbGroupByMode";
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
            this.sampleInfo.SampleTitle= "Code Sample Viewer";
            // 
            // GroupByBreak
            // 
            resources.ApplyResources(this, "$this");
            this.Name = "GroupByBreak";
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            // 
            // Form Designer Dock Manager Unbound Controls
            // 
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.IndentGroupByRow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.IndentGroupByRowExpansion)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbGroupByMode)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        private UltraFormManager ultraFormManager1;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
        private Infragistics.Win.UltraWinGrid.UltraCombo cmbGroupByMode;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar IndentGroupByRow;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar IndentGroupByRowExpansion;
        private Infragistics.Win.Misc.UltraLabel lblGroupByMode;
        private Infragistics.Win.Misc.UltraLabel lblIndentGroupBy;
        private Infragistics.Win.Misc.UltraLabel lblIndentExpansion;
        private Infragistics.Extension.SampleInfoControl sampleInfo;

        #endregion //Windows Form Designer generated code



    }
}
