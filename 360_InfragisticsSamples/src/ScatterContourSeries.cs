/*
 * Builds a Windows Forms sample that shows a scatter contour chart with four track bars that
 * change the chart while it is displayed. The constructor first runs the generated layout code,
 * then fills the form caption and the header panel from resources. The chart, its two numeric
 * axes, the series and its brush scale are built only when the form loads. Each track bar handler
 * then writes to the shared series field, and the initial slider values match the values the load
 * handler gives the series. Program loads an optional style theme before it runs the form.
 */
namespace Infragistics.Samples
{
	using System;
	using System.Drawing;
	using System.Windows.Forms;
	using Infragistics.Win.DataVisualization;
	using Infragistics.Win.UltraWinEditors;

	public class SampleForm : Form
	{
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
		private Infragistics.Extension.SampleInfoControl sampleInfo;
		private Infragistics.Win.Misc.UltraLabel lblContours;
		private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
		private Infragistics.Win.Misc.UltraLabel lblMinimumValue;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbMinimumValue;
		private Infragistics.Win.Misc.UltraLabel lblThickness;
		private Infragistics.Win.Misc.UltraLabel lblMaximumValue;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbThickness;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbContours;
		private Infragistics.Win.UltraWinEditors.UltraTrackBar utbMaximumValue;

		/// <summary>
		/// Only the components container is disposed here, and it holds the form manager created in
		/// InitializeComponent.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region InitializeComponent

