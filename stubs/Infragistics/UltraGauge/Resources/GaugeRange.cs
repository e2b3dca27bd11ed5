// Stand-in for the vendor control library (not its code): the base of the coloured bands of a scale between two values.
namespace Infragistics.UltraGauge.Resources
{
	public abstract class GaugeRange : GaugeCollectionObject
	{
		public BrushElementCollection BrushElements { get; } = new BrushElementCollection();
		public StrokeElement StrokeElement { get; set; } = new StrokeElement();
		public object StartValue { get; set; }
		public object EndValue { get; set; }
	}
}
