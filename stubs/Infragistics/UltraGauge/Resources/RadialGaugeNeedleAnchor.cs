// Stand-in for the vendor control library (not its code): the round anchor at either end of a needle.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeNeedleAnchor : GaugeComponent
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		public double Radius { get; set; }
	}
}
