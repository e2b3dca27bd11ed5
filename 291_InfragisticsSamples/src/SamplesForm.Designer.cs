namespace Infragistics.Samples
{
    partial class SamplesForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SamplesForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.ultraGeographicMap1 = new Infragistics.Win.DataVisualization.UltraGeographicMap();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.chkShapeSeries = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkPolylineSeries = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkScatterAreaSeries = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkContourLineSeries = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkProportionalSymbolSeries = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.chkTooltips = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.lblTooltips = new Infragistics.Win.Misc.UltraLabel();
            this.lblShapeSeries = new Infragistics.Win.Misc.UltraLabel();
            this.lblProportionalSymbolSeries = new Infragistics.Win.Misc.UltraLabel();
            this.lblContourLineSeries = new Infragistics.Win.Misc.UltraLabel();
            this.lblScatterAreaSeries = new Infragistics.Win.Misc.UltraLabel();
            this.lblPolylineSeries = new Infragistics.Win.Misc.UltraLabel();
            this.lblSymbolSeries = new Infragistics.Win.Misc.UltraLabel();
            this.lblImagery = new Infragistics.Win.Misc.UltraLabel();
            this.uceImagery = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.chkSymbolSeries = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ultraGeographicMap1)).BeginInit();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkShapeSeries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPolylineSeries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkScatterAreaSeries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkContourLineSeries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkProportionalSymbolSeries)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkTooltips)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.uceImagery)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSymbolSeries)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon;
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
            this.PanelCenter.ClientArea.Controls.Add(this.ultraGeographicMap1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // ultraGeographicMap1
            // 
            resources.ApplyResources(this.ultraGeographicMap1, "ultraGeographicMap1");
            this.ultraGeographicMap1.BackColor = System.Drawing.Color.White;
            this.ultraGeographicMap1.CrosshairPoint = new Infragistics.Win.DataVisualization.Point(double.NaN, double.NaN);
            this.ultraGeographicMap1.DragModifier = Infragistics.Win.DataVisualization.ModifierKeys.Control;
            this.ultraGeographicMap1.Name = "ultraGeographicMap1";
            this.ultraGeographicMap1.PreviewRect = new Infragistics.Win.DataVisualization.Rectangle(double.PositiveInfinity, double.PositiveInfinity, double.NegativeInfinity, double.NegativeInfinity);
            this.ultraGeographicMap1.TitleFontSize = 12D;
            this.ultraGeographicMap1.WindowRectMinWidth = 5E-06D;
            this.ultraGeographicMap1.WorldRect = new Infragistics.Win.DataVisualization.Rectangle(-180D, -85.05112878D, 360D, 170.10225756D);
            this.ultraGeographicMap1.XAxisId = new System.Guid("8ba83606-1f98-44f3-87fe-056fac6970c3");
            this.ultraGeographicMap1.YAxisId = new System.Guid("2dea1c71-473a-4c65-be3b-0006c0dc9fee");
            this.ultraGeographicMap1.Zoomable = true;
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
            this.PanelRight.ClientArea.Controls.Add(this.tableLayoutPanel1);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.chkShapeSeries, 3, 13);
            this.tableLayoutPanel1.Controls.Add(this.chkPolylineSeries, 3, 11);
            this.tableLayoutPanel1.Controls.Add(this.chkScatterAreaSeries, 3, 9);
            this.tableLayoutPanel1.Controls.Add(this.chkContourLineSeries, 3, 7);
            this.tableLayoutPanel1.Controls.Add(this.chkProportionalSymbolSeries, 3, 5);
            this.tableLayoutPanel1.Controls.Add(this.chkTooltips, 3, 15);
            this.tableLayoutPanel1.Controls.Add(this.lblTooltips, 1, 15);
            this.tableLayoutPanel1.Controls.Add(this.lblShapeSeries, 1, 13);
            this.tableLayoutPanel1.Controls.Add(this.lblProportionalSymbolSeries, 1, 5);
            this.tableLayoutPanel1.Controls.Add(this.lblContourLineSeries, 1, 7);
            this.tableLayoutPanel1.Controls.Add(this.lblScatterAreaSeries, 1, 9);
            this.tableLayoutPanel1.Controls.Add(this.lblPolylineSeries, 1, 11);
            this.tableLayoutPanel1.Controls.Add(this.lblSymbolSeries, 1, 3);
            this.tableLayoutPanel1.Controls.Add(this.lblImagery, 1, 1);
            this.tableLayoutPanel1.Controls.Add(this.uceImagery, 3, 1);
            this.tableLayoutPanel1.Controls.Add(this.chkSymbolSeries, 3, 3);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // chkShapeSeries
            // 
            resources.ApplyResources(this.chkShapeSeries, "chkShapeSeries");
            this.chkShapeSeries.Name = "chkShapeSeries";
            // 
            // chkPolylineSeries
            // 
            resources.ApplyResources(this.chkPolylineSeries, "chkPolylineSeries");
            this.chkPolylineSeries.Name = "chkPolylineSeries";
            // 
            // chkScatterAreaSeries
            // 
            resources.ApplyResources(this.chkScatterAreaSeries, "chkScatterAreaSeries");
            this.chkScatterAreaSeries.Name = "chkScatterAreaSeries";
            // 
            // chkContourLineSeries
            // 
            resources.ApplyResources(this.chkContourLineSeries, "chkContourLineSeries");
            this.chkContourLineSeries.Name = "chkContourLineSeries";
            // 
            // chkProportionalSymbolSeries
            // 
            resources.ApplyResources(this.chkProportionalSymbolSeries, "chkProportionalSymbolSeries");
            this.chkProportionalSymbolSeries.Name = "chkProportionalSymbolSeries";
            // 
            // chkTooltips
            // 
            resources.ApplyResources(this.chkTooltips, "chkTooltips");
            this.chkTooltips.Name = "chkTooltips";
            // 
            // lblTooltips
            // 
            resources.ApplyResources(this.lblTooltips, "lblTooltips");
            this.lblTooltips.Name = "lblTooltips";
            // 
            // lblShapeSeries
            // 
            resources.ApplyResources(this.lblShapeSeries, "lblShapeSeries");
            this.lblShapeSeries.Name = "lblShapeSeries";
            // 
            // lblProportionalSymbolSeries
            // 
            resources.ApplyResources(this.lblProportionalSymbolSeries, "lblProportionalSymbolSeries");
            this.lblProportionalSymbolSeries.Name = "lblProportionalSymbolSeries";
            // 
            // lblContourLineSeries
            // 
            resources.ApplyResources(this.lblContourLineSeries, "lblContourLineSeries");
            this.lblContourLineSeries.Name = "lblContourLineSeries";
            // 
            // lblScatterAreaSeries
            // 
            resources.ApplyResources(this.lblScatterAreaSeries, "lblScatterAreaSeries");
            this.lblScatterAreaSeries.Name = "lblScatterAreaSeries";
            // 
            // lblPolylineSeries
            // 
            resources.ApplyResources(this.lblPolylineSeries, "lblPolylineSeries");
            this.lblPolylineSeries.Name = "lblPolylineSeries";
            // 
            // lblSymbolSeries
            // 
            resources.ApplyResources(this.lblSymbolSeries, "lblSymbolSeries");
            this.lblSymbolSeries.Name = "lblSymbolSeries";
            // 
            // lblImagery
            // 
            resources.ApplyResources(this.lblImagery, "lblImagery");
            this.lblImagery.Name = "lblImagery";
            // 
            // uceImagery
            // 
            resources.ApplyResources(this.uceImagery, "uceImagery");
            this.uceImagery.Name = "uceImagery";
            // 
            // chkSymbolSeries
            // 
            resources.ApplyResources(this.chkSymbolSeries, "chkSymbolSeries");
            this.chkSymbolSeries.Name = "chkSymbolSeries";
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
            this.sampleInfo.CodeViewerFilePathCS = null;
            this.sampleInfo.CodeViewerFilePathVB = null;
            this.sampleInfo.Name = "sampleInfo";
            this.sampleInfo.SampleCodeCSharp = "";
            this.sampleInfo.SampleCodeVBasic = "";
            this.sampleInfo.SampleDescription = null;
            this.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>";
            // 
            // SamplesForm
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.Controls.Add(this.MainPanel);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Left);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Right);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Top);
            this.Controls.Add(this._CardView_UltraFormManager_Dock_Area_Bottom);
            this.Name = "SamplesForm";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ultraGeographicMap1)).EndInit();
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkShapeSeries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPolylineSeries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkScatterAreaSeries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkContourLineSeries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkProportionalSymbolSeries)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkTooltips)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.uceImagery)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSymbolSeries)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ClientArea.PerformLayout();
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
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
        private Infragistics.Win.DataVisualization.UltraGeographicMap ultraGeographicMap1;
        private Infragistics.Win.Misc.UltraLabel lblImagery;
        private Infragistics.Win.UltraWinEditors.UltraComboEditor uceImagery;
        private Infragistics.Win.Misc.UltraLabel lblProportionalSymbolSeries;
        private Infragistics.Win.Misc.UltraLabel lblContourLineSeries;
        private Infragistics.Win.Misc.UltraLabel lblScatterAreaSeries;
        private Infragistics.Win.Misc.UltraLabel lblPolylineSeries;
        private Infragistics.Win.Misc.UltraLabel lblSymbolSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkSymbolSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkTooltips;
        private Infragistics.Win.Misc.UltraLabel lblTooltips;
        private Infragistics.Win.Misc.UltraLabel lblShapeSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkProportionalSymbolSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkContourLineSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkScatterAreaSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkPolylineSeries;
        private Infragistics.Win.UltraWinEditors.UltraCheckEditor chkShapeSeries;
    }
}
