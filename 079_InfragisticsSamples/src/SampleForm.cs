/*
 * A Windows Forms window showing a linear gauge with three named value ranges, whose needle the
 * user can drag, and a track bar that sets the gauge's transition duration. The constructor first
 * calls InitializeComponent to create and lay out the controls. It then calls InitializeForm to
 * fill the caption and sample info panel from resources, and hooks Load. The Load handler adds the
 * ranges and initial values. Moving the track bar then updates the gauge and a label through
 * uTBTransitionDuration_ValueChanged.
 */
using System;
using System.Windows.Forms;
using System.Drawing;

using Infragistics.Win.DataVisualization;


namespace Infragistics.Samples
{
	/// <summary>
	/// The form for the NeedleDragging sample.
	/// </summary>
	public class SampleForm : System.Windows.Forms.Form
	{
		#region Private Members


		/// <summary>
		/// Container that the form manager is created in, so disposing it in Dispose also releases
		/// that manager.
		/// </summary>
		private System.ComponentModel.IContainer components;
		

		#endregion Private Members

		#region Constructor

		/// <summary>
		///  Initializes a new instance of the <see cref="SampleForm" /> class.
		/// </summary>
		public SampleForm()
		{
			// Required for Windows Form Designer support
			InitializeComponent();

			//Configure the sample form.
			this.InitializeForm();
			// Hook the Load event of the form.
			this.Load += new System.EventHandler(this.SampleForm_Load);
		}

		#endregion Constructor

		#region Methods

		/// <summary>
		/// Method to initialize the sample form.
		/// </summary>
		public void InitializeForm()
		{
			// This relies on ultraFormManager1 and sampleInfo already existing, which is why the
			// constructor calls InitializeComponent first; reversing the calls would throw a
			// NullReferenceException.
			this.ultraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.Properties.Resources.SampleTitle;

			FormManager.LoadImagesFor(this, SplitterTop, null, null);
			//Setting the Sample Description.
			this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;

			//Setting the CodeViewer Titles.
			this.sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewer;

			//Setting the code File paths.
			this.sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;
			this.sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.Properties.Resources.VB_CodeViewerFilePath;
		}		

		
        /// <summary>
        /// Runs after the constructor, once the form loads; each run appends three more ranges to
        /// the gauge.
        /// </summary>
        private void SampleForm_Load(object sender, EventArgs e)
        {
			// Sets the properties of linear gauge
			ultraLinearGauge1.Value = 1;
			// Lets the user move the needle with the mouse, which changes the gauge's Value.
			ultraLinearGauge1.IsNeedleDraggingEnabled = true;
			ultraLinearGauge1.ScaleBrush = Color.Transparent;
			//Create a linear range
			Infragistics.Win.DataVisualization.LinearGraphRange range = new Infragistics.Win.DataVisualization.LinearGraphRange();

			// Sets the properties of linear graph range for the gauge's low state
			range.StartValue = 0;
			// The ranges are contiguous, 0–3, 3–7 and 7–10, each starting where the previous one
			// ends, and reach the MaximumValue of 10 set in InitializeComponent.
			range.EndValue = 3;
			range.Name = Resources.SamplesBrowser.SamplesBrowser.NeedleDragging_Low;

			// Adds the low range
			this.ultraLinearGauge1.Ranges.Add(range);

			//Create another linear range
			Infragistics.Win.DataVisualization.LinearGraphRange range2 = new Infragistics.Win.DataVisualization.LinearGraphRange();

			// Sets the properties of linear graph range for the gauge's medium state
			range2.StartValue = 3;
			range2.EndValue = 7;
			range2.Name = Resources.SamplesBrowser.SamplesBrowser.NeedleDragging_Medium;
			
			// Adds the medium range
			this.ultraLinearGauge1.Ranges.Add(range2);

			//Create yet another linear range
			Infragistics.Win.DataVisualization.LinearGraphRange range3 = new Infragistics.Win.DataVisualization.LinearGraphRange();

			// Sets the properties of linear graph range for the gauge's high state
			range3.StartValue = 7;
			range3.EndValue = 10;
			range3.Name = Resources.SamplesBrowser.SamplesBrowser.NeedleDragging_High;

			// Adds the high range
			this.ultraLinearGauge1.Ranges.Add(range3);
			
			// Sets default transition duration value
			uTBTransitionDuration.Value = 0;

			// Initializes label texts
			lblTranDurationVal.Text = "0";
			// Label captions come from resources, as in InitializeForm, while the value label
			// starts at "0" to match the track bar.
			lblTransDuration.Text = Resources.SamplesBrowser.SamplesBrowser.TransitionDuration;
		}

		// Handles the ValueChanged event for the track bar and updates TransitionDuration
		private void uTBTransitionDuration_ValueChanged( object sender, EventArgs e ) 
		{
			// Updates TransitionDuration value in the gauge
			ultraLinearGauge1.TransitionDuration = uTBTransitionDuration.Value * 1000;

			// Update the label on the form
			lblTranDurationVal.Text = ( uTBTransitionDuration.Value == 0 ? "0" : uTBTransitionDuration.Value.ToString() );
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Managed components are released only when called from Dispose(), not from a
			// finalizer.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			// Always runs, whatever the disposing flag, so the base form releases its own
			// resources.
			base.Dispose( disposing );
		}

		#endregion Methods

		#region Auto-Generated Code

