/*
 * Shows a linear gauge beside a panel of three preset buttons and a trackbar that sets how long
 * the gauge animates between settings. The constructor builds the controls and then applies
 * localized text. The Load handler sets the duration, creates the shared brush fields and draws
 * the first gauge layout. Each preset click rebuilds the gauge's scale, brushes, extents and
 * colored bands. Every handler copies the trackbar value times 1000 into TransitionDuration before
 * changing anything else. The brush fields are filled only during Load, so gauge code that reads
 * them depends on Load having run first.
 */
using System;
using Infragistics.Win.DataVisualization;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using System.Drawing;

namespace Infragistics.Samples
{
    public class SampleForm : System.Windows.Forms.Form
    {
        #region Fields

        /// <summary>
        /// Gradient brushes built in CreateGradientStopsForLinearBrushes; the needle fill and dial
        /// background are assigned to the gauge by the first preset.
        /// </summary>
        protected LinearGradientBrush linearNeedleFill;
        protected LinearGradientBrush linearNeedleStroke;
        protected LinearGradientBrush linearDialBackground;
        /// <summary>
        /// Solid brushes created once in CreateSolidBrushes during Load and shared by the initial
        /// gauge layout and the presets.
        /// </summary>
        protected SolidColorBrush labelForeground;
        protected SolidColorBrush majorTickMarkFill;
        protected SolidColorBrush minorTickMarkFill;
        protected SolidColorBrush linearDialStroke;
        /// <summary>
        /// Band colors for the initial layout and presets 1 and 3; preset 3 applies them to its
        /// bands in reverse order, brush3 lowest and brush1 highest.
        /// </summary>
        protected SolidColorBrush settings1brush1;
        protected SolidColorBrush settings1brush2;
        protected SolidColorBrush settings1brush3;
        /// <summary>
        /// Colors used by preset 2: brush1 fills the needle, brush2 outlines the needle and paints
        /// the lower band, brush3 paints the upper band.
        /// </summary>
        protected SolidColorBrush settings2brush1;
        protected SolidColorBrush settings2brush2;
        protected SolidColorBrush settings2brush3;

        /// <summary>
        /// Container for non-control components such as ultraFormManager1, which is created with
        /// it; Dispose releases it.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private Infragistics.Win.UltraWinForm.UltraFormManager ultraFormManager1;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Left;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Right;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Top;
        private Infragistics.Win.UltraWinForm.UltraFormDockArea _CardView_UltraFormManager_Dock_Area_Bottom;
        private Infragistics.Win.Misc.UltraPanel MainPanel;
        private Infragistics.Win.Misc.UltraSplitter SplitterTop;
        private Infragistics.Win.Misc.UltraPanel PanelTop;
        private Infragistics.Win.Misc.UltraPanel PanelCenter;
        private Infragistics.Extension.SampleInfoControl sampleInfo;
        private Infragistics.Win.DataVisualization.UltraLinearGauge ultraLinearGauge1;
        private Infragistics.Win.UltraWinEditors.UltraTrackBar uTBTransitionDuration;
        private Infragistics.Win.Misc.UltraButton btnSettings3;
        private Infragistics.Win.Misc.UltraButton btnSettings2;
        private Infragistics.Win.Misc.UltraButton btnSettings1;
        private Infragistics.Win.Misc.UltraLabel lblTransDuration;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
        private Infragistics.Win.Misc.UltraLabel lblTranDurationVal;

        #endregion

        #region Constructor

        /// <summary>
        /// InitializeComponent must run before InitializeForm, because InitializeForm sets text on
        /// controls that InitializeComponent creates. The Load handler is attached last, so the
        /// gauge is configured only when the form is first loaded, not in the constructor.
        /// </summary>
        public SampleForm()
        {
            InitializeComponent();

            InitializeForm();

            this.Load += new System.EventHandler(this.SampleForm_Load);
        }

        #endregion

        #region Dispose

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            // The container is released only on an explicit dispose (disposing true); base.Dispose
            // still runs in every case.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #endregion

        #region InitializeComponent

