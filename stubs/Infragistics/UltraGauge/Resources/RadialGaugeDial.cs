// Stand-in for the vendor control library (not its code): the dial behind a radial gauge's scales, keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeDial : GaugeComponent
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		public DialShape Shape { get; set; }
		public double StartAngle { get; set; }
		public double EndAngle { get; set; }
		public double InnerExtent { get; set; }
		public double CornerExtent { get; set; }
		public double Expansion { get; set; }
	}
}
