/*
 * A form whose designer-built radial gauge holds one needle. A timer moves the needle by a random
 * step, wraps it below 100 and shows the value in a label, while a numeric editor limited to 0 to
 * 5 sets the needle's Precision.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;
using Infragistics.Win.UltraWinGauge;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Misc;

namespace WinGaugeSamplesExplorerCS.Samples.Radial
{
	/// <summary>
	/// Summary description for RadialPrecision.
	/// </summary>
	public class RadialPrecision : System.Windows.Forms.Form
	{
		private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;
		private UltraLabel ultraLabel1;
		private UltraGroupBox ultraGroupBox1;
		private UltraNumericEditor ultraNumericEditor1;
		private System.Windows.Forms.Timer timer1;
		private System.ComponentModel.IContainer components;
		private UltraLabel ultraLabel2;

		/// <summary>
		/// The scale runs from 90 to 450 degrees, a full turn, so 0 and 100 on the axis fall at the
		/// same angle.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RadialPrecision));
			Infragistics.UltraGauge.Resources.RadialGauge radialGauge1 = new Infragistics.UltraGauge.Resources.RadialGauge();
			Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement1 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
			Infragistics.UltraGauge.Resources.RadialGaugeScale radialGaugeScale1 = new Infragistics.UltraGauge.Resources.RadialGaugeScale();
			Infragistics.UltraGauge.Resources.NumericAxis numericAxis1 = new Infragistics.UltraGauge.Resources.NumericAxis();
			Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
			Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement2 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
			Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement3 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
			Infragistics.UltraGauge.Resources.RadialGaugeNeedle radialGaugeNeedle1 = new Infragistics.UltraGauge.Resources.RadialGaugeNeedle();
			Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement2 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
			Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement4 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
			Infragistics.UltraGauge.Resources.SimpleGradientBrushElement simpleGradientBrushElement1 = new Infragistics.UltraGauge.Resources.SimpleGradientBrushElement();
			this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
			this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
			this.ultraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
			this.ultraNumericEditor1 = new Infragistics.Win.UltraWinEditors.UltraNumericEditor();
			this.timer1 = new System.Windows.Forms.Timer(this.components);
			this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).BeginInit();
			this.ultraGroupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).BeginInit();
			this.SuspendLayout();
			// ultraGauge1
			// 
			resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
			radialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke;
			radialGradientBrushElement1.CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.CenterPoint")));
			radialGradientBrushElement1.FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.FocusScales")));
			radialGradientBrushElement1.SurroundColor = System.Drawing.Color.MidnightBlue;
			radialGauge1.Dial.BrushElements.Add(radialGradientBrushElement1);
			radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black;
			numericAxis1.EndValue = 100D;
			numericAxis1.TickmarkInterval = 10D;
			radialGaugeScale1.Axes.Add(numericAxis1);
			radialGaugeScale1.EndAngle = 450D;
			solidFillBrushElement1.Color = System.Drawing.Color.White;
			radialGaugeScale1.Labels.BrushElements.Add(solidFillBrushElement1);
			radialGaugeScale1.Labels.Font = new System.Drawing.Font("Arial", 40F);
			radialGaugeScale1.Labels.PreTerminal = 1;
			solidFillBrushElement2.Color = System.Drawing.Color.Black;
			radialGaugeScale1.Labels.Shadow.BrushElements.Add(solidFillBrushElement2);
			radialGaugeScale1.Labels.Shadow.Depth = 1;
			radialGaugeScale1.Labels.SpanMaximum = 20D;
			solidFillBrushElement3.Color = System.Drawing.Color.White;
			radialGaugeScale1.MajorTickmarks.BrushElements.Add(solidFillBrushElement3);
			radialGaugeScale1.MajorTickmarks.EndWidth = 4;
			radialGaugeScale1.MajorTickmarks.Frequency = 0.5D;
			radialGaugeScale1.MajorTickmarks.StartExtent = 95D;
			radialGradientBrushElement2.CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.CenterPoint")));
			radialGradientBrushElement2.FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.FocusScales")));
			radialGaugeNeedle1.Anchor.BrushElements.Add(radialGradientBrushElement2);
			radialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue;
			radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement4);
			simpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
			simpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.Horizontal;
			simpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(0)))));
			radialGaugeNeedle1.BrushElements.Add(simpleGradientBrushElement1);
			radialGaugeNeedle1.MidWidth = 5D;
			radialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black;
			radialGaugeNeedle1.Value = ((object)(0));
			radialGaugeScale1.Markers.Add(radialGaugeNeedle1);
			radialGaugeScale1.MinorTickmarks.EndWidth = 1;
			radialGaugeScale1.MinorTickmarks.Frequency = 0.1D;
			radialGaugeScale1.MinorTickmarks.StartExtent = 95D;
			radialGaugeScale1.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.White;
			radialGaugeScale1.StartAngle = 90D;
			radialGauge1.Scales.Add(radialGaugeScale1);
			this.ultraGauge1.Gauges.Add(radialGauge1);
			this.ultraGauge1.Name = "ultraGauge1";
			// 
			// ultraLabel1
			// 
			resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
			this.ultraLabel1.Name = "ultraLabel1";
			// 
			// ultraGroupBox1
			// 
			this.ultraGroupBox1.Controls.Add(this.ultraNumericEditor1);
			resources.ApplyResources(this.ultraGroupBox1, "ultraGroupBox1");
			this.ultraGroupBox1.Name = "ultraGroupBox1";
			// 
			// ultraNumericEditor1
			// 
			resources.ApplyResources(this.ultraNumericEditor1, "ultraNumericEditor1");
			this.ultraNumericEditor1.MaxValue = ((object)(5));
			this.ultraNumericEditor1.MinValue = ((object)(0));
			this.ultraNumericEditor1.Name = "ultraNumericEditor1";
			this.ultraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double;
			this.ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always;
			this.ultraNumericEditor1.Value = ((object)(1D));
			this.ultraNumericEditor1.ValueChanged += new System.EventHandler(this.ultraNumericEditor1_ValueChanged);
			// 
			// timer1
			// 
			this.timer1.Enabled = true;
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// ultraLabel2
			// 
			resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
			this.ultraLabel2.Name = "ultraLabel2";
			// 
			// RadialPrecision
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.ultraGauge1);
			this.Controls.Add(this.ultraGroupBox1);
			this.Controls.Add(this.ultraLabel1);
			this.Controls.Add(this.ultraLabel2);
			this.Name = "RadialPrecision";
			this.Load += new System.EventHandler(this.RadialPrecision_Load);
			((System.ComponentModel.ISupportInitialize)(this.ultraGroupBox1)).EndInit();
			this.ultraGroupBox1.ResumeLayout(false);
			this.ultraGroupBox1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.ultraNumericEditor1)).EndInit();
			this.ResumeLayout(false);

		}

		public RadialPrecision()
		{
			//
			// Required for Windows Form Designer support
			//
			this.InitializeComponent();
		}

		/// <summary>
		/// This relies on the designer having put the needle at index 0 of the first gauge's first
		/// scale. The editor's double value, from 0 to 5, is passed straight to Precision.
		/// </summary>
		private void ultraNumericEditor1_ValueChanged(object sender, System.EventArgs e)
		{
			((Infragistics.UltraGauge.Resources.RadialGauge)(this.ultraGauge1.Gauges[0])).Scales[0].Markers[0].Precision = this.ultraNumericEditor1.Value;
		}

		private void timer1_Tick(object sender, System.EventArgs e)
		{
			Infragistics.UltraGauge.Resources.RadialGaugeNeedle needle = ((Infragistics.UltraGauge.Resources.RadialGauge)(this.ultraGauge1.Gauges[0])).Scales[0].Markers[0] as Infragistics.UltraGauge.Resources.RadialGaugeNeedle;

			// The modulo wraps the value back under 100: for example, 98.5 plus a step of 3.2
			// gives 1.7.
			needle.Value = (Convert.ToDouble(needle.Value) + Util.Randomizer.NextDouble() * Util.Randomizer.Next(0, 5)) % 100;

			this.ultraLabel2.Text = "Needle Value: " + needle.Value.ToString();
		}

		private void RadialPrecision_Load(object sender, System.EventArgs e)
		{
			// The designer sets the editor's value before it hooks ValueChanged, so the handler is
			// run here once to give the needle the editor's precision.
			this.ultraNumericEditor1_ValueChanged(this.ultraNumericEditor1, EventArgs.Empty);
		}
	}
}
