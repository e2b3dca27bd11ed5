/*
 * A Windows Forms sample form that puts a chart panel under a sample-info panel. When the form
 * loads, it fills an UltraDataChart with stock data built from DataStockSettings(50) and plots it
 * as a price series and an accumulation/distribution indicator. The constructor runs in this
 * order: it attaches the Load handler, creates yAxis2, loads a theme if one is found, builds the
 * designer controls, and then applies resource strings in InitializeForm. The data collection and
 * the time axis are shared by both series. yAxis2 is created in the constructor but set up and
 * added to the chart only in the Load handler.
 */
#pragma warning disable 1591

namespace Infragistics.Samples
{
	
	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]public class SampleForm : System.Windows.Forms.Form
	{

#region Inner Form 'Designer' Code
		
#region #MetadataID#=1
		//Form overrides dispose to clean up the component list.
		[System.Diagnostics.DebuggerNonUserCode()]protected override void Dispose(bool disposing)
		{
			// The finally block makes sure base.Dispose still runs even if disposing the component
			// container throws.
			try
			{
				// The container is disposed only on explicit disposal; when disposing is false,
				// only the base class cleans up.
				if (disposing && this.components != null)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		
		
		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;
		
		//Note: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[System.Diagnostics.DebuggerStepThrough()]private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SampleForm));
#region 'Designer' Code
			this.UltraFormManager1 = new Infragistics.Win.UltraWinForm.UltraFormManager(this.components);
			this._Form1_UltraFormManager_Dock_Area_Left = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._Form1_UltraFormManager_Dock_Area_Right = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._Form1_UltraFormManager_Dock_Area_Top = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this._Form1_UltraFormManager_Dock_Area_Bottom = new Infragistics.Win.UltraWinForm.UltraFormDockArea();
			this.MainPanel = new Infragistics.Win.Misc.UltraPanel();
			this.PanelCenter = new Infragistics.Win.Misc.UltraPanel();
			this.PanelRight = new Infragistics.Win.Misc.UltraPanel();
			this.SplitterTop = new Infragistics.Win.Misc.UltraSplitter();
			this.PanelTop = new Infragistics.Win.Misc.UltraPanel();
			this.sampleInfo = new Infragistics.Extension.SampleInfoControl();
			this.UltraDataChart1 = new Infragistics.Win.DataVisualization.UltraDataChart();
			((System.ComponentModel.ISupportInitialize)(this.UltraFormManager1)).BeginInit();
			this.MainPanel.ClientArea.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PanelCenter.ClientArea.SuspendLayout();
			this.PanelCenter.SuspendLayout();
			this.PanelRight.SuspendLayout();
			this.PanelTop.ClientArea.SuspendLayout();
			this.PanelTop.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.UltraDataChart1)).BeginInit();
			this.SuspendLayout();
			// 
			// UltraFormManager1
			// 
			this.UltraFormManager1.Form = this;
			this.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixedSingle;
			this.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2010;
			this.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False;
			// 
			// _Form1_UltraFormManager_Dock_Area_Left
			// 
			this._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left;
			this._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Left.FormManager = this.UltraFormManager1;
			this._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left");
			this._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left";
			// 
			// _Form1_UltraFormManager_Dock_Area_Right
			// 
			this._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right;
			this._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Right.FormManager = this.UltraFormManager1;
			this._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right");
			this._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right";
			// 
			// _Form1_UltraFormManager_Dock_Area_Top
			// 
			this._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top;
			this._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Top.FormManager = this.UltraFormManager1;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top");
			this._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top";
			// 
			// _Form1_UltraFormManager_Dock_Area_Bottom
			// 
			this._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
			this._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
			this._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom;
			this._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
			this._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = this.UltraFormManager1;
			this._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1;
			resources.ApplyResources(this._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom");
			this._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom";
			// 
			// MainPanel
			// 
			// 
			// MainPanel.ClientArea
			// 
			this.MainPanel.ClientArea.Controls.Add(this.PanelCenter);
			this.MainPanel.ClientArea.Controls.Add(this.PanelRight);
			this.MainPanel.ClientArea.Controls.Add(this.SplitterTop);
			this.MainPanel.ClientArea.Controls.Add(this.PanelTop);
			resources.ApplyResources(this.MainPanel, "MainPanel");
			this.MainPanel.Name = "MainPanel";
			// 
			// PanelCenter
			// 
			// 
			// PanelCenter.ClientArea
			// 
			this.PanelCenter.ClientArea.Controls.Add(this.UltraDataChart1);
			resources.ApplyResources(this.PanelCenter, "PanelCenter");
			this.PanelCenter.Name = "PanelCenter";
			// 
			// PanelRight
			// 
			resources.ApplyResources(this.PanelRight, "PanelRight");
			this.PanelRight.Name = "PanelRight";
			// 
			// SplitterTop
			// 
			this.SplitterTop.BackColor = System.Drawing.SystemColors.Control;
			resources.ApplyResources(this.SplitterTop, "SplitterTop");
			this.SplitterTop.Name = "SplitterTop";
			this.SplitterTop.RestoreExtent = 80;
			// 
			// PanelTop
			// 
			// 
			// PanelTop.ClientArea
			// 
			this.PanelTop.ClientArea.Controls.Add(this.sampleInfo);
			resources.ApplyResources(this.PanelTop, "PanelTop");
			this.PanelTop.Name = "PanelTop";
			// 
			// sampleInfo
			// 
			this.sampleInfo.BackColor = System.Drawing.Color.White;
			this.sampleInfo.CodeViewerFilePathCS = null;
			this.sampleInfo.CodeViewerFilePathVB = null;
			resources.ApplyResources(this.sampleInfo, "sampleInfo");
			this.sampleInfo.Name = "sampleInfo";
			this.sampleInfo.SampleCodeCSharp = null;
			this.sampleInfo.SampleCodeVBasic = "";
			this.sampleInfo.SampleDescription = "";
			this.sampleInfo.SampleTitle = "Code Sample Viewer";
			// 
			// UltraDataChart1
			// 
			this.UltraDataChart1.BackColor = System.Drawing.Color.White;
			this.UltraDataChart1.CrosshairPoint = new Infragistics.Win.DataVisualization.Point(double.NaN, double.NaN);
			resources.ApplyResources(this.UltraDataChart1, "UltraDataChart1");
			this.UltraDataChart1.MarkerBrushes.Add(new Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))))));
			this.UltraDataChart1.Name = "UltraDataChart1";
			this.UltraDataChart1.PreviewRect = new Infragistics.Win.DataVisualization.Rectangle(double.PositiveInfinity, double.PositiveInfinity, double.NegativeInfinity, double.NegativeInfinity);
			// 
			// Form1
			// 
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
			this.Controls.Add(this.MainPanel);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Left);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Right);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Top);
			this.Controls.Add(this._Form1_UltraFormManager_Dock_Area_Bottom);
			this.Name = "SampleForm";
			((System.ComponentModel.ISupportInitialize)(this.UltraFormManager1)).EndInit();
			this.MainPanel.ClientArea.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PanelCenter.ClientArea.ResumeLayout(false);
			this.PanelCenter.ResumeLayout(false);
			this.PanelRight.ResumeLayout(false);
			this.PanelTop.ClientArea.ResumeLayout(false);
			this.PanelTop.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.UltraDataChart1)).EndInit();
			this.ResumeLayout(false);
		}
		/// <summary>
		/// These auto-properties stay null until InitializeComponent assigns them, so nothing may
		/// touch them before that call.
		/// </summary>
		internal virtual Infragistics.Win.UltraWinForm.UltraFormManager UltraFormManager1 {get;set;}
		internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Left {get;set;}
		internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Right {get;set;}
		internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Top {get;set;}
		internal virtual Infragistics.Win.UltraWinForm.UltraFormDockArea _Form1_UltraFormManager_Dock_Area_Bottom {get;set;}
		internal virtual Infragistics.Win.Misc.UltraPanel MainPanel {get;set;}
		internal virtual Infragistics.Win.Misc.UltraSplitter SplitterTop {get;set;}
		internal virtual Infragistics.Win.Misc.UltraPanel PanelTop {get;set;}
		internal virtual Infragistics.Win.Misc.UltraPanel PanelRight {get;set;}
		internal virtual Infragistics.Win.Misc.UltraPanel PanelCenter {get;set;}
		internal virtual Infragistics.Extension.SampleInfoControl sampleInfo {get;set;}
		internal virtual Infragistics.Win.DataVisualization.UltraDataChart UltraDataChart1 {get;set;}
		/// <summary>
		/// InitializeComponent never creates this axis, so the constructor must assign it before
		/// the Load handler configures it and adds it to the chart.
		/// </summary>
		internal virtual Infragistics.Win.DataVisualization.NumericYAxis yAxis2 {get;set;}