		/// <summary>
		/// Layout is suspended and ISupportInitialize.BeginInit is called before the properties are
		/// set, then resumed and ended in matching order at the end, so the controls apply all
		/// their settings together.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
            this.ultraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
            this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
            this.SplitterRight = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
            this.tableLayoutPanel1 = new System.Windows.Forms.TableLayoutPanel();
            this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
            this.lblTranDurationVal = new Infragistics.Win.Misc.UltraLabel();
            this.lblTransDuration = new Infragistics.Win.Misc.UltraLabel();
            this.uTBTransitionDuration = new Infragistics.Win.UltraWinEditors.UltraTrackBar();
            this.ultraLinearGauge1 = new Infragistics.Win.DataVisualization.UltraLinearGauge();
            this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
            this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
            this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
            this._CardView_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            this._CardView_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
            ((System.ComponentModel.ISupportInitialize)(this.ultraFormManager1)).BeginInit();
            this.MainPanel.ClientArea.SuspendLayout();
            this.MainPanel.SuspendLayout();
            this.PanelRight.ClientArea.SuspendLayout();
            this.PanelRight.SuspendLayout();
            this.tableLayoutPanel1.SuspendLayout();
            this.PanelCenter.ClientArea.SuspendLayout();
            this.PanelCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.uTBTransitionDuration)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraLinearGauge1)).BeginInit();
            this.PanelTop.ClientArea.SuspendLayout();
            this.PanelTop.SuspendLayout();
            this.SuspendLayout();
            // 
            // ultraFormManager1
            // 
            this.ultraFormManager1.Form = this;
            this.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSlantedTabFlat;
            this.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
            // 
            // MainPanel
            // 
            this.MainPanel.ClientArea.Controls.Add(this.SplitterRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
            this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
            this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
            this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
            resources.ApplyResources(this.MainPanel, "MainPanel");
            this.MainPanel.Name = "MainPanel";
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
            this.PanelRight.AutoScrollMinSize = new System.Drawing.Size(220, 400);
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
            this.tableLayoutPanel1.Controls.Add(this.lblTransDuration, 1, 1);
            this.tableLayoutPanel1.Controls.Add(this.lblTranDurationVal, 4, 1);
            this.tableLayoutPanel1.Controls.Add(this.uTBTransitionDuration, 3, 1);
            this.tableLayoutPanel1.Name = "tableLayoutPanel1";
            // 
            // PanelCenter
            // 
            this.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            // 
            // PanelCenter.ClientArea
            // 
            this.PanelCenter.ClientArea.Controls.Add(this.ultraLinearGauge1);
            resources.ApplyResources(this.PanelCenter, "PanelCenter");
            this.PanelCenter.Name = "PanelCenter";
            // 
            // lblTranDurationVal
            // 
            resources.ApplyResources(this.lblTranDurationVal, "lblTranDurationVal");
            this.lblTranDurationVal.Name = "lblTranDurationVal";
            // 
            // lblTransDuration
            // 
            resources.ApplyResources(this.lblTransDuration, "lblTransDuration");
            this.lblTransDuration.Name = "lblTransDuration";
            // 
            // uTBTransitionDuration
            // 
            this.uTBTransitionDuration.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Toolbox;
            resources.ApplyResources(this.uTBTransitionDuration, "uTBTransitionDuration");
            this.uTBTransitionDuration.Name = "uTBTransitionDuration";
            this.uTBTransitionDuration.Tag = "";
            this.uTBTransitionDuration.ValueChanged += new System.EventHandler(this.uTBTransitionDuration_ValueChanged);
            // 
            // ultraLinearGauge1
            // 
            resources.ApplyResources(this.ultraLinearGauge1, "ultraLinearGauge1");
            this.ultraLinearGauge1.BackColor = System.Drawing.Color.White;
            this.ultraLinearGauge1.MaximumValue = 10D;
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
            this.sampleInfo.SampleTitle = "<span style=\'font-size:12pt;\'>Code Viewer</span>";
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
            this.PanelRight.ClientArea.ResumeLayout(false);
            this.PanelRight.ResumeLayout(false);
            this.tableLayoutPanel1.ResumeLayout(false);
            this.tableLayoutPanel1.PerformLayout();
            this.PanelCenter.ClientArea.ResumeLayout(false);
            this.PanelCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.uTBTransitionDuration)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ultraLinearGauge1)).EndInit();
            this.PanelTop.ClientArea.ResumeLayout(false);
            this.PanelTop.ClientArea.PerformLayout();
            this.PanelTop.ResumeLayout(false);
            this.ResumeLayout(false);

		}

		#endregion Auto-Generated Code
		#region Private Members
        /// <summary>
        /// Draws the form's styled caption and borders through the four dock areas below, each
        /// bound to it via FormManager.
        /// </summary>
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
        private Infragistics.Win.Misc.UltraLabel lblTransDuration;
        /// <summary>
        /// Its ValueChanged event is wired in InitializeComponent, and the handler multiplies its
        /// value by 1000 for the gauge, so a value of 3 sets TransitionDuration to 3000.
        /// </summary>
        private Infragistics.Win.UltraWinEditors.UltraTrackBar uTBTransitionDuration;
        private Infragistics.Win.DataVisualization.UltraLinearGauge ultraLinearGauge1;
        private Infragistics.Win.Misc.UltraLabel lblTranDurationVal;
        private Infragistics.Win.Misc.UltraSplitter SplitterRight;
        private Infragistics.Win.Misc.UltraPanel PanelRight;
        private System.Windows.Forms.TableLayoutPanel tableLayoutPanel1;
		#endregion Private Members
	}
}
