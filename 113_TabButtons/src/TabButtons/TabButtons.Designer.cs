namespace TabButtons
{
    public partial class TabButtons : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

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

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TabButtons));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.ultraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.tbSharedPane = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.chkAllowTabClosing = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.gbxTabLayoutStyles = new Infragistics.Win.Misc.UltraGroupBox();
            this.optionScrollBtnTypes = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.gbxSelectiveOptions = new Infragistics.Win.Misc.UltraGroupBox();
            this.gbxScrollTrack = new Infragistics.Win.Misc.UltraGroupBox();
            this.lblScrollTrack = new Infragistics.Win.Misc.UltraLabel();
            this.scrollTrackBar = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.chkThumb = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkNextPrevPage = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkNextPrevTab = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkFirstLastTab = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.cmbScrollButtons = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblScrollBtn = new Infragistics.Win.Misc.UltraLabel();
            this.cmbCloseBtnLocation = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblCloseBtnLocation = new Infragistics.Win.Misc.UltraLabel();
            this.cmbNewTabBtnLocation = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblNewTabBtnLocation = new Infragistics.Win.Misc.UltraLabel();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).BeginInit();
            this.ultraTabControl1.SuspendLayout();
            this.ultraTabSharedControlsPage1.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbSharedPane)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkAllowTabClosing)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxTabLayoutStyles)).BeginInit();
            this.gbxTabLayoutStyles.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.optionScrollBtnTypes)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxSelectiveOptions)).BeginInit();
            this.gbxSelectiveOptions.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gbxScrollTrack)).BeginInit();
            this.gbxScrollTrack.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.scrollTrackBar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkThumb)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPrevPage)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPrevTab)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkFirstLastTab)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbScrollButtons)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCloseBtnLocation)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbNewTabBtnLocation)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.Caption = "";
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
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.ultraTabControl1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraTabControl1
            // 
            resources.ApplyResources(this.ultraTabControl1, "ultraTabControl1");
            this.ultraTabControl1.Controls.Add(this.ultraTabSharedControlsPage1);
            this.ultraTabControl1.Name = "ultraTabControl1";
            this.ultraTabControl1.SharedControls.AddRange(new System.Windows.Forms.Control[] {
            this.tableLayoutPanel1});
            this.ultraTabControl1.SharedControlsPage = this.ultraTabSharedControlsPage1;
            this.ultraTabControl1.AfterNewTabButtonClicked += new Infragistics.Win.UltraWinTabControl.AfterNewTabButtonClickedEventHandler(this.ultraTabControl1_AfterNewTabButtonClicked);
            // 
            // ultraTabSharedControlsPage1
            // 
            this.ultraTabSharedControlsPage1.Controls.Add(this.tableLayoutPanel1);
            resources.ApplyResources(this.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1");
            this.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1";
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.tbSharedPane, 1, 1);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // tbSharedPane
            // 
            resources.ApplyResources(this.tbSharedPane, "tbSharedPane");
            this.tbSharedPane.Name = "tbSharedPane";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 232;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.AutoScrollMinSize = new System.Drawing.Size(0, 550);
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.chkAllowTabClosing);
            this.PanelRight.ClientArea.Controls.Add(this.gbxTabLayoutStyles);
            this.PanelRight.ClientArea.Controls.Add(this.cmbScrollButtons);
            this.PanelRight.ClientArea.Controls.Add(this.lblScrollBtn);
            this.PanelRight.ClientArea.Controls.Add(this.cmbCloseBtnLocation);
            this.PanelRight.ClientArea.Controls.Add(this.lblCloseBtnLocation);
            this.PanelRight.ClientArea.Controls.Add(this.cmbNewTabBtnLocation);
            this.PanelRight.ClientArea.Controls.Add(this.lblNewTabBtnLocation);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // chkAllowTabClosing
            // 
            resources.ApplyResources(this.chkAllowTabClosing, "chkAllowTabClosing");
            this.chkAllowTabClosing.Name = "chkAllowTabClosing";
            // 
            // gbxTabLayoutStyles
            // 
            this.gbxTabLayoutStyles.Controls.Add(this.optionScrollBtnTypes);
            this.gbxTabLayoutStyles.Controls.Add(this.gbxSelectiveOptions);
            resources.ApplyResources(this.gbxTabLayoutStyles, "gbxTabLayoutStyles");
            this.gbxTabLayoutStyles.Name = "gbxTabLayoutStyles";
            // 
            // optionScrollBtnTypes
            // 
            this.optionScrollBtnTypes.BackColor = System.Drawing.Color.Transparent;
            this.optionScrollBtnTypes.BackColorInternal = System.Drawing.Color.Transparent;
            this.optionScrollBtnTypes.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.optionScrollBtnTypes.CheckedIndex = 1;
            valueListItem3.DataValue = "Selective Options";
            resources.ApplyResources(valueListItem3, "valueListItem3");
            valueListItem3.ForceApplyResources = "";
            valueListItem2.CheckState = System.Windows.Forms.CheckState.Checked;
            valueListItem2.DataValue = "Default";
            resources.ApplyResources(valueListItem2, "valueListItem2");
            valueListItem2.ForceApplyResources = "";
            this.optionScrollBtnTypes.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem3,
            valueListItem2});
            this.optionScrollBtnTypes.ItemSpacingHorizontal = 4;
            resources.ApplyResources(this.optionScrollBtnTypes, "optionScrollBtnTypes");
            this.optionScrollBtnTypes.Name = "optionScrollBtnTypes";
            // 
            // gbxSelectiveOptions
            // 
            this.gbxSelectiveOptions.Controls.Add(this.gbxScrollTrack);
            this.gbxSelectiveOptions.Controls.Add(this.chkThumb);
            this.gbxSelectiveOptions.Controls.Add(this.chkNextPrevPage);
            this.gbxSelectiveOptions.Controls.Add(this.chkNextPrevTab);
            this.gbxSelectiveOptions.Controls.Add(this.chkFirstLastTab);
            resources.ApplyResources(this.gbxSelectiveOptions, "gbxSelectiveOptions");
            this.gbxSelectiveOptions.Name = "gbxSelectiveOptions";
            // 
            // gbxScrollTrack
            // 
            this.gbxScrollTrack.Controls.Add(this.lblScrollTrack);
            this.gbxScrollTrack.Controls.Add(this.scrollTrackBar);
            resources.ApplyResources(this.gbxScrollTrack, "gbxScrollTrack");
            this.gbxScrollTrack.Name = "gbxScrollTrack";
            // 
            // lblScrollTrack
            // 
            resources.ApplyResources(this.lblScrollTrack, "lblScrollTrack");
            this.lblScrollTrack.Name = "lblScrollTrack";
            // 
            // scrollTrackBar
            // 
            resources.ApplyResources(this.scrollTrackBar, "scrollTrackBar");
            this.scrollTrackBar.MaxValue = 200;
            this.scrollTrackBar.Name = "scrollTrackBar";
            this.scrollTrackBar.TrackClickAction = Infragistics.Win.UltraWinEditors.TrackClickAction.JumpTo;
            this.scrollTrackBar.Value = 25;
            this.scrollTrackBar.ValueObject = 25;
            // 
            // chkThumb
            // 
            resources.ApplyResources(this.chkThumb, "chkThumb");
            this.chkThumb.Name = "chkThumb";
            // 
            // chkNextPrevPage
            // 
            resources.ApplyResources(this.chkNextPrevPage, "chkNextPrevPage");
            this.chkNextPrevPage.Name = "chkNextPrevPage";
            // 
            // chkNextPrevTab
            // 
            resources.ApplyResources(this.chkNextPrevTab, "chkNextPrevTab");
            this.chkNextPrevTab.Name = "chkNextPrevTab";
            // 
            // chkFirstLastTab
            // 
            resources.ApplyResources(this.chkFirstLastTab, "chkFirstLastTab");
            this.chkFirstLastTab.Name = "chkFirstLastTab";
            // 
            // cmbScrollButtons
            // 
            this.cmbScrollButtons.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbScrollButtons, "cmbScrollButtons");
            this.cmbScrollButtons.Name = "cmbScrollButtons";
            // 
            // lblScrollBtn
            // 
            resources.ApplyResources(this.lblScrollBtn, "lblScrollBtn");
            this.lblScrollBtn.Name = "lblScrollBtn";
            // 
            // cmbCloseBtnLocation
            // 
            this.cmbCloseBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbCloseBtnLocation, "cmbCloseBtnLocation");
            this.cmbCloseBtnLocation.Name = "cmbCloseBtnLocation";
            // 
            // lblCloseBtnLocation
            // 
            resources.ApplyResources(this.lblCloseBtnLocation, "lblCloseBtnLocation");
            this.lblCloseBtnLocation.Name = "lblCloseBtnLocation";
            // 
            // cmbNewTabBtnLocation
            // 
            this.cmbNewTabBtnLocation.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            resources.ApplyResources(this.cmbNewTabBtnLocation, "cmbNewTabBtnLocation");
            this.cmbNewTabBtnLocation.Name = "cmbNewTabBtnLocation";
            // 
            // lblNewTabBtnLocation
            // 
            resources.ApplyResources(this.lblNewTabBtnLocation, "lblNewTabBtnLocation");
            this.lblNewTabBtnLocation.Name = "lblNewTabBtnLocation";
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 100;
            // 
            // PanelTop.ClientArea
            // 
            this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
            resources.ApplyResources(this.PanelTop, "PanelTop");
            this.PanelTop.Name = "PanelTop";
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
            // TabButtons
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "TabButtons";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraTabControl1)).EndInit();
            this.ultraTabControl1.ResumeLayout(false);
            this.ultraTabSharedControlsPage1.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbSharedPane)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkAllowTabClosing)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxTabLayoutStyles)).EndInit();
            this.gbxTabLayoutStyles.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.optionScrollBtnTypes)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxSelectiveOptions)).EndInit();
            this.gbxSelectiveOptions.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gbxScrollTrack)).EndInit();
            this.gbxScrollTrack.ResumeLayout(false);
            this.gbxScrollTrack.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.scrollTrackBar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkThumb)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPrevPage)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkNextPrevTab)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkFirstLastTab)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbScrollButtons)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCloseBtnLocation)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbNewTabBtnLocation)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion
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
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkAllowTabClosing;
        private Infragistics.Win.Misc.UltraGroupBox gbxTabLayoutStyles;
        private Infragistics.Win.UltraWinEditors.UltraOptionSet optionScrollBtnTypes;
        private Infragistics.Win.Misc.UltraGroupBox gbxSelectiveOptions;
        private Infragistics.Win.Misc.UltraGroupBox gbxScrollTrack;
        private Infragistics.Win.Misc.UltraLabel lblScrollTrack;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar scrollTrackBar;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkThumb;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkNextPrevPage;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkNextPrevTab;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkFirstLastTab;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbScrollButtons;
        private Infragistics.Win.Misc.UltraLabel lblScrollBtn;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCloseBtnLocation;
        private Infragistics.Win.Misc.UltraLabel lblCloseBtnLocation;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbNewTabBtnLocation;
        private Infragistics.Win.Misc.UltraLabel lblNewTabBtnLocation;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Win.UltraWinTabControl.UltraTabControl ultraTabControl1;
        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage ultraTabSharedControlsPage1;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
        private Infragistics.Win.UltraWinEditors.UltraTextEditor tbSharedPane;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
    }
}
