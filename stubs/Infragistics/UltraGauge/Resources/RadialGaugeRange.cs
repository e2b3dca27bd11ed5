// Stand-in for the vendor control library (not its code): a coloured band of a radial scale between two values, keeping what is set.
namespace Infragistics.UltraGauge.Resources
{
	public class RadialGaugeRange : GaugeComponent
	{
		public string Key { get; set; }
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		public object StartValue { get; set; }
		public object EndValue { get; set; }
		public double InnerExtentStart { get; set; }
		public double InnerExtentEnd { get; set; }
		public double OuterExtent { get; set; }
	}
}