#endregion
#endregion
#endregion
		
		private void SampleForm_Load(System.Object sender, System.EventArgs e)
		{
			
			#region Data
			
			// PriceStart and PriceVariance are set before Generate, so the generated points use
			// them.
			Infragistics.Extension.Models.DataStockSettings settings = new Infragistics.Extension.Models.DataStockSettings(50);
			
			settings.PriceStart = 1000;
			settings.PriceVariance = 500;
			
			// The axis, the price series and the indicator all share this one collection as their
			// DataSource.
			System.Collections.ObjectModel.ObservableCollection<Infragistics.Extension.Models.DataStockPoint> data = new System.Collections.ObjectModel.ObservableCollection<Infragistics.Extension.Models.DataStockPoint>(Infragistics.Extension.Models.DataStockSample.Generate(settings));
			#endregion
			
			Infragistics.Win.DataVisualization.TimeXAxis xAxis = new Infragistics.Win.DataVisualization.TimeXAxis();
			xAxis.DateTimeMemberPath = "Date";
			xAxis.DataSource = data;
			
			Infragistics.Win.DataVisualization.NumericYAxis yAxis = new Infragistics.Win.DataVisualization.NumericYAxis();
			// Labels are shown as currency with no decimals, so 1234.6 reads "$1,235" under an
			// en-US culture.
			yAxis.FormatLabel += (Infragistics.Win.DataVisualization.AxisLabelInfo info) => string.Format("{0:C0}", info.Value);
			
			this.yAxis2.LabelLocation = Infragistics.Win.DataVisualization.AxisLabelsLocation.OutsideRight;
			// Right-side labels are scaled to thousands, so a value of 250000 reads "$250 K" under
			// an en-US culture.
			this.yAxis2.FormatLabel += (Infragistics.Win.DataVisualization.AxisLabelInfo info) => string.Format("{0:C0} K", info.Value / 1000);
			
			Infragistics.Win.DataVisualization.FinancialPriceSeries priceSeries = new Infragistics.Win.DataVisualization.FinancialPriceSeries();
			priceSeries.Thickness = 3.0;
			priceSeries.OpenMemberPath = "Open";
			priceSeries.CloseMemberPath = "Close";
			priceSeries.HighMemberPath = "High";
			priceSeries.LowMemberPath = "Low";
			priceSeries.VolumeMemberPath = "Volume";
			priceSeries.IsHighlightingEnabled = true;
			priceSeries.XAxis = xAxis;
			priceSeries.YAxis = yAxis;
			priceSeries.DataSource = data;
			
			Infragistics.Win.DataVisualization.AccumulationDistributionIndicator indicator = new Infragistics.Win.DataVisualization.AccumulationDistributionIndicator();
			indicator.DisplayType = Infragistics.Win.DataVisualization.IndicatorDisplayType.Area;
			indicator.Thickness = 3.0;
			indicator.OpenMemberPath = "Open";
			indicator.CloseMemberPath = "Close";
			indicator.HighMemberPath = "High";
			indicator.LowMemberPath = "Low";
			indicator.VolumeMemberPath = "Volume";
			indicator.IsHighlightingEnabled = true;
			indicator.XAxis = xAxis;
			// The indicator uses yAxis2 rather than yAxis, so its values get their own scale,
			// labeled on the right.
			indicator.YAxis = this.yAxis2;
			indicator.DataSource = data;
			// The axes given to the series are also added to the chart's Axes collection below.
			this.UltraDataChart1.Series.Add(priceSeries);
			this.UltraDataChart1.Series.Add(indicator);
			this.UltraDataChart1.Axes.Add(xAxis);
			this.UltraDataChart1.Axes.Add(yAxis);
			this.UltraDataChart1.Axes.Add(this.yAxis2);
		}
		
		#region To support the sample - NO CODE CHANGES ARE REQUIRED

		public SampleForm()
		{
            // The designer code never attaches this handler, so the chart is filled only because
            // it is attached here.
            Load += new System.EventHandler(SampleForm_Load);
            this.yAxis2 = new Infragistics.Win.DataVisualization.NumericYAxis();		
			//Load theme
			using (System.IO.Stream themeStream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl"))
			{

			// When no theme resource is found, StyleManager is never called.
			if (themeStream != null)
				Infragistics.Win.AppStyling.StyleManager.Load(themeStream);
			}
			InitializeComponent();
			// This runs after InitializeComponent because it reads UltraFormManager1, SplitterTop
			// and sampleInfo, and it replaces the designer's placeholder sampleInfo text.
			InitializeForm();
		}
		
		public void InitializeForm()
		{
			UltraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.My.Resources.Resources.SampleTitle;
			System.Windows.Forms.FormManager.LoadImagesFor(this, SplitterTop);
		    sampleInfo.SampleDescription = Infragistics.Samples.My.Resources.SamplesBrowser.SampleDescription;
			sampleInfo.SampleTitle = Infragistics.Samples.My.Resources.Resources.CodeViewer;
			sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.My.Resources.Resources.CS_CodeViewerFilePath;
			sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.My.Resources.Resources.VB_CodeViewerFilePath;
		}

		#endregion
	}
}
#pragma warning restore 1591
