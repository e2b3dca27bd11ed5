/*
 * A form that, when loaded, builds in code a horizontal linear gauge carrying two scales over the
 * same stretch, one axis from -40 to 120 and one from -40 to 50. It puts a red bar marker on the
 * first scale and adds two pixel-placed text boxes whose labels come from resource strings.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.UltraGauge.Resources;
using Infragistics.Win.UltraWinGauge;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.Misc;

namespace WinGaugeSamplesExplorerCS.Samples.Linear
{
	/// <summary>
	/// Summary description for MultipleScales.
	/// </summary>
	public class MultipleScales : System.Windows.Forms.Form
	{
		Infragistics.Win.UltraWinGauge.UltraGauge ultraGauge1;

		public MultipleScales()
		{
			//
			// Required for Windows Form Designer support
			//
			this.InitializeComponent();			
		}

		/// <summary>
		/// Only the gauge control and the form layout come from the resource file. The gauge stays
		/// empty until the Load handler adds to it.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MultipleScales));
			this.ultraGauge1 = new Infragistics.Win.UltraWinGauge.UltraGauge();
			this.SuspendLayout();
			// 
			// ultraGauge1
			// 
			resources.ApplyResources(this.ultraGauge1, "ultraGauge1");
			this.ultraGauge1.Name = "ultraGauge1";
			// 
			// MultipleScales
			// 
			resources.ApplyResources(this, "$this");
			this.Controls.Add(this.ultraGauge1);
			this.Name = "MultipleScales";
			this.Load += new System.EventHandler(this.MultipleScales_Load);
			this.ResumeLayout(false);

		}

		/// <summary>
		/// Adds a new gauge each time the form loads. Both scales are attached before their
		/// properties are set, and the marker goes on the first scale only.
		/// </summary>
		private void MultipleScales_Load(object sender, System.EventArgs e)
		{
			Infragistics.UltraGauge.Resources.LinearGauge gauge = this.ultraGauge1.Gauges.AddLinearGauge();
            gauge.Orientation = Infragistics.UltraGauge.Resources.LinearOrientation.Horizontal;

			Infragistics.UltraGauge.Resources.LinearGaugeScale americanScale = new Infragistics.UltraGauge.Resources.LinearGaugeScale();
			Infragistics.UltraGauge.Resources.LinearGaugeScale europeanScale = new Infragistics.UltraGauge.Resources.LinearGaugeScale();

			gauge.Scales.Add(americanScale);
			gauge.Scales.Add(europeanScale);
			
			// Both scales cover the same 20 to 80 extent, so their axes share end points: -40 sits
			// at the same spot on each, and a value v on the first lines up with (v + 40) / 160 *
			// 90 - 40 on the second.
			americanScale.StartExtent = 20;
			americanScale.EndExtent = 80;
			europeanScale.StartExtent = 20;
			europeanScale.EndExtent = 80;

			americanScale.Axis = new Infragistics.UltraGauge.Resources.NumericAxis(-40, 120, 20);
			europeanScale.Axis = new Infragistics.UltraGauge.Resources.NumericAxis(-40, 50, 10);

			// Labels at 25 and tickmarks at 30 to 40 keep the first scale on one side of the band.
			// Labels at 75 and tickmarks at 60 to 70 put the second scale on the other side, so
			// the two sets of numbers do not overlap.
			americanScale.Labels.Extent = 25;
			europeanScale.Labels.Extent = 75;

			((Infragistics.UltraGauge.Resources.LabelAppearance)americanScale.Labels).BrushElement = (Infragistics.UltraGauge.Resources.BrushElement)new Infragistics.UltraGauge.Resources.SolidFillBrushElement(Color.Black);
			((Infragistics.UltraGauge.Resources.LabelAppearance)europeanScale.Labels).BrushElement = (Infragistics.UltraGauge.Resources.BrushElement)new Infragistics.UltraGauge.Resources.SolidFillBrushElement(Color.Black);

			americanScale.MajorTickmarks.StrokeElement.Color = Color.Black;
			europeanScale.MajorTickmarks.StrokeElement.Color = Color.Black;

			americanScale.MajorTickmarks.StartExtent = 30;
			americanScale.MajorTickmarks.EndExtent = 40;
			europeanScale.MajorTickmarks.StartExtent = 60;
			europeanScale.MajorTickmarks.EndExtent = 70;

			// The bar is added to the first scale, so its Value is read on the -40 to 120 axis.
			Infragistics.UltraGauge.Resources.LinearGaugeBarMarker marker = americanScale.Markers.AddBarMarker();
			marker.BrushElement = new Infragistics.UltraGauge.Resources.SolidFillBrushElement(Color.Red);

			marker.BulbSpan = 20;
			// On the first axis 72 lies (72 + 40) / 160 = 0.7 along the extent, level with 0.7 *
			// 90 - 40 = 23 on the second axis.
			marker.Value = 72D;
			
			marker.Background.BrushElement = new Infragistics.UltraGauge.Resources.SolidFillBrushElement(Color.White);
			marker.StrokeElement.Color = Color.Black;
			marker.Background.StrokeElement.Color = Color.Black;

            Infragistics.UltraGauge.Resources.BoxAnnotation boxAnnotation1 = new Infragistics.UltraGauge.Resources.BoxAnnotation();
            Infragistics.UltraGauge.Resources.BoxAnnotation boxAnnotation2 = new Infragistics.UltraGauge.Resources.BoxAnnotation();

            // Bounds are in pixels: the first box spans x 0 to 40 and the second x 60 to 100, both
            // 20 high from the top.
            boxAnnotation1.BoundsMeasure = Measure.Pixel;
            boxAnnotation1.Bounds = new Rectangle(0, 0, 40, 20);

            boxAnnotation2.BoundsMeasure = Measure.Pixel;
            boxAnnotation2.Bounds = new Rectangle(60, 0, 40, 20);

            // Each box's label text is taken from a project resource string, Fahrenheit for the
            // first box and Celsius for the second.
            boxAnnotation1.Label.BrushElement = (BrushElement)new Infragistics.UltraGauge.Resources.SolidFillBrushElement(Color.Black);
            boxAnnotation1.Label.FormatString = WinGaugeSamplesExplorerCS.Properties.Resources.Fahrenheit;
            
            boxAnnotation2.Label.BrushElement = (BrushElement)new Infragistics.UltraGauge.Resources.SolidFillBrushElement(Color.Black);
            boxAnnotation2.Label.FormatString = WinGaugeSamplesExplorerCS.Properties.Resources.Celsius;

            // The boxes go into the control's Annotations collection rather than into the linear
            // gauge.
            this.ultraGauge1.Annotations.Add(boxAnnotation1);
            this.ultraGauge1.Annotations.Add(boxAnnotation2);
		}
	}
}