		/// <summary>
		/// Each track bar gets its starting Value before its ValueChanged handler is attached, so
		/// setting it up here never calls a handler while the series field is still null.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance2 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.utbContours = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.utbThickness = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblContours = new Infragistics.Win.Misc.UltraLabel();
            this.lblMinimumValue = new Infragistics.Win.Misc.UltraLabel();
            this.utbMinimumValue = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.lblThickness = new Infragistics.Win.Misc.UltraLabel();
            this.lblMaximumValue = new Infragistics.Win.Misc.UltraLabel();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this.utbMaximumValue = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbContours)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbThickness)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbMinimumValue)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbMaximumValue)).BeginInit();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Office2007Glass;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // _CardView_UltraFormManager_Dock_Area_Left
            // 
            this._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control;
            this._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
            this._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._CardView_UltraFormManager_Dock_Area_Left.FormManager = this.ultraFormManager1;
            this._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 9;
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
            this._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 9;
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
            this._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 9;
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
            this.PanelRight.ClientArea.Controls.Add(this.tableLayoutPanel1);
            resources.ApplyResources(this.PanelRight, "PanelRight");
            this.PanelRight.Name = "PanelRight";
            // 
            // tableLayoutPanel1
            // 
            this.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.tableLayoutPanel1, "tableLayoutPanel1");
            this.tableLayoutPanel1.Controls.Add(this.utbMaximumValue, 3, 3);
            this.tableLayoutPanel1.Controls.Add(this.utbContours, 3, 8);
            this.tableLayoutPanel1.Controls.Add(this.utbThickness, 3, 5);
            this.tableLayoutPanel1.Controls.Add(this.lblContours, 1, 8);
            this.tableLayoutPanel1.Controls.Add(this.lblMinimumValue, 1, 1);
            this.tableLayoutPanel1.Controls.Add(this.utbMinimumValue, 3, 1);
            this.tableLayoutPanel1.Controls.Add(this.lblThickness, 1, 5);
            this.tableLayoutPanel1.Controls.Add(this.lblMaximumValue, 1, 3);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // utbContours
            // 
            resources.ApplyResources(this.utbContours, "utbContours");
            this.utbContours.MaxValue = 20;
            this.utbContours.MinValue = 1;
            this.utbContours.Name = "utbContours";
            this.utbContours.Padding = new System.Drawing.Size(1, 2);
            this.utbContours.Value = 10;
            this.utbContours.ValueObject = 10;
            this.utbContours.ValueChanged += new System.EventHandler(this.utbContours_ValueChanged);
            // 
            // utbThickness
            // 
            resources.ApplyResources(this.utbThickness, "utbThickness");
            this.utbThickness.Name = "utbThickness";
            this.utbThickness.Padding = new System.Drawing.Size(1, 2);
            this.utbThickness.Value = 3;
            this.utbThickness.ValueObject = 3;
            this.utbThickness.ValueChanged += new System.EventHandler(this.utbThickness_ValueChanged);
            // 
            // lblContours
            // 
            resources.ApplyResources(this.lblContours, "lblContours");
            resources.ApplyResources(appearance1, "appearance1");
            this.lblContours.Appearance = appearance1;
            this.lblContours.Name = "lblContours";
            // 
            // lblMinimumValue
            // 
            resources.ApplyResources(this.lblMinimumValue, "lblMinimumValue");
            resources.ApplyResources(appearance2, "appearance2");
            this.lblMinimumValue.Appearance = appearance2;
            this.lblMinimumValue.Name = "lblMinimumValue";
            // 
            // utbMinimumValue
            // 
            resources.ApplyResources(this.utbMinimumValue, "utbMinimumValue");
            this.utbMinimumValue.MinValue = -10;
            this.utbMinimumValue.Name = "utbMinimumValue";
            this.utbMinimumValue.Padding = new System.Drawing.Size(1, 2);
            this.utbMinimumValue.Value = -2;
            this.utbMinimumValue.ValueObject = -2;
            this.utbMinimumValue.ValueChanged += new System.EventHandler(this.utbMinimumValue_ValueChanged);
            // 
            // lblThickness
            // 
            resources.ApplyResources(this.lblThickness, "lblThickness");
            resources.ApplyResources(appearance3, "appearance3");
            this.lblThickness.Appearance = appearance3;
            this.lblThickness.Name = "lblThickness";
            // 
            // lblMaximumValue
            // 
            resources.ApplyResources(this.lblMaximumValue, "lblMaximumValue");
            resources.ApplyResources(appearance4, "appearance4");
            this.lblMaximumValue.Appearance = appearance4;
            this.lblMaximumValue.Name = "lblMaximumValue";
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
            this.sampleInfo.SampleTitle = "<span style=\'font-size:12pt;\'>Code Viewer</span>";
            // 
            // utbMaximumValue
            // 
            resources.ApplyResources(this.utbMaximumValue, "utbMaximumValue");
            this.utbMaximumValue.MinValue = -10;
            this.utbMaximumValue.Name = "utbMaximumValue";
            this.utbMaximumValue.Padding = new System.Drawing.Size(1, 2);
            this.utbMaximumValue.Value = 2;
            this.utbMaximumValue.ValueObject = 2;
            this.utbMaximumValue.ValueChanged += new System.EventHandler(this.utbMaximumValue_ValueChanged);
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
            this.Name = "SampleForm";
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).EndInit();
            this.MainPanel.ClientArea.ResumeLayout(false);
            this.MainPanel.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.utbContours)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbThickness)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.utbMinimumValue)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ClientArea.PerformLayout();
            this.PanelTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.utbMaximumValue)).EndInit();
            this.ResumeLayout(false);

		}

		#endregion InitializeComponent

        /// <summary>
        /// Stays null until SampleForm_Load runs, and all four ValueChanged handlers dereference
        /// it.
        /// </summary>
        private ScatterContourSeries series;

        public SampleForm()
        {
            InitializeComponent();
            // Must run after InitializeComponent, because it replaces the placeholder title,
            // description and code paths given to sampleInfo there.
            InitializeForm();
            // The chart is built on Load rather than in the constructor, so it is added after the
            // generated layout has finished.
            this.Load += new EventHandler(SampleForm_Load);
        }

        public void InitializeForm()
        {
            // Setting Form Title 
            this.ultraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.Properties.Resources.SampleTitle;

            // Setting Splitter images 
            System.Windows.Forms.FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            // Setting top panel header 
            this.sampleInfo.SampleDescription = Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.Properties.Resources.VB_CodeViewerFilePath;
        }

        private void SampleForm_Load(object sender, EventArgs e)
        {
            // The chart is created in code rather than by the generated layout, and it fills the
            // center panel beside the option panel.
            var chart = new UltraDataChart();

            this.PanelCenter.ClientArea.Controls.Add(chart);
            chart.Dock = DockStyle.Fill;

            // Axes
            var xAxis = new NumericXAxis();
            var yAxis = new NumericYAxis();
            chart.Axes.Add(xAxis);
            chart.Axes.Add(yAxis);

            // Thickness 3.0 and, below, ValueCount 10 and the scale range of -2.0 to 2.0 match the
            // starting values of the thickness, contours, minimum and maximum sliders.
            series = new ScatterContourSeries()
            {
                DataSource = new Infragistics.Models.CosXPlusCosY(),
                Thickness = 3.0,
                ShowDefaultTooltip = true,
                XMemberPath = "X",
                YMemberPath = "Y",
                ValueMemberPath = "Z",
                XAxis = xAxis,
                YAxis = yAxis
            };
            // changes value spacing on the default linear value resolver
            ((LinearContourValueResolver)series.ValueResolver).ValueCount = 10;
            // Contour values from -2.0 to 2.0 are spread across the brushes listed below.
            var scale = new ValueBrushScale()
            {
                MinimumValue = -2.0,
                MaximumValue = 2.0,
                IsLogarithmic = false
            };
            // There are ten brushes, in the order the scale hands them out across its value range.
            scale.Brushes.Add(Color.FromArgb(-7966517));
            scale.Brushes.Add(Color.FromArgb(-11452788));
            scale.Brushes.Add(Color.FromArgb(-16760994));
            scale.Brushes.Add(Color.FromArgb(-15963239));
            scale.Brushes.Add(Color.FromArgb(-15031838));
            scale.Brushes.Add(Color.FromArgb(-11877121));
            scale.Brushes.Add(Color.FromArgb(-4862930));
            scale.Brushes.Add(Color.FromArgb(-12236));
            scale.Brushes.Add(Color.FromArgb(-227822));
            scale.Brushes.Add(Color.FromArgb(-1226688));
            series.FillScale = scale;
            chart.Series.Add(series);
        }

        private void utbMinimumValue_ValueChanged(object sender, EventArgs e)
        {
            // The slider's integer Value is cast to double, so a slider at -3 sets the lower bound
            // to -3.0.
            series.FillScale.MinimumValue = (double)utbMinimumValue.Value;
        }

        private void utbMaximumValue_ValueChanged(object sender, EventArgs e)
        {
            series.FillScale.MaximumValue = (double)utbMaximumValue.Value;
        }

        private void utbThickness_ValueChanged(object sender, EventArgs e)
        {
            // The slider's integer value becomes the contour line thickness in whole steps.
            series.Thickness = (double)utbThickness.Value;
        }

        /// <summary>
        /// The slider ranges from 1 to 20, so the resolver produces between 1 and 20 contour
        /// values.
        /// </summary>
        private void utbContours_ValueChanged(object sender, EventArgs e)
        {
            ((LinearContourValueResolver)series.ValueResolver).ValueCount = utbContours.Value;
        }

    }

    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // A missing theme gives null and the default styling is kept, and the using block
            // closes the stream once StyleManager has read it.
            using (System.IO.Stream currentTheme = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", null))
            {

                if (currentTheme != null)
                    Infragistics.Win.AppStyling.StyleManager.Load(currentTheme);
            }

            // These calls have to come before the first window is created, which happens when the
            // SampleForm is constructed.
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new SampleForm());
        }
    }
}
