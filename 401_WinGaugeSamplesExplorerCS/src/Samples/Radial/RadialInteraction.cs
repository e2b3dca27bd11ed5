/*
 * Shows one radial gauge whose needle the user can drag, and reports the needle's value in a
 * label. The label text is rebuilt in the gauge's Paint handler, so it is refreshed on every
 * repaint of the gauge.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.ComponentModel;
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;

namespace WinGaugeSamplesExplorerCS.Samples.Radial
{
	public class RadialInteraction : System.Windows.Forms.Form
	{
		private Infragistics.Win.Misc.UltraLabel ultraLabel1;
        private Infragistics.Win.Misc.UltraLabel ultraLabel2;
        private Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;

        public RadialInteraction()
		{
			InitializeComponent();
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(RadialInteraction));
            Infragistics.UltraGauge.Resources.RadialGauge radialGauge1 = new Infragistics.UltraGauge.Resources.RadialGauge();
            Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement1 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeScale radialGaugeScale1 = new Infragistics.UltraGauge.Resources.RadialGaugeScale();
            Infragistics.UltraGauge.Resources.NumericAxis numericAxis1 = new Infragistics.UltraGauge.Resources.NumericAxis();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement1 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement2 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.RadialGaugeNeedle radialGaugeNeedle1 = new Infragistics.UltraGauge.Resources.RadialGaugeNeedle();
            Infragistics.UltraGauge.Resources.RadialGradientBrushElement radialGradientBrushElement2 = new Infragistics.UltraGauge.Resources.RadialGradientBrushElement();
            Infragistics.UltraGauge.Resources.SolidFillBrushElement solidFillBrushElement3 = new Infragistics.UltraGauge.Resources.SolidFillBrushElement();
            Infragistics.UltraGauge.Resources.SimpleGradientBrushElement simpleGradientBrushElement1 = new Infragistics.UltraGauge.Resources.SimpleGradientBrushElement();
            this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
            this.ultraLabel1 = new Infragistics.Win.Misc.UltraLabel();
            this.ultraLabel2 = new Infragistics.Win.Misc.UltraLabel();
            this.SuspendLayout();
            // ultraGauge1
            resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
            radialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke;
            radialGradientBrushElement1.CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.CenterPoint")));
            radialGradientBrushElement1.FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement1.FocusScales")));
            radialGradientBrushElement1.SurroundColor = System.Drawing.Color.MidnightBlue;
            radialGauge1.Dial.BrushElements.Add(radialGradientBrushElement1);
            radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black;
            radialGaugeScale1.Axes.Add(numericAxis1);
            radialGaugeScale1.EndAngle = 450D;
            solidFillBrushElement1.Color = System.Drawing.Color.White;
            radialGaugeScale1.Labels.BrushElements.Add(solidFillBrushElement1);
            radialGaugeScale1.Labels.Font = new System.Drawing.Font("Arial", 40F);
            radialGaugeScale1.Labels.PreTerminal = 1D;
            solidFillBrushElement2.Color = System.Drawing.Color.Black;
            radialGaugeScale1.Labels.Shadow.BrushElements.Add(solidFillBrushElement2);
            radialGaugeScale1.Labels.Shadow.Depth = 1;
            radialGaugeScale1.Labels.SpanMaximum = 20D;
            radialGaugeNeedle1.AllowDrag = true;
            radialGradientBrushElement2.CenterPoint = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.CenterPoint")));
            radialGradientBrushElement2.FocusScales = ((System.Drawing.PointF)(resources.GetObject("radialGradientBrushElement2.FocusScales")));
            radialGaugeNeedle1.Anchor.BrushElements.Add(radialGradientBrushElement2);
            radialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue;
            radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement3);
            simpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(0)))));
            simpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.VerticalCenter;
            simpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(150)))), ((int)(((byte)(0)))));
            radialGaugeNeedle1.BrushElements.Add(simpleGradientBrushElement1);
            radialGaugeNeedle1.MidWidth = 15D;
            radialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black;
            radialGaugeNeedle1.Value = 2.3D;
            radialGaugeScale1.Markers.Add(radialGaugeNeedle1);
            radialGaugeScale1.StartAngle = 90D;
            radialGauge1.Scales.Add(radialGaugeScale1);
            this.ultraGauge1.Gauges.Add(radialGauge1);
            this.ultraGauge1.Name = "ultraGauge1";
            this.ultraGauge1.Paint += new System.Windows.Forms.PaintEventHandler(this.ultraGauge1_Paint);
            // ultraLabel1
            resources.ApplyResources(this.ultraLabel1, "ultraLabel1");
            this.ultraLabel1.Name = "ultraLabel1";
            // ultraLabel2
            resources.ApplyResources(this.ultraLabel2, "ultraLabel2");
            this.ultraLabel2.Name = "ultraLabel2";
            // RadialInteraction
            resources.ApplyResources(this, "$this");
            this.Controls.Add(this.ultraGauge1);
            this.Controls.Add(this.ultraLabel2);
            this.Controls.Add(this.ultraLabel1);
            this.Name = "RadialInteraction";
            this.ResumeLayout(false);

		}
		#endregion

        private void ultraGauge1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
        {
            // Gauges[0].Scales[0].Markers[0] is the draggable needle added in InitializeComponent.
            this.ultraLabel2.Text = Properties.Resources.CurrentNeedleValue + (ultraGauge1.Gauges[0] as RadialGauge).Scales[0].Markers[0].Value.ToString();
        }
	}
}
