// Stand-in for the vendor control library (not its code): a scale of a radial gauge between two angles, keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeScale : GaugeScale
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public RadialGaugeLabelAppearance Labels { get; } = new RadialGaugeLabelAppearance();
		public RadialGaugeTickmarkAppearance MajorTickmarks { get; } = new RadialGaugeTickmarkAppearance();
		public RadialGaugeTickmarkAppearance MinorTickmarks { get; } = new RadialGaugeTickmarkAppearance();
		public RadialGaugeMarkerCollection Markers { get; } = new RadialGaugeMarkerCollection();
		public RadialGaugeRangeCollection Ranges { get; } = new RadialGaugeRangeCollection();
		public double StartAngle { get; set; }
		public double EndAngle { get; set; }
	}
}
