namespace CardView {
    using System.Drawing;
    using System.Windows.Forms;
    using global::CardView.Data;
    using global::CardView.Properties;
    using Infragistics.Extension;
    using Infragistics.Shared;
    using Infragistics.Win;
    using Infragistics.Win.AppStyling;
    using Infragistics.Win.UltraWinForm;
    using Infragistics.Win.UltraWinGrid;
    using Padding = System.Windows.Forms.Padding;
    
    
    public partial class CardView {
        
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
        
        private Infragistics.Win.UltraWinGrid.UltraGrid ultraGrid1;
        
        private Infragistics.Win.Misc.UltraLabel lblSelectTheme;
        
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbAppStyleLibrary;
        
        private Infragistics.Win.Misc.UltraGroupBox ultraGroupBox1;
        
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkBand0;
        
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkBand1;
        
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkCardScrolling;
        
        private Infragistics.Win.Misc.UltraLabel lblCardSettings;
        
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCardSettings;
        
        private Infragistics.Win.UltraWinEditors.UltraComboEditor cmbCardStyle;
        
        private Infragistics.Win.Misc.UltraLabel lblCardStyle;
        
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        
        protected override void Dispose(bool disposing) {
            if ((disposing && (this.components != null))) {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }
        
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance("Default", 5339993);
            Infragistics.Win.Appearance appearance6 = new Infragistics.Win.Appearance("Traditional", 5373876);
            Infragistics.Win.Appearance appearance7 = new Infragistics.Win.Appearance("Corporate", 5383080);
            Infragistics.Win.Appearance appearance8 = new Infragistics.Win.Appearance("Conservative", 5395779);
            Infragistics.Win.Appearance appearance9 = new Infragistics.Win.Appearance("3D", 5413547);
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance("Techno", 5421534);
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance("High Contrast - Green", 5435465);
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance("Borders Style 1", 5486041);
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance("Borders Style 2", 5989971);
            Infragistics.Win.Appearance appearance14 = new Infragistics.Win.Appearance("Borders Style 3", 5994339);
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance("Gradient Style 1", 5463811);
            Infragistics.Win.Appearance appearance16 = new Infragistics.Win.Appearance("Gradient Style 2", 6008847);
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance("Gradient Style 3", 6013402);
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(CardView));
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
            this.lblSelectTheme = new Infragistics.Win.Misc.UltraLabel();
            this.cmbAppStyleLibrary = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.chkBand0 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkBand1 = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkCardScrolling = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.lblCardSettings = new Infragistics.Win.Misc.UltraLabel();
            this.cmbCardSettings = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.cmbCardStyle = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.lblCardStyle = new Infragistics.Win.Misc.UltraLabel();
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
            ((System.ComponentModel.ISupportInitialize)(this.cmbAppStyleLibrary)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
            this.ultraGroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkBand0)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkBand1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkCardScrolling)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCardSettings)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCardStyle)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.MenuButtonControlBox;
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
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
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
            this.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            this.ultraGrid1.Name = "ultraGrid1";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            appearance1.Image = ((object)(resources.GetObject("appearance1.Image")));
            this.SplitterRight.ButtonAppearance = appearance1;
            appearance2.Image = ((object)(resources.GetObject("appearance2.Image")));
            this.SplitterRight.CollapsedButtonAppearance = appearance2;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 224;
            // 
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            // 
            // PanelRight.ClientArea
            // 
            this.PanelRight.ClientArea.Controls.Add(this.lblSelectTheme);
            this.PanelRight.ClientArea.Controls.Add(this.cmbAppStyleLibrary);
            this.PanelRight.ClientArea.Controls.Add(this.ultraGroupBox1);
            this.PanelRight.ClientArea.Controls.Add(this.chkCardScrolling);
            this.PanelRight.ClientArea.Controls.Add(this.lblCardSettings);
            this.PanelRight.ClientArea.Controls.Add(this.cmbCardSettings);
            this.PanelRight.ClientArea.Controls.Add(this.cmbCardStyle);
            this.PanelRight.ClientArea.Controls.Add(this.lblCardStyle);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // lblSelectTheme
            // 
            resources.ApplyResources(this.lblSelectTheme, "lblSelectTheme");
            this.lblSelectTheme.Name = "lblSelectTheme";
            // 
            // cmbAppStyleLibrary
            // 
            resources.ApplyResources(this.cmbAppStyleLibrary, "cmbAppStyleLibrary");
            this.cmbAppStyleLibrary.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbAppStyleLibrary.Name = "cmbAppStyleLibrary";
            // 
            // ultraGroupBox1
            // 
            resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
            this.ultraGroupBox1.Controls.Add(this.chkBand0);
            this.ultraGroupBox1.Controls.Add(this.chkBand1);
            this.ultraGroupBox1.Name = "ultraGroupBox1";
            // 
            // chkBand0
            // 
            this.chkBand0.Checked = true;
            this.chkBand0.CheckState = System.Windows.Forms.CheckState.Checked;
            resources.ApplyResources(this.chkBand0, "chkBand0");
            this.chkBand0.Name = "chkBand0";
            this.chkBand0.Tag = "0";
            // 
            // chkBand1
            // 
            resources.ApplyResources(this.chkBand1, "chkBand1");
            this.chkBand1.Name = "chkBand1";
            this.chkBand1.Tag = "1";
            // 
            // chkCardScrolling
            // 
            appearance3.FontData.Name = ((string)(resources.GetObject("resource.Name")));
            appearance3.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints")));
            resources.ApplyResources(appearance3, "appearance3");
            this.chkCardScrolling.Appearance = appearance3;
            this.chkCardScrolling.CheckAlign = System.Drawing.ContentAlignment.TopLeft;
            resources.ApplyResources(this.chkCardScrolling, "chkCardScrolling");
            this.chkCardScrolling.Name = "chkCardScrolling";
            // 
            // lblCardSettings
            // 
            appearance4.FontData.Name = ((string)(resources.GetObject("resource.Name1")));
            appearance4.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints1")));
            this.lblCardSettings.Appearance = appearance4;
            resources.ApplyResources(this.lblCardSettings, "lblCardSettings");
            this.lblCardSettings.Name = "lblCardSettings";
            // 
            // cmbCardSettings
            // 
            resources.ApplyResources(this.cmbCardSettings, "cmbCardSettings");
            this.cmbCardSettings.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbCardSettings.Name = "cmbCardSettings";
            // 
            // cmbCardStyle
            // 
            resources.ApplyResources(this.cmbCardStyle, "cmbCardStyle");
            this.cmbCardStyle.Appearances.Add(appearance5);
            this.cmbCardStyle.Appearances.Add(appearance6);
            this.cmbCardStyle.Appearances.Add(appearance7);
            this.cmbCardStyle.Appearances.Add(appearance8);
            this.cmbCardStyle.Appearances.Add(appearance9);
            this.cmbCardStyle.Appearances.Add(appearance10);
            this.cmbCardStyle.Appearances.Add(appearance11);
            this.cmbCardStyle.Appearances.Add(appearance12);
            this.cmbCardStyle.Appearances.Add(appearance13);
            this.cmbCardStyle.Appearances.Add(appearance14);
            this.cmbCardStyle.Appearances.Add(appearance15);
            this.cmbCardStyle.Appearances.Add(appearance16);
            this.cmbCardStyle.Appearances.Add(appearance17);
            this.cmbCardStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
            this.cmbCardStyle.Name = "cmbCardStyle";
            // 
            // lblCardStyle
            // 
            appearance18.FontData.Name = ((string)(resources.GetObject("resource.Name2")));
            appearance18.FontData.SizeInPoints = ((float)(resources.GetObject("resource.SizeInPoints2")));
            this.lblCardStyle.Appearance = appearance18;
            resources.ApplyResources(this.lblCardStyle, "lblCardStyle");
            this.lblCardStyle.Name = "lblCardStyle";
            // 
            // SplitterTop
            // 
            this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
            appearance19.Image = ((object)(resources.GetObject("appearance19.Image")));
            this.SplitterTop.ButtonAppearance = appearance19;
            appearance20.Image = ((object)(resources.GetObject("appearance20.Image")));
            this.SplitterTop.CollapsedButtonAppearance = appearance20;
            resources.ApplyResources(this.SplitterTop, "SplitterTop");
            this.SplitterTop.Name = "SplitterTop";
            this.SplitterTop.RestoreExtent = 90;
            // 
            // PanelTop
            // 
            this.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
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
            // $this
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "CardView";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGrid1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.cmbAppStyleLibrary)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
            this.ultraGroupBox1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkBand0)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkBand1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkCardScrolling)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCardSettings)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cmbCardStyle)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
    }
}