        /// <summary>
        /// Builds the control tree: MainPanel holds PanelTop with the sample info, PanelRight with
        /// a table of the buttons and trackbar, and PanelCenter with the gauge, separated by two
        /// splitters. Sizes, docking and text come from the form's resource file through
        /// ApplyResources. Layout stays suspended and ISupportInitialize components stay in
        /// BeginInit until the end, so properties are applied together rather than triggering a
        /// relayout after each assignment.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.lblTransDuration = new Infragistics.Win.Misc.UltraLabel();
            this.uTBTransitionDuration = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.btnSettings3 = new Infragistics.Win.Misc.UltraButton();
            this.btnSettings2 = new Infragistics.Win.Misc.UltraButton();
            this.btnSettings1 = new Infragistics.Win.Misc.UltraButton();
            this.ultraLinearGauge1 = new Infragistics.Win.DataVisualization.UltraLinearGauge();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.lblTranDurationVal = new Infragistics.Win.Misc.UltraLabel();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.uTBTransitionDuration)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraLinearGauge1)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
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
            this.PanelCenter.ClientArea.Controls.Add(this.ultraLinearGauge1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // lblTransDuration
            // 
            resources.ApplyResources(this.lblTransDuration, "lblTransDuration");
            this.lblTransDuration.Name = "lblTransDuration";
            // 
            // uTBTransitionDuration
            // 
            this.uTBTransitionDuration.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat;
            resources.ApplyResources(this.uTBTransitionDuration, "uTBTransitionDuration");
            this.uTBTransitionDuration.Name = "uTBTransitionDuration";
            this.uTBTransitionDuration.Tag = "";
            this.uTBTransitionDuration.ValueChanged += new System.EventHandler(this.uTBTransitionDuration_ValueChanged);
            // 
            // btnSettings3
            // 
            this.btnSettings3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup;
            this.tableLayoutPanel1.SetColumnSpan(this.btnSettings3, 4);
            resources.ApplyResources(this.btnSettings3, "btnSettings3");
            this.btnSettings3.Name = "btnSettings3";
            this.btnSettings3.Click += new System.EventHandler(this.btnSettings3_Click);
            // 
            // btnSettings2
            // 
            this.btnSettings2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup;
            this.tableLayoutPanel1.SetColumnSpan(this.btnSettings2, 4);
            resources.ApplyResources(this.btnSettings2, "btnSettings2");
            this.btnSettings2.Name = "btnSettings2";
            this.btnSettings2.Click += new System.EventHandler(this.btnSettings2_Click);
            // 
            // btnSettings1
            // 
            this.btnSettings1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup;
            this.tableLayoutPanel1.SetColumnSpan(this.btnSettings1, 4);
            resources.ApplyResources(this.btnSettings1, "btnSettings1");
            this.btnSettings1.Name = "btnSettings1";
            this.btnSettings1.Click += new System.EventHandler(this.btnSettings1_Click);
            // 
            // ultraLinearGauge1
            // 
            resources.ApplyResources(this.ultraLinearGauge1, "ultraLinearGauge1");
            this.ultraLinearGauge1.BackColor = System.Drawing.Color.White;
            this.ultraLinearGauge1.Name = "ultraLinearGauge1";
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
            // PanelRight
            // 
            this.PanelRight.AutoScroll = true;
            this.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.PanelRight.ClientArea.Controls.Add(this.tableLayoutPanel1);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.btnSettings3, 1, 5);
            this.tableLayoutPanel1.Controls.Add(this.btnSettings2, 1, 3);
            this.tableLayoutPanel1.Controls.Add(this.lblTransDuration, 1, 7);
            this.tableLayoutPanel1.Controls.Add(this.btnSettings1, 1, 1);
            this.tableLayoutPanel1.Controls.Add(this.uTBTransitionDuration, 4, 7);
            this.tableLayoutPanel1.Controls.Add(this.lblTranDurationVal, 3, 7);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // SplitterRight
            // 
            this.SplitterRight.BackColor = System.Drawing.SystemColors.Control;
            resources.ApplyResources(this.SplitterRight, "SplitterRight");
            this.SplitterRight.Name = "SplitterRight";
            this.SplitterRight.RestoreExtent = 320;
            // 
            // lblTranDurationVal
            // 
            resources.ApplyResources(this.lblTranDurationVal, "lblTranDurationVal");
            this.lblTranDurationVal.Name = "lblTranDurationVal";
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
            this.Name = "SampleForm";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.uTBTransitionDuration)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraLinearGauge1)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ClientArea.PerformLayout();
            this.PanelTop.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion

        #region InitializeForm

        /// <summary>
        /// Method to initialize control and set value
        /// </summary>
        public void InitializeForm()
        {
            // Replaces the empty or null sample info values set in InitializeComponent with
            // resource strings, and sets the window caption through the form manager.
            this.ultraFormManager1.FormStyleSettings.Caption = Samples.Properties.Resources.SampleTitle;
            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, null, null);
            this.sampleInfo.SampleDescription = Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Samples.Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Samples.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Samples.Properties.Resources.VB_CodeViewerFilePath;
            // Button and label captions come from the samples resources and overwrite any text
            // applied by ApplyResources.
            btnSettings1.Text = Resources.SamplesBrowser.SamplesBrowser.Setting1;
            btnSettings2.Text = Resources.SamplesBrowser.SamplesBrowser.Setting2;
            btnSettings3.Text = Resources.SamplesBrowser.SamplesBrowser.Setting3;
            lblTransDuration.Text = Resources.SamplesBrowser.SamplesBrowser.TransitionDurationString;
        }
        #endregion InitializeForm

        #region SampleForm_Load

        /// <summary>
        /// Handles the Load event of the SampleForm control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void SampleForm_Load(object sender, EventArgs e)
        {
            // Setting the value can raise ValueChanged, which updates the duration and the label.
            // The next line sets the duration again so it is also correct when the value was
            // already 2 and no event fires. Example: 2 × 1000 = 2000.
            this.uTBTransitionDuration.Value = 2;
            this.ultraLinearGauge1.TransitionDuration = this.uTBTransitionDuration.Value * 1000;

            // Brushes must exist before CreateLinearGauge runs, because it reads labelForeground
            // and the settings1 brushes; reversing these calls would hand the gauge null brushes.
            CreateRequiredBrushes();

            CreateLinearGauge();
        }

        #region Brushes

        /// <summary>
        /// Create required brushes
        /// </summary>
        private void CreateRequiredBrushes()
        {
            CreateSolidBrushes();
            // Solid brushes serve the initial layout and all presets; the gradient brushes are
            // used only by preset 1.
            CreateGradientStopsForLinearBrushes();
        }

        /// <summary>
        /// Create required Solid brushes
        /// </summary>
        private void CreateSolidBrushes()
        {
            minorTickMarkFill = new SolidColorBrush(ColorTranslator.FromHtml("#BFA3AEB9"));
            majorTickMarkFill = new SolidColorBrush(ColorTranslator.FromHtml("#FF617583"));
            labelForeground = new SolidColorBrush(ColorTranslator.FromHtml("#FFA3AEB9"));

            settings1brush1 = new SolidColorBrush(ColorTranslator.FromHtml("#C62D36"));
            settings1brush2 = new SolidColorBrush(ColorTranslator.FromHtml("#FDBD48"));
            settings1brush3 = new SolidColorBrush(ColorTranslator.FromHtml("#48892D"));

            settings2brush1 = new SolidColorBrush(ColorTranslator.FromHtml("#FFF7A3"));
            settings2brush2 = new SolidColorBrush(ColorTranslator.FromHtml("#527211"));
            settings2brush3 = new SolidColorBrush(ColorTranslator.FromHtml("#ABD652"));
        }

        /// <summary>
        /// Create required gradient stops
        /// </summary>
        private void CreateGradientStopsForLinearBrushes()
        {
            // The first stop leaves Offset unset and the second sits at 1, so the needle fill
            // blends from the first color to the second across the brush.
            var linearNeedleGradientStop1 = new GradientStop();
            linearNeedleGradientStop1.Color = ColorTranslator.FromHtml("#FFFFFFFF");
            var linearNeedleGradientStop2 = new GradientStop();
            linearNeedleGradientStop2.Color = ColorTranslator.FromHtml("#FFCDD3D9");
            linearNeedleGradientStop2.Offset = 1;

            linearNeedleFill = new LinearGradientBrush();
            linearNeedleFill.GradientStops.Add(linearNeedleGradientStop1);
            linearNeedleFill.GradientStops.Add(linearNeedleGradientStop2);

            var linearNeedleStrokeGradientStop1 = new GradientStop();
            linearNeedleStrokeGradientStop1.Color = ColorTranslator.FromHtml("#FFA1ACB7");
            var linearNeedleStrokeGradientStop2 = new GradientStop();
            linearNeedleStrokeGradientStop2.Color = ColorTranslator.FromHtml("#FF617584");
            linearNeedleStrokeGradientStop2.Offset = 1;

            linearNeedleStroke = new LinearGradientBrush();
            linearNeedleStroke.GradientStops.Add(linearNeedleStrokeGradientStop1);
            linearNeedleStroke.GradientStops.Add(linearNeedleStrokeGradientStop2);

            // The dial background stops are added with offset 1 first and offset 0 second; each
            // stop carries its own offset.
            var linearDialBackgroundGradientStop1 = new GradientStop();
            linearDialBackgroundGradientStop1.Color = ColorTranslator.FromHtml("#FFF7F7F7");
            linearDialBackgroundGradientStop1.Offset = 1;

            var linearDialBackgroundGradientStop2 = new GradientStop();
            linearDialBackgroundGradientStop2.Color = ColorTranslator.FromHtml("#FFE5E8EB");
            linearDialBackgroundGradientStop2.Offset = 0;

            linearDialBackground = new LinearGradientBrush();
            linearDialBackground.GradientStops.Add(linearDialBackgroundGradientStop1);
            linearDialBackground.GradientStops.Add(linearDialBackgroundGradientStop2);
        }
        #endregion

        /// <summary>
        /// Creates the linear gauge.
        /// </summary>
        private void CreateLinearGauge()
        {
            // Initial layout: the same value, interval, maximum and bands as preset 1, but it sets
            // fewer properties, so needle, tick and backing brushes stay at the gauge's defaults
            // until a preset is clicked. The bands 0–50, 50–150 and 150–200 are contiguous and
            // cover the full 0–200 scale, so the value 180 falls in the third band.
            this.ultraLinearGauge1.Margin = new Padding(30, 30, 0, 0);
            this.ultraLinearGauge1.Value = 180;
            this.ultraLinearGauge1.Interval = 40;
            this.ultraLinearGauge1.MaximumValue = 200;
            this.ultraLinearGauge1.FontBrush = labelForeground;

            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush1,
                Name = "range1",
                StartValue = 0,
                EndValue = 50,
                Outline = settings1brush1
            });

            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush2,
                Name = "range2",
                StartValue = 50,
                EndValue = 150,
                Outline = settings1brush2
            });
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush3,
                Name = "range3",
                StartValue = 150,
                EndValue = 200,
                Outline = settings1brush3
            });
        }

        /// <summary>
        /// Handles the Click event of the btnSettings1 control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void btnSettings1_Click(object sender, EventArgs e)
        {
            // The duration is set before the scale and value change so that the changes that
            // follow use it. Example: trackbar at 3 gives 3000.
            this.ultraLinearGauge1.TransitionDuration = this.uTBTransitionDuration.Value * 1000;
            this.ultraLinearGauge1.Name = "";
            this.ultraLinearGauge1.Value = 180;
            this.ultraLinearGauge1.Interval = 40;
            this.ultraLinearGauge1.MinimumValue = 0;
            this.ultraLinearGauge1.MaximumValue = 200;
            this.ultraLinearGauge1.NeedleBrush = linearNeedleFill;
            this.ultraLinearGauge1.FontBrush = labelForeground;
            this.ultraLinearGauge1.TickBrush = majorTickMarkFill;
            this.ultraLinearGauge1.MinorTickBrush = minorTickMarkFill;
            this.ultraLinearGauge1.BackingBrush = linearDialBackground;
            // Bands and major ticks both span extents 0.05 to 0.65, so the ticks are drawn over
            // the colored bands. The backing fills 0 to 1.
            this.ultraLinearGauge1.RangeInnerExtent = 0.05;
            this.ultraLinearGauge1.RangeOuterExtent = 0.65;
            this.ultraLinearGauge1.MinorTickCount = 4;

            this.ultraLinearGauge1.BackingInnerExtent = 0;
            this.ultraLinearGauge1.BackingOuterExtent = 1;
            this.ultraLinearGauge1.TickStartExtent = 0.05;
            this.ultraLinearGauge1.TickEndExtent = 0.65;
            this.ultraLinearGauge1.LabelExtent = 0;
            // Clearing first keeps repeated clicks from stacking bands. The names range11 and
            // range12 are also used by preset 2, which clears the collection in the same way
            // before adding.
            this.ultraLinearGauge1.Ranges.Clear();
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush1,
                Name = "range11",
                StartValue = 0,
                EndValue = 50,
                Outline = settings1brush1
            });
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush2,
                Name = "range12",
                StartValue = 50,
                EndValue = 150,
                Outline = settings1brush2
            });
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush3,
                Name = "range13",
                StartValue = 150,
                EndValue = 200,
                Outline = settings1brush3
            });
        }

        /// <summary>
        /// Handles the Click event of the btnSettings2 control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void btnSettings2_Click(object sender, EventArgs e)
        {
            // The scale runs 50–100, but the bands are 0–60 and 60–100, so only the 50–60 part of
            // the first band lies on the scale. The value 80 falls in the upper band.
            this.ultraLinearGauge1.TransitionDuration = this.uTBTransitionDuration.Value * 1000;
            this.ultraLinearGauge1.Name = "";
            this.ultraLinearGauge1.Value = 80;
            this.ultraLinearGauge1.Interval = 50;
            this.ultraLinearGauge1.MinimumValue = 50;
            this.ultraLinearGauge1.MaximumValue = 100;
            this.ultraLinearGauge1.NeedleBrush = settings2brush1;
            // Preset 2 is the only handler that assigns NeedleOutline, so this outline remains
            // after switching to preset 1 or 3.
            ultraLinearGauge1.NeedleOutline = settings2brush2;
            ultraLinearGauge1.TickBrush = new SolidColorBrush(Color.White);
            // BackingBrush and FontBrush are cleared here, unlike the other presets, which assign
            // brushes to them.
            ultraLinearGauge1.BackingBrush = null;
            ultraLinearGauge1.RangeInnerExtent = 0.05;
            ultraLinearGauge1.RangeOuterExtent = 0.65;
            ultraLinearGauge1.MinorTickCount = 4;
            ultraLinearGauge1.FontBrush = null;

            ultraLinearGauge1.BackingInnerExtent = 0;
            ultraLinearGauge1.BackingOuterExtent = 1;
            ultraLinearGauge1.TickStartExtent = 0.05;
            ultraLinearGauge1.TickEndExtent = 0.65;
            ultraLinearGauge1.LabelExtent = 0;

            this.ultraLinearGauge1.Ranges.Clear();
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings2brush2,
                Name = "range11",
                StartValue = 0,
                EndValue = 60,
                Outline = settings2brush2
            });
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings2brush3,
                Name = "range12",
                StartValue = 60,
                EndValue = 100,
                Outline = settings2brush3
            });
        }

        /// <summary>
        /// Handles the Click event of the btnSettings3 control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void btnSettings3_Click(object sender, EventArgs e)
        {
            // Preset 3 does not assign BackingInnerExtent and keeps the 0 left by the earlier
            // presets or the gauge default.
            this.ultraLinearGauge1.TransitionDuration = this.uTBTransitionDuration.Value * 1000;

            // The scale runs 0–10, and 4.5 lies in the middle band, 4–7. Interval is NaN here
            // rather than a number.
            this.ultraLinearGauge1.Value = 4.5;
            this.ultraLinearGauge1.Interval = double.NaN;
            this.ultraLinearGauge1.MinimumValue = 0;
            this.ultraLinearGauge1.MaximumValue = 10;
            this.ultraLinearGauge1.NeedleBrush = new SolidColorBrush(Color.White);
            this.ultraLinearGauge1.TickBrush = new SolidColorBrush(Color.White);
            this.ultraLinearGauge1.BackingBrush = new SolidColorBrush(Color.Black);
            // The bands span extents −0.1 to 0.2, the labels sit at 0.5 and the ticks at 0.7–0.8,
            // so bands, labels and ticks occupy separate strips across the gauge.
            this.ultraLinearGauge1.RangeInnerExtent = -0.1;
            this.ultraLinearGauge1.RangeOuterExtent = 0.2;
            this.ultraLinearGauge1.MinorTickCount = 0;
            this.ultraLinearGauge1.FontBrush = new SolidColorBrush(Color.White);
            this.ultraLinearGauge1.BackingOuterExtent = 1;
            this.ultraLinearGauge1.TickStartExtent = 0.7;
            this.ultraLinearGauge1.TickEndExtent = 0.8;
            this.ultraLinearGauge1.LabelExtent = 0.5;
            // These bands, 0–4, 4–7 and 7–10, are contiguous and cover the whole 0–10 scale.
            this.ultraLinearGauge1.Ranges.Clear();

            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush3,
                Name = "range31",
                StartValue = 0,
                EndValue = 4,
                Outline = settings1brush3
            });
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush2,
                Name = "range32",
                StartValue = 4,
                EndValue = 7,
                Outline = settings1brush2
            });
            this.ultraLinearGauge1.Ranges.Add(new LinearGraphRange
            {
                Brush = settings1brush1,
                Name = "range33",
                StartValue = 7,
                EndValue = 10,
                Outline = settings1brush1
            });
        }
        #endregion

        #region uTBTransitionDuration_ValueChanged
        /// <summary>
        /// Handles the ValueChanged event of the UTBTransitionDuration control.
        /// </summary>
        private void uTBTransitionDuration_ValueChanged(object sender, EventArgs e)
        {
            // If either control field is still null when the event fires, neither the gauge
            // duration nor the label is changed.
            if (uTBTransitionDuration != null && lblTranDurationVal != null)
            {
                this.ultraLinearGauge1.TransitionDuration = this.uTBTransitionDuration.Value * 1000;
                // The custom format "#.##" turns zero into an empty string, so zero is written out
                // as "0". Other values keep up to two decimals, for example 1.5 gives "1.5" and 2
                // gives "2".
                lblTranDurationVal.Text = uTBTransitionDuration.Value == 0 ? "0" : uTBTransitionDuration.Value.ToString("#.##");
            }
        }
        #endregion
    }
}
