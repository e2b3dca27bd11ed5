// Stand-in for the vendor control library (not its code): how the tickmarks of a radial scale look.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeTickmarkAppearance
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; } = new StrokeElement();
		public double StartExtent { get; set; }
		public double EndExtent { get; set; }
		public double StartWidth { get; set; }
		public double EndWidth { get; set; }
		public double Frequency { get; set; }
	}
}
