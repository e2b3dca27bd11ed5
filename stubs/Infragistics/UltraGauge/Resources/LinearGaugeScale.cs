// Stand-in for the vendor control library (not its code): a scale of a linear gauge: axes, labels, tick marks and markers between a start and an end extent.
namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeScale : GaugeScale
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public LinearGaugeLabelAppearance Labels { get; } = new LinearGaugeLabelAppearance();
		public LinearGaugeTickmarkAppearance MajorTickmarks { get; } = new LinearGaugeTickmarkAppearance();
		public LinearGaugeTickmarkAppearance MinorTickmarks { get; } = new LinearGaugeTickmarkAppearance();
		public LinearGaugeMarkerCollection Markers { get; } = new LinearGaugeMarkerCollection();
		public double StartExtent { get; set; }
		public double EndExtent { get; set; }
		public double InnerExtent { get; set; }
		public double OuterExtent { get; set; }
		/// <summary>The scale's axis (kept as set).</summary>
		public Axis Axis { get; set; }
	}
}
