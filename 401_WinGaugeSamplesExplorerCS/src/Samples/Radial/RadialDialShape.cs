/*
 * Shows one radial gauge on a form, with controls that change the shape of its dial while it is
 * displayed. InitializeComponent builds the gauge with a gradient dial, a scale running from 270
 * to 360 degrees and one needle at 2.3, then wires a track bar, check box or combo box to each
 * dial setting. Each handler copies its control's current value into the first gauge in
 * ultraGauge1, so all of them depend on Gauges[0] being the RadialGauge added here.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Resources;

using System.Windows.Forms;

using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGauge;

using Infragistics.UltraGauge.Resources;

using WinGaugeSamplesExplorerCS;

namespace WinGaugeSamplesExplorerCS.Samples.Radial
{
	/// <summary>
	/// Summary description for RadialDialShape.
	/// </summary>
	public class RadialDialShape : System.Windows.Forms.Form
	{
		#region Constructor

		#region RadialDialShape Constructor

		public RadialDialShape()
		{
			InitializeComponent();
		}

		#endregion //RadialDialShape Constructor

		#endregion //Constructor

        
		#region InitializeComponent

		/// <summary>
		/// Only the start-angle track bar's initial 270 is also set on the dial; the other track
		/// bars' starting values reach the dial only after they are scrolled.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RadialDialShape));
			Infragistics.UltraGauge.Resources.RadialGauge radialGauge1 = new Infragistics.UltraGauge.Resources.RadialGauge();
			Infragistics.UltraGauge.Resources.SimpleGradientBrushElement simpleGradientBrushElement1 = new Infragistics.UltraGauge.Resources.SimpleGradientBrushElement();
			Infragistics.UltraGauge.Resources.RadialGaugeScale radialGaugeScale1 = new Infragistics.UltraGauge.Resources.RadialGaugeScale();
			Infragistics.UltraGauge.Resources.NumericAxis numericAxis1 = new Infragistics.UltraGauge.Resources.NumericAxis();
			Infragistics.UltraGauge.Resources.RadialGaugeNeedle radialGaugeNeedle1 = new Infragistics.UltraGauge.Resources.RadialGaugeNeedle();
			Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
			Infragistics.UltraGauge.Resources.SimpleGradientBrushElement simpleGradientBrushElement2 = new Infragistics.UltraGauge.Resources.SimpleGradientBrushElement();
			Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
			Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
			this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
			this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
			this.cornerExtentEditor = new System.Windows.Forms.TrackBar();
			this.panel1 = new System.Windows.Forms.Panel();
			this.ultraLabel3 = new Infragistics.Win.Misc.UltraLabel();
			this.panel2 = new System.Windows.Forms.Panel();
			this.innerExtentEditor = new System.Windows.Forms.TrackBar();
			this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
			this.panel3 = new System.Windows.Forms.Panel();
			this.endAngleEditor = new System.Windows.Forms.TrackBar();
			this.ultraLabel4 = new Infragistics.Win.Misc.UltraLabel();
			this.panel4 = new System.Windows.Forms.Panel();
			this.startAngleEditor = new System.Windows.Forms.TrackBar();
			this.ultraLabel5 = new Infragistics.Win.Misc.UltraLabel();
			this.circularEditor = new Infragistics.Win.UltraWinEditors.UltraCheckEditor();
			this.panel5 = new System.Windows.Forms.Panel();
			this.shapeEditor = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
			this.ultraLabel6 = new Infragistics.Win.Misc.UltraLabel();
			this.panel6 = new System.Windows.Forms.Panel();
			this.expansionEditor = new System.Windows.Forms.TrackBar();
			this.ultraLabel7 = new Infragistics.Win.Misc.UltraLabel();
			((System.ComponentModel.ISupportInitialize)(this.cornerExtentEditor)).BeginInit();
			this.panel1.SuspendLayout();
			this.panel2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.innerExtentEditor)).BeginInit();
			this.panel3.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.endAngleEditor)).BeginInit();
			this.panel4.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.startAngleEditor)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.circularEditor)).BeginInit();
			this.panel5.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.shapeEditor)).BeginInit();
			this.panel6.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.expansionEditor)).BeginInit();
			this.SuspendLayout();
			// 
			// ultraGauge1
			// 
			resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
			simpleGradientBrushElement1.EndColor = System.Drawing.Color.DimGray;
			simpleGradientBrushElement1.StartColor = System.Drawing.Color.LightSteelBlue;
			radialGauge1.Dial.BrushElements.Add(simpleGradientBrushElement1);
			radialGauge1.Dial.StartAngle = 270;
			radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black;
			radialGaugeScale1.Axes.Add(numericAxis1);
			radialGaugeScale1.EndAngle = 360;
			solidFillBrushElement1.Color = System.Drawing.Color.Black;
			radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement1);
			simpleGradientBrushElement2.EndColor = System.Drawing.Color.Red;
			simpleGradientBrushElement2.StartColor = System.Drawing.Color.FromArgb(((System.Byte)(255)), ((System.Byte)(192)), ((System.Byte)(192)));
			radialGaugeNeedle1.BrushElements.Add(simpleGradientBrushElement2);
			radialGaugeNeedle1.StartExtent = -15;
			radialGaugeNeedle1.StartWidth = 5;
			radialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black;
			radialGaugeNeedle1.Value = ((object)(2.3));
			radialGaugeScale1.Markers.Add(radialGaugeNeedle1);
			radialGaugeScale1.StartAngle = 270;
			radialGauge1.Scales.Add(radialGaugeScale1);
			this.ultraGauge1.Gauges.Add(radialGauge1);
			this.ultraGauge1.Name = "ultraGauge1";
			// 
			// ultraLabel1
			// 
			resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
			this.ultraLabel1.Name = "ultraLabel1";
			// 
			// cornerExtentEditor
			// 
			resources.ApplyResources(this.cornerExtentEditor, "cornerExtentEditor");
			this.cornerExtentEditor.Maximum = 100;
			this.cornerExtentEditor.Name = "cornerExtentEditor";
			this.cornerExtentEditor.TickStyle = System.Windows.Forms.TickStyle.None;
			this.cornerExtentEditor.Value = 90;
			this.cornerExtentEditor.Scroll += new System.EventHandler(this.cornerExtentEditor_Scroll);
			// 
			// panel1
			// 
			this.panel1.Controls.Add(this.cornerExtentEditor);
			this.panel1.Controls.Add(this.ultraLabel3);
			resources.ApplyResources(this.panel1, "panel1");
			this.panel1.Name = "panel1";
			// 
			// ultraLabel3
			// 
			resources.ApplyResources(this.ultraLabel3, "ultraLabel3");
			this.ultraLabel3.Name = "ultraLabel3";
			// 
			// panel2
			// 
			this.panel2.Controls.Add(this.innerExtentEditor);
			this.panel2.Controls.Add(this.ultraLabel2);
			resources.ApplyResources(this.panel2, "panel2");
			this.panel2.Name = "panel2";
			// 
			// innerExtentEditor
			// 
			resources.ApplyResources(this.innerExtentEditor, "innerExtentEditor");
			this.innerExtentEditor.Maximum = 100;
			this.innerExtentEditor.Minimum = -100;
			this.innerExtentEditor.Name = "innerExtentEditor";
			this.innerExtentEditor.TickStyle = System.Windows.Forms.TickStyle.None;
			this.innerExtentEditor.Value = -25;
			this.innerExtentEditor.Scroll += new System.EventHandler(this.innerExtentEditor_Scroll);
			// 
			// ultraLabel2
			// 
			resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
			this.ultraLabel2.Name = "ultraLabel2";
			// 
			// panel3
			// 
			this.panel3.Controls.Add(this.endAngleEditor);
			this.panel3.Controls.Add(this.ultraLabel4);
			resources.ApplyResources(this.panel3, "panel3");
			this.panel3.Name = "panel3";
			// 
			// endAngleEditor
			// 
			resources.ApplyResources(this.endAngleEditor, "endAngleEditor");
			this.endAngleEditor.Maximum = 360;
			this.endAngleEditor.Name = "endAngleEditor";
			this.endAngleEditor.TickStyle = System.Windows.Forms.TickStyle.None;
			this.endAngleEditor.Value = 360;
			this.endAngleEditor.Scroll += new System.EventHandler(this.endAngleEditor_Scroll);
			// 
			// ultraLabel4
			// 
			resources.ApplyResources(this.ultraLabel4, "ultraLabel4");
			this.ultraLabel4.Name = "ultraLabel4";
			// 
			// panel4
			// 
			this.panel4.Controls.Add(this.startAngleEditor);
			this.panel4.Controls.Add(this.ultraLabel5);
			resources.ApplyResources(this.panel4, "panel4");
			this.panel4.Name = "panel4";
			// 
			// startAngleEditor
			// 
			resources.ApplyResources(this.startAngleEditor, "startAngleEditor");
			this.startAngleEditor.Maximum = 360;
			this.startAngleEditor.Name = "startAngleEditor";
			this.startAngleEditor.TickStyle = System.Windows.Forms.TickStyle.None;
			this.startAngleEditor.Value = 270;
			this.startAngleEditor.Scroll += new System.EventHandler(this.startAngleEditor_Scroll);
			// 
			// ultraLabel5
			// 
			resources.ApplyResources(this.ultraLabel5, "ultraLabel5");
			this.ultraLabel5.Name = "ultraLabel5";
			// 
			// circularEditor
			// 
			this.circularEditor.Checked = true;
			this.circularEditor.CheckState = System.Windows.Forms.CheckState.Checked;
			resources.ApplyResources(this.circularEditor, "circularEditor");
			this.circularEditor.Name = "circularEditor";
			this.circularEditor.CheckedChanged += new System.EventHandler(this.circularEditor_CheckedChanged);
			// 
			// panel5
			// 
			this.panel5.Controls.Add(this.shapeEditor);
			this.panel5.Controls.Add(this.ultraLabel6);
			resources.ApplyResources(this.panel5, "panel5");
			this.panel5.Name = "panel5";
			// 
			// shapeEditor
			// 
			resources.ApplyResources(this.shapeEditor, "shapeEditor");
			this.shapeEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList;
			valueListItem1.DataValue = "ValueListItem0";
			resources.ApplyResources(valueListItem1, "valueListItem1");
			valueListItem1.ForceApplyResources = "";
			valueListItem2.DataValue = "ValueListItem1";
			resources.ApplyResources(valueListItem2, "valueListItem2");
			valueListItem2.ForceApplyResources = "";
			this.shapeEditor.Items.AddRange(new Infragistics.Win.ValueListItem[] {
																					 valueListItem1,
																					 valueListItem2});
			this.shapeEditor.Name = "shapeEditor";
			this.shapeEditor.SelectionChanged += new System.EventHandler(this.shapeEditor_SelectionChanged);
			// 
			// ultraLabel6
			// 
			resources.ApplyResources(this.ultraLabel6, "ultraLabel6");
			this.ultraLabel6.Name = "ultraLabel6";
			// 
			// panel6
			// 
			this.panel6.Controls.Add(this.expansionEditor);
			this.panel6.Controls.Add(this.ultraLabel7);
			resources.ApplyResources(this.panel6, "panel6");
			this.panel6.Name = "panel6";
			// 
			// expansionEditor
			// 
			resources.ApplyResources(this.expansionEditor, "expansionEditor");
			this.expansionEditor.Maximum = 100;
			this.expansionEditor.Name = "expansionEditor";
			this.expansionEditor.TickStyle = System.Windows.Forms.TickStyle.None;
			this.expansionEditor.Value = 20;
			this.expansionEditor.Scroll += new System.EventHandler(this.expansionEditor_Scroll);
			// 
			// ultraLabel7
			// 
			resources.ApplyResources(this.ultraLabel7, "ultraLabel7");
			this.ultraLabel7.Name = "ultraLabel7";
			// 
			// RadialDialShape
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.ultraGauge1);
			this.Controls.Add(this.panel4);
			this.Controls.Add(this.panel3);
			this.Controls.Add(this.panel2);
			this.Controls.Add(this.panel1);
			this.Controls.Add(this.ultraLabel1);
			this.Controls.Add(this.panel6);
			this.Controls.Add(this.panel5);
			this.Controls.Add(this.circularEditor);
			this.Name = "RadialDialShape";
			this.Load += new System.EventHandler(this.RadialDialShape_Load);
			((System.ComponentModel.ISupportInitialize)(this.cornerExtentEditor)).EndInit();
			this.panel1.ResumeLayout(false);
			this.panel1.PerformLayout();
			this.panel2.ResumeLayout(false);
			this.panel2.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.innerExtentEditor)).EndInit();
			this.panel3.ResumeLayout(false);
			this.panel3.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.endAngleEditor)).EndInit();
			this.panel4.ResumeLayout(false);
			this.panel4.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.startAngleEditor)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.circularEditor)).EndInit();
			this.panel5.ResumeLayout(false);
			this.panel5.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.shapeEditor)).EndInit();
			this.panel6.ResumeLayout(false);
			this.panel6.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.expansionEditor)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		#region ultraLabel1

		private Infragistics.Win.Misc.UltraLabel ultraLabel1;

		#endregion //ultraLabel1

		#region startAngleEditor_Scroll

		/// <summary>
		/// The track bar range is 0 to 360, and its value is used directly as the dial's start
		/// angle in degrees.
		/// </summary>
		private void startAngleEditor_Scroll(object sender, System.EventArgs e)
		{
			(this.ultraGauge1.Gauges[0] as RadialGauge).Dial.StartAngle = this.startAngleEditor.Value;
		}

		#endregion //startAngleEditor_Scroll

		#region endAngleEditor_Scroll

		private void endAngleEditor_Scroll(object sender, System.EventArgs e)
		{
			(this.ultraGauge1.Gauges[0] as RadialGauge).Dial.EndAngle = this.endAngleEditor.Value;
		}

		#endregion //endAngleEditor_Scroll

		#region innerExtentEditor_Scroll

		/// <summary>
		/// The range is -100 to 100 and the initial value is -25, so the inner extent can go
		/// negative.
		/// </summary>
		private void innerExtentEditor_Scroll(object sender, System.EventArgs e)
		{
			(this.ultraGauge1.Gauges[0] as RadialGauge).Dial.InnerExtent = this.innerExtentEditor.Value;
		}

		#endregion //innerExtentEditor_Scroll

        #region cornerExtentEditor_Scroll

		/// <summary>
		/// The range is 0 to 100; this track bar stays enabled for both shapes.
		/// </summary>
		private void cornerExtentEditor_Scroll(object sender, System.EventArgs e)
		{
			(this.ultraGauge1.Gauges[0] as RadialGauge).Dial.CornerExtent = this.cornerExtentEditor.Value;
		}

		#endregion //cornerExtentEditor_Scroll

		#region expansionEditor_Scroll

		private void expansionEditor_Scroll(object sender, System.EventArgs e)
		{
			(this.ultraGauge1.Gauges[0] as RadialGauge).Dial.Expansion = this.expansionEditor.Value;
		}

		#endregion //expansionEditor_Scroll

		#region shapeEditor_SelectionChanged

		/// <summary>
		/// Index 0 sets the Dish shape and index 1 sets the Pipe shape; any other index, such as -1
		/// when nothing is selected, leaves the dial and editors unchanged.
		/// </summary>
		private void shapeEditor_SelectionChanged(object sender, System.EventArgs e)
		{
			RadialGauge radialGauge = this.ultraGauge1.Gauges[0] as RadialGauge;

			switch ( this.shapeEditor.SelectedIndex )
			{
				case 0: //Dish
				{
					radialGauge.Dial.Shape = DialShape.Dish;
					// Dish turns the end angle, start angle, inner extent and expansion track bars
					// back on.
					bool enabled = this.endAngleEditor.Enabled = this.startAngleEditor.Enabled = this.innerExtentEditor.Enabled = this.expansionEditor.Enabled = true;
					break;
				}
				case 1: //Pipe
				{
					radialGauge.Dial.Shape = DialShape.Pipe;		
					// Pipe turns off those same four track bars, so the dial keeps their last
					// values until Dish is selected again.
					bool enabled = this.endAngleEditor.Enabled = this.startAngleEditor.Enabled = this.innerExtentEditor.Enabled = this.expansionEditor.Enabled = false;			
					break;
				}

			}
		}

		#endregion //shapeEditor_SelectionChanged

		#region circularEditor_CheckedChanged

		/// <summary>
		/// The check box starts checked, which matches Square being true.
		/// </summary>
		private void circularEditor_CheckedChanged(object sender, System.EventArgs e)
		{
			(this.ultraGauge1.Gauges[0] as RadialGauge).Square = this.circularEditor.Checked;
		}

		#endregion //circularEditor_CheckedChanged

		#region RadialDialShape_Load

		private void RadialDialShape_Load(object sender, System.EventArgs e)
		{
			// Selects the first entry so the combo box starts on Dish.
			this.shapeEditor.SelectedIndex = 0;
		}

		#endregion //RadialDialShape_Load



        #region DESIGNER CODE

		#region DESIGNER VARIABLES
		private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;
		private System.Windows.Forms.Panel panel1;
		private Infragistics.Win.Misc.UltraLabel ultraLabel3;
		private System.Windows.Forms.Panel panel2;
		private Infragistics.Win.Misc.UltraLabel ultraLabel2;
		private System.Windows.Forms.Panel panel3;
		private Infragistics.Win.Misc.UltraLabel ultraLabel4;
		private System.Windows.Forms.Panel panel4;
		private Infragistics.Win.Misc.UltraLabel ultraLabel5;
		private Infragistics.Win.UltraWinEditors.UltraCheckEditor circularEditor;
		private System.Windows.Forms.Panel panel5;
		private Infragistics.Win.Misc.UltraLabel ultraLabel6;
		private System.Windows.Forms.Panel panel6;
		private Infragistics.Win.Misc.UltraLabel ultraLabel7;
		private System.Windows.Forms.TrackBar cornerExtentEditor;
		private System.Windows.Forms.TrackBar innerExtentEditor;
		private System.Windows.Forms.TrackBar endAngleEditor;
		private System.Windows.Forms.TrackBar startAngleEditor;
		private Infragistics.Win.UltraWinEditors.UltraComboEditor shapeEditor;
		private System.Windows.Forms.TrackBar expansionEditor;
		#endregion //DESIGNER VARIABLES
		#endregion //DESIGNER CODE
	}
}
