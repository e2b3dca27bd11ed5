// Stand-in for the vendor control library (not its code): the tick marks of a linear gauge scale.
namespace Infragistics.UltraGauge.Resources
{
	public class LinearGaugeTickmarkAppearance
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; } = new StrokeElement();
		public double StartExtent { get; set; }
		public double EndExtent { get; set; }
		public int StartWidth { get; set; }
		public int EndWidth { get; set; }
		public double Frequency { get; set; }
	}
}
