namespace BindingDynamicData
{
    /// <summary>
    ///Represents the main page for this sample.
    /// </summary>
    partial class SampleForm
    {
        #region Global variables

        /// <summary>
        /// Container for the form's components.
        /// </summary>
        private System.ComponentModel.IContainer components;

        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;

        #endregion //Global variables

        #region Dispose
        /// <summary>
        /// Disposes the listed components.
        /// </summary>
        /// <param name="disposing">boolean value for disposing</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion //Dispose

        #region Component Designer generated code
        /// <summary>
        /// Provides initialization of sample form design.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(BindingDynamicData.SampleForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.btnReset = new Infragistics.Win.Misc.UltraButton();
            this.btnBind = new Infragistics.Win.Misc.UltraButton();
            this.gbxVolumeChart = new Infragistics.Win.Misc.UltraGroupBox();
            this.utbVolumeChartRange = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblVolumeChartRange = new Infragistics.Win.Misc.UltraLabel();
            this.utbVolumeChartStart = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblVolumeChartStart = new Infragistics.Win.Misc.UltraLabel();
            this.gbxPriceChart = new Infragistics.Win.Misc.UltraGroupBox();
            this.utbPriceChartRange = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblPriceChartRange = new Infragistics.Win.Misc.UltraLabel();
            this.utbPriceChartStart = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblPriceChartStart = new Infragistics.Win.Misc.UltraLabel();
            this.utbDataPoints = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblDataPoints = new Infragistics.Win.Misc.UltraLabel();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gbxVolumeChart)).BeginInit();
            this.gbxVolumeChart.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbVolumeChartRange)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbVolumeChartStart)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxPriceChart)).BeginInit();
            this.gbxPriceChart.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbPriceChartRange)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbPriceChartStart)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbDataPoints)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard;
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
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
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
            this.PanelRight.ClientArea.Controls.Add(this.btnReset);
            this.PanelRight.ClientArea.Controls.Add(this.btnBind);
            this.PanelRight.ClientArea.Controls.Add(this.gbxVolumeChart);
            this.PanelRight.ClientArea.Controls.Add(this.gbxPriceChart);
            this.PanelRight.ClientArea.Controls.Add(this.utbDataPoints);
            this.PanelRight.ClientArea.Controls.Add(this.lblDataPoints);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // btnReset
            // 
            resources.ApplyResources(this.btnReset, "btnReset");
            this.btnReset.Name = "btnReset";
            this.btnReset.ShowFocusRect = false;
            // 
            // btnBind
            // 
            resources.ApplyResources(this.btnBind, "btnBind");
            this.btnBind.Name = "btnBind";
            this.btnBind.ShowFocusRect = false;
            // 
            // gbxVolumeChart
            // 
            resources.ApplyResources(this.gbxVolumeChart, "gbxVolumeChart");
            this.gbxVolumeChart.Controls.Add(this.utbVolumeChartRange);
            this.gbxVolumeChart.Controls.Add(this.lblVolumeChartRange);
            this.gbxVolumeChart.Controls.Add(this.utbVolumeChartStart);
            this.gbxVolumeChart.Controls.Add(this.lblVolumeChartStart);
            this.gbxVolumeChart.Name = "gbxVolumeChart";
            // 
            // utbVolumeChartRange
            // 
            resources.ApplyResources(this.utbVolumeChartRange, "utbVolumeChartRange");
            this.utbVolumeChartRange.Name = "utbVolumeChartRange";
            // 
            // lblVolumeChartRange
            // 
            resources.ApplyResources(appearance1, "appearance1");
            this.lblVolumeChartRange.Appearance = appearance1;
            resources.ApplyResources(this.lblVolumeChartRange, "lblVolumeChartRange");
            this.lblVolumeChartRange.Name = "lblVolumeChartRange";
            // 
            // utbVolumeChartStart
            // 
            resources.ApplyResources(this.utbVolumeChartStart, "utbVolumeChartStart");
            this.utbVolumeChartStart.Name = "utbVolumeChartStart";
            // 
            // lblVolumeChartStart
            // 
            resources.ApplyResources(appearance2, "appearance2");
            this.lblVolumeChartStart.Appearance = appearance2;
            resources.ApplyResources(this.lblVolumeChartStart, "lblVolumeChartStart");
            this.lblVolumeChartStart.Name = "lblVolumeChartStart";
            // 
            // gbxPriceChart
            // 
            resources.ApplyResources(this.gbxPriceChart, "gbxPriceChart");
            this.gbxPriceChart.Controls.Add(this.utbPriceChartRange);
            this.gbxPriceChart.Controls.Add(this.lblPriceChartRange);
            this.gbxPriceChart.Controls.Add(this.utbPriceChartStart);
            this.gbxPriceChart.Controls.Add(this.lblPriceChartStart);
            this.gbxPriceChart.Name = "gbxPriceChart";
            // 
            // utbPriceChartRange
            // 
            resources.ApplyResources(this.utbPriceChartRange, "utbPriceChartRange");
            this.utbPriceChartRange.Name = "utbPriceChartRange";
            // 
            // lblPriceChartRange
            // 
            resources.ApplyResources(appearance3, "appearance3");
            this.lblPriceChartRange.Appearance = appearance3;
            resources.ApplyResources(this.lblPriceChartRange, "lblPriceChartRange");
            this.lblPriceChartRange.Name = "lblPriceChartRange";
            // 
            // utbPriceChartStart
            // 
            resources.ApplyResources(this.utbPriceChartStart, "utbPriceChartStart");
            this.utbPriceChartStart.Name = "utbPriceChartStart";
            // 
            // lblPriceChartStart
            // 
            resources.ApplyResources(appearance4, "appearance4");
            this.lblPriceChartStart.Appearance = appearance4;
            resources.ApplyResources(this.lblPriceChartStart, "lblPriceChartStart");
            this.lblPriceChartStart.Name = "lblPriceChartStart";
            // 
            // utbDataPoints
            // 
            resources.ApplyResources(this.utbDataPoints, "utbDataPoints");
            this.utbDataPoints.Name = "utbDataPoints";
            // 
            // lblDataPoints
            // 
            resources.ApplyResources(appearance5, "appearance5");
            this.lblDataPoints.Appearance = appearance5;
            resources.ApplyResources(this.lblDataPoints, "lblDataPoints");
            this.lblDataPoints.Name = "lblDataPoints";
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
            resources.ApplyResources(this.sampleInfo, "sampleInfo");
            this.sampleInfo.BackColor = System.Drawing.Color.Transparent;
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = resources.GetString("sampleInfo.SampleCodeCSharp");
            this.sampleInfo.SampleCodeVBasic = null;
            this.sampleInfo.SampleDescription = null;
            this.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>";
            // 
            // SampleForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "BindingDynamicData";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ClientArea.PerformLayout();
            this.PanelRight.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gbxVolumeChart)).EndInit();
            this.gbxVolumeChart.ResumeLayout(false);
            this.gbxVolumeChart.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbVolumeChartRange)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbVolumeChartStart)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gbxPriceChart)).EndInit();
            this.gbxPriceChart.ResumeLayout(false);
            this.gbxPriceChart.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbPriceChartRange)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbPriceChartStart)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbDataPoints)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ClientArea.PerformLayout();
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion //Component Designer generated code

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
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        private Infragistics.Win.Misc.UltraGroupBox gbxVolumeChart;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbVolumeChartRange;
        private Infragistics.Win.Misc.UltraLabel lblVolumeChartRange;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbVolumeChartStart;
        private Infragistics.Win.Misc.UltraLabel lblVolumeChartStart;
        private Infragistics.Win.Misc.UltraGroupBox gbxPriceChart;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbPriceChartRange;
        private Infragistics.Win.Misc.UltraLabel lblPriceChartRange;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbPriceChartStart;
        private Infragistics.Win.Misc.UltraLabel lblPriceChartStart;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar utbDataPoints;
        private Infragistics.Win.Misc.UltraLabel lblDataPoints;
        private Infragistics.Win.Misc.UltraButton btnBind;
        private Infragistics.Win.Misc.UltraButton btnReset;   
    }
}
